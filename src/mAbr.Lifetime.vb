Option Explicit On
Option Strict On
Partial Public Class mAbr
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim lastFind As Integer = 0
    Dim idxJ As Integer = 0
    Dim yStopCBOs As Boolean = True
    Dim index_filter As Integer = 0
    Dim ynWrapDoc As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is always disposed, even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

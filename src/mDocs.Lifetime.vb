Imports VB = Microsoft.VisualBasic
Imports caSharp.SharpCall
Imports GreatMark
Partial Public Class mDocs
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim lastFind As Integer = 0
    Dim yStopCBOs As Boolean = True
    Dim index_filter As Integer = 0
    Dim ynWrapDoc As Boolean = True
    Dim idxJ As Integer = 0
    Dim idxI As Integer = 0
    Dim yTitFromCBO As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer created none, and is skipped when called
            ' from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the form's own resources are released even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Builds the form through the designer's InitializeComponent and, on disposal, frees the
' designer's component container before the base form cleans up.
Imports System.ComponentModel

Partial Public Class mContatos
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer

    Dim lastFind As Integer = 0
    Dim yTitFromCBO As Boolean = False
    Dim idxJ As Integer = 0
    Dim idxI As Integer = 0
    Dim yStopCBOs As Boolean = True
    Dim index_filter As Integer = 0
    Dim ynWrapDoc As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Called from Finally so the base form still releases its resources even if disposing
            ' the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

Imports System.Drawing.Imaging

Partial Public Class mColecoes
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim lastFind As Integer = 0
    Dim selAcervoClone As Byte = 0
    Dim idxJ As Integer = 0
    Dim yStopCBOs As Boolean = True


    Dim index_filter As Integer = 0


    Dim ynWrapDoc As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, never from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes base disposal run even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

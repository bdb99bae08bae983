Partial Public Class mIllustrated
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim yTitFromCBO As Boolean = False
    Dim index_filter As Integer = 0
    Dim ynWrapDoc As Boolean = True
    Dim idxJ As Integer = 0
    Dim idxI As Integer = 0
    Dim lastFind As Integer = 0
    Dim yStopCBOs As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally makes the base form release its handle even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

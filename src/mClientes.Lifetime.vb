' Windows form whose constructor builds the designer's controls and whose disposal frees the
' designer's component container before disposing the base form; it also keeps private flag and
' index fields.
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Private yStopCBOs As Boolean = True
    Private index_filter As Int32 = 0

    Private ynWrapDoc As Boolean = True
    Private idxJ As Integer = 0
    Private idxI As Integer = 0
    Private lastFind As Integer = 0
    Private yTitFromCBO As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit dispose and only when the designer created
            ' a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed if freeing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Builds the form's designer controls on construction and releases its component container on
' disposal, alongside per-instance flags and counters with their starting values.
Option Strict Off
Option Explicit On
Partial Public Class mEncrypted
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim yTitFromCBO As Boolean = False
    Dim ynCrypt As Boolean = False
    Dim yn_Crypt As Boolean = False
    Dim yesDocVisivel As Boolean = False
    Dim yStopCBOs As Boolean = True
    Dim index_filter As Integer = 0
    Dim ynWrapDoc As Boolean = True
    Dim idxJ As Integer = 0
    Dim idxI As Integer = 0
    Dim lastFind As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

Imports System.IO
Imports caSharp
Imports mSet

' ******************************************************************************************
'  mExp_all : Exportações e extrações.
' ******************************************************************************************
Partial Public Class mExp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    '
    ' Valor inicial fixo para as variáveis de controle de formulários, para 
    ' controle de avanço nos eventos de GotFocus() nos comboboxes.
    '
    Dim lastFind As Int32 = 0
    Dim idxJ As Int32 = 0
    Dim yStopCBOs As Boolean = True
    Dim index_filter As Int32 = 0
    '
    ' Path do arquivo de descrição do banco de dados a abrir/criar.
    '
    Dim ynWrapDoc As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose; from a finalizer (disposing
            ' False) managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

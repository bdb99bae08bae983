Imports System.IO
Imports Microsoft.VisualBasic.CallType
Imports System.IO.Compression
Imports caSharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mEncrypted
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Adiante As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents yesPalavraInteira As CheckBox
    Friend WithEvents yesDiferenciar As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cboTxtSubstitui As ComboBox
    Friend WithEvents cboTxtEncontrar As ComboBox
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents UpTits As Button
    Friend WithEvents downTits As Button
    Friend WithEvents UpTips As Button
    Friend WithEvents downTips As Button
    Friend WithEvents cboTips As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents cboTits As ComboBox
    Friend WithEvents recNumber As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents Desfragmentar As ToolStripDropDownButton
    Friend WithEvents noRemoverRec As ToolStripMenuItem
    Friend WithEvents yesRemoveRec As ToolStripMenuItem
    Friend WithEvents expImpTipo As ToolStripMenuItem
    Friend WithEvents exportarDip As ToolStripMenuItem
    Friend WithEvents importarDip As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents txtPath As ToolStripTextBox
    ''' <summary>
    ''' totTips is a TextBox, while its counterpart totTits is a Label, so code that handles both
    ''' must not assume the same control type.
    ''' </summary>
    Friend WithEvents totTips As TextBox

    ''' <summary>
    ''' Starts as False, so a search runs until something sets this flag to True.
    ''' </summary>
    Private stopCmd As Boolean                      ' Usado para ativar a transferência de e-mail \ Opcão de cancelar a Procura

    '________________ Private variables for the Documents _______________

    ''' <summary>
    ''' Starts at 0 until first assigned, as do the other Integer counters below.
    ''' </summary>
    Private totalTitsVisiveis As Integer            ' numero total de Titulos na janela do cboTit
    Private firstTitVisivel As Integer              ' numero do 1º Titulo visivel na janela do cbo

    ''' <summary>
    ''' The absolute-number fields and the relative cbo fields count in different bases. Convert
    ''' between them before passing one where the other is expected.
    ''' </summary>
    Private numNextTit_Doc As Integer               ' numero do proximo Titulo visivel - Nr. Absoluto doob
    Private backRange_FirstTit_Doc As Integer       ' numero anterior do TIT visivel - sempre absoluto
    Private numRec_InTip_Doc As Integer             ' numero do Rec no Tip Nr. Absoluto doob
    Private cbo_numRec_InTip_Doc As Integer         ' numero do Rec no Tip Nr. Relativo para Visualizacao

    Private numLastTit_Doc As Integer               ' numero do Ultimo Titulo visivel - Nr. Absoluto doob
    Private numFirstTit_Doc As Integer              ' numero do Primeiro Titulo visivel - Nr. Absoluto doob

    Private totalTipsVisiveis As Integer            ' numero total de Titulos na janela do cboTip
    Private firstTipVisivel As Integer              ' numero do 1º Titulo visivel na janela do cbo

    ''' <summary>
    ''' Starts at 0, which is itself a valid combo index. A ComboBox reports no selection as -1, so
    ''' 0 here cannot stand for "nothing selected".
    ''' </summary>
    Private idxSeltTipCbo As Integer                ' Index do doTipo Seleccionado no documento
    Private idxSeltTitCbo As Integer                ' Index do doTitulo Seleccionado no documento

    ''' <summary>
    ''' Starts at 0 like the other index fields, so it must be set before it is compared with a
    ''' combo index.
    ''' </summary>
    Private atualTipCBO As Integer                  ' Relaciona o valor do doob com o cboTip - Peq.Varia
    Private atualTitCBO As Integer                  ' Relaciona o valor do doob com o cboTit - Peq.Varia
    '_______________________________________________________________________

    ''' <summary>
    ''' Nothing until first assigned, not an empty string, so string calls on it before then need a
    ''' Nothing check.
    ''' </summary>
    Private pathDoFile As String                    ' Para lembrar o ultimo Path pesquisado ....
    ''' <summary>
    ''' Nothing until first assigned, like pathDoFile.
    ''' </summary>
    Private strCifrada As String                    ' Excepção do Filter %filtro PPF = 

    '___________________________ Private variables ______________________
    ' For update and save Front ToolBars emulates ...

    ''' <summary>
    ''' Starts as False, so no Tip is being added until this flag is set.
    ''' </summary>
    Private ynAddTip As Boolean                     ' Variável para adicionar Tip a um Recheio
    ''' <summary>
    ''' Nothing until first assigned.
    ''' </summary>
    Private saveTipo As String                      ' Utilizado ao adicionar Tip ao cboTip
    ''' <summary>
    ''' Starts as False, so no Tit is being added until this flag is set.
    ''' </summary>
    Private ynAddTit As Boolean                     ' Variável para adicionar tit a um Tipo x
    ''' <summary>
    ''' Starts as False until first set.
    ''' </summary>
    Private ynTextChg As Boolean                    ' Para controlar com CIFRAR e DESCIFRAR
End Class

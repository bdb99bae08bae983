' Partial Windows Forms class that declares, in the designer-attribute part of mIllustrated, the
' form's control fields and its private state, with no executable code here. Controls declared
' WithEvents can have handlers bound to them through Handles clauses anywhere in the partial
' class. The private counters, indexes and flags are shared state for that other code. Each one
' starts at its Visual Basic default until that code assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mIllustrated
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these menu items and separators, not
    ''' just this form; ToolStripSeparator fields only draw dividing lines between menu entries and
    ''' raise no useful events.
    ''' </summary>
    Friend WithEvents contxCopyPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contxPastPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contxAmpliarPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contxSavePic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contxInsertPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contxDelPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents reporCoresInicio As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Buttons, combo boxes and check boxes here are only declared; what they do depends entirely
    ''' on handlers bound through WithEvents.
    ''' </summary>
    Friend WithEvents myGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents UpTits As System.Windows.Forms.Button
    Friend WithEvents downTits As System.Windows.Forms.Button
    Friend WithEvents UpTips As System.Windows.Forms.Button
    Friend WithEvents downTips As System.Windows.Forms.Button
    Friend WithEvents cboTips As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboTits As System.Windows.Forms.ComboBox
    Friend WithEvents contarMatch As System.Windows.Forms.Button
    Friend WithEvents substituirTudo As System.Windows.Forms.Button
    Friend WithEvents Substituir As System.Windows.Forms.Button
    Friend WithEvents Adiante As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents yesPalavraInteira As System.Windows.Forms.CheckBox
    Friend WithEvents yesDiferenciar As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboTxtSubstitui As System.Windows.Forms.ComboBox
    Friend WithEvents cboTxtEncontrar As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents recNumber As System.Windows.Forms.TextBox
    Friend WithEvents contxPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A PrintDocument renders nothing by itself; output comes only from a handler for its
    ''' PrintPage event, which WithEvents makes bindable with a Handles clause.
    ''' </summary>
    Friend WithEvents PrintImagens As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ToolStripTextBox is a text box hosted inside a tool strip or menu, so its text is read
    ''' through its Text property like an ordinary TextBox.
    ''' </summary>
    Friend WithEvents txtPath As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' A ToolTip component shows text only for controls it has been given through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents totTips As System.Windows.Forms.TextBox
    Friend WithEvents eTotalPics As System.Windows.Forms.TextBox

    '----------------------------------------------------------------------------------------'
    '...TIP  & TITULOS
    Private stopCmd As Boolean

    ''' <summary>
    ''' These Integer counters and indexes start at 0 until assigned, so code reading them before
    ''' setting them sees zero rather than an error.
    ''' </summary>
    Private totalTitsVisiveis As Integer
    Private firstTitVisivel As Integer

    Private numNextTit_Doc As Integer
    Private backRange_FirstTit_Doc As Integer
    Private numRec_InTip_Doc As Integer
    Private cbo_numRec_InTip_Doc As Integer
    Private numLastTit_Doc As Integer
    Private numFirstTit_Doc As Integer
    Private totalTipsVisiveis As Integer
    Private firstTipVisivel As Integer

    Private idxSeltTipCbo As Integer
    Private idxSeltTitCbo As Integer
    Private atualTipCBO As Integer
    Private atualTitCBO As Integer

    ''' <summary>
    ''' Holds Nothing, not an empty string, until code assigns a value.
    ''' </summary>
    Private pathDoFile As String
    ' ADICIONA NOVO TIP E NOVO TITULO
    Private ynAddTip As Boolean
    Private ynAddTit As Boolean

    '-- contagem de matches FIND na STR
    'salva o ultimo registro encontrado apos procura

    'VARIAVEIS PARA ADICIONAR NOVA IMAGEM
    Private ynAddPic As Boolean
    ''' <summary>
    ''' These flags also start as False until set.
    ''' </summary>
    Private ynSearchingPic As Boolean
    Private ynLegChg As Boolean
    Private ynTextChg As Boolean

    'VARIAVEL SO INICIA SISTEMA COMBO DOCS QUANDO CICLO COMPLETO ESTIVER CUMPRIDO | FALSE = DEIXA DE INICIAR COMBOS VAZIDO DOCS 

End Class

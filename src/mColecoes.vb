' Part of a Windows Forms form: WithEvents fields for its controls, whose events can be bound by
' Handles clauses in the class, and private counters, selected numbers, clone handles and flags
' that the form's methods share between calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mColecoes
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind this control's events, and assigning a new object moves
    ''' those bindings to it.
    ''' </summary>
    Friend WithEvents btnPastPicVerso As ToolStripButton
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents AddItensCbos As ComboBox
    Friend WithEvents mnuContextPicsVerso As ContextMenuStrip
    Friend WithEvents Print_ImgVerso As ToolStripMenuItem
    Friend WithEvents contxCopyPicVerso As ToolStripMenuItem
    Friend WithEvents contxPastPicVerso As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents contxAmpliarPicVerso As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As ToolStripSeparator
    Friend WithEvents contxSavePicVerso As ToolStripMenuItem
    Friend WithEvents contxInsertPicVerso As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As ToolStripSeparator
    Friend WithEvents contxDelPicverso As ToolStripMenuItem

#Region "VARS AND PROPS"

    ''' <summary>
    ''' Boolean fields start False, so this and the later flags read False until code sets them.
    ''' </summary>
    Private stopCmd As Boolean

    Private selected_Index As Integer
    Private numPic As Integer
    Private totalInTemas As Integer
    Private totalInSituacoes As Integer
    Private totalInPaises As Integer
    Private totalInSitios As Integer
    Private totalInPrateleiras As Integer
    Private totalInEstantes As Integer
    Private totalInColunas As Integer

    ''' <summary>
    ''' A Byte holds only 0 to 255, and converting a larger value into it raises an
    ''' OverflowException.
    ''' </summary>
    Private bytTypeSaveTextRich As Byte

    Private numTemaCol As Integer
    Private numSituacao As Integer
    Private numPais As Integer
    Private numSitio As Integer
    Private numEstante As Integer
    Private numColuna As Integer
    Private numPrateleira As Integer

    Private clone_TotalTits As Integer
    ''' <summary>
    ''' Short fields span -32768 to 32767, so assigning a larger Integer throws rather than wraps.
    ''' </summary>
    Private clone_HdlTit As Short
    Private clone_hdlTot As Short
    Private clone_HdlRtf As Short
    ''' <summary>
    ''' Decimal keeps base-10 sums exact: ten additions of 0.10 give exactly 1.00.
    ''' </summary>
    Private decTotCusto As Decimal
    Private clone_HdlTemas As Short
    Private clone_HdlSituacoes As Short

    Private clone_Path As String
    Private clone_BytesRtf As Integer

    Private clone_AtualTit As Integer
    ''' <summary>
    ''' Long lets this total pass 2,147,483,647 without overflow.
    ''' </summary>
    Private qtdTotalCol As Long

    Private totalTipsVisiveis As Integer
    Private firstTipVisivel As Integer
    Private idxSeltTipCbo As Integer
    Private atualTipCBO As Integer
    Private pathDoFile As String
    Private ynAddTip As Boolean
    Private yFrentePic As Boolean
    Private ynTextChg As Boolean

#End Region

End Class

' Declares the designer half of a partial Windows Forms form: buttons and a label for stepping
' through two record lists, a text-editing context menu, and private Boolean, String and Integer
' fields for paging and selection state, which start at False, Nothing and 0 until assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mDocs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container in the designer pattern for components that need disposing; it is Nothing until
    ''' assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events through Handles clauses, and assigning
    ''' a new control to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents lastTip As Button
    Friend WithEvents previousTip As Button
    Friend WithEvents newTip As Button
    Friend WithEvents delTip As Button
    Friend WithEvents nextTip As Button
    Friend WithEvents numTitInTits As Label
    Friend WithEvents firstTit As Button
    Friend WithEvents lastTit As Button
    Friend WithEvents previousTit As Button
    Friend WithEvents newTit As Button
    Friend WithEvents delTit As Button
    Friend WithEvents nextTit As Button
    Friend WithEvents mnuContext As ContextMenuStrip
    Friend WithEvents mnuContextUndo As ToolStripMenuItem
    Friend WithEvents mnuContextRedo As ToolStripMenuItem
    ''' <summary>
    ''' Despite its name, this field is typed as a separator, not a clickable menu item.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem8 As ToolStripSeparator
    Friend WithEvents mnuContextCut As ToolStripMenuItem
    Friend WithEvents mnuContextCopy As ToolStripMenuItem
    Friend WithEvents mnuContextPast As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents mnuContextSelAllText As ToolStripMenuItem

    Private stopCmd As Boolean
    Private pathDoFile As String
    Private ynAddTip As Boolean
    Private ynAddTit As Boolean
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
    Private ynTextChg As Boolean
End Class

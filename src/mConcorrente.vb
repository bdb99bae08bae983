' Declares the controls of a Windows Forms form, including rich text boxes and labels spread over
' tab pages, two context menus, a print document, toolbar items and several input controls, along
' with private fields that keep state between calls. Each control field is declared WithEvents, so
' methods can take its events through Handles clauses. The Boolean, Integer and String fields at
' the end hold plain values that persist for the form's lifetime, so every method of the form
' reads and writes the same copies.
Imports System.Windows.Forms
Imports System.Drawing.Printing

Imports System.Security.Permissions
Imports caSharp.Depuracao
Imports caSharp.Listview
Imports caSharp.Settings
Imports caSharp.Geral
Imports caSharp.Strings
Imports caSharp.StringsInput
Imports caSharp.Window
Imports caSharp.Buttons
Imports caSharp.Json
Imports caSharp.Zoom
Imports caSharp.Dates

Imports DalvoVex.script0
Imports DalvoVex.variaveisGerais
Imports DalvoVex.cDocumento

Imports caSharp.ClipMsg
Imports caSharp.LastTheme
Imports caSharp.ExtractArguments


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one of them detaches
    ''' any Handles-bound handlers from the old control and attaches them to the new one; setting a
    ''' field to Nothing leaves those handlers with no control to listen to.
    ''' </summary>
    Friend WithEvents Rtf11 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    ''' <summary>
    ''' The TabPage fields t4 through t7 are containers; the rich text boxes and labels declared
    ''' after each one are separate fields, so moving a control between pages changes its parent,
    ''' not which field refers to it.
    ''' </summary>
    Friend WithEvents t4 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf15 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf14 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf13 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents t5 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf20 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf19 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf18 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf17 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf16 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents t6 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf23 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf22 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf21 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl23 As System.Windows.Forms.Label
    Friend WithEvents lbl22 As System.Windows.Forms.Label
    Friend WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents t7 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf33 As caSharp.ExtendedRichTextBox
    ''' <summary>
    ''' The menu items here and in mnuContext only act when an event handler is bound to them, and
    ''' the separators group items visually without raising click events.
    ''' </summary>
    Friend WithEvents mnuContextPics As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Print_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contxCopyPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contxPastPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contxAmpliarPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contxSavePic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contxInsertPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contxDelPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuContextUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuContextCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextPast As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuContextSelAllText As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A PrintDocument produces output only through its PrintPage event, so the WithEvents
    ''' declaration is what lets a handler draw each page.
    ''' </summary>
    Friend WithEvents PrintImagens As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnPastPic As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' txtPath is a ToolStripTextBox, which lives on a tool strip rather than directly on the form
    ''' and exposes its text through the same Text property as an ordinary TextBox.
    ''' </summary>
    Friend WithEvents txtPath As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents recNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupTelef As System.Windows.Forms.GroupBox
    Friend WithEvents t0Comercial As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefComercial As System.Windows.Forms.Label
    Friend WithEvents t0Movel As System.Windows.Forms.TextBox
    Friend WithEvents lblCelFone As System.Windows.Forms.Label
    Friend WithEvents myGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents contarMatch As System.Windows.Forms.Button
    Friend WithEvents substituirTudo As System.Windows.Forms.Button
    Friend WithEvents Substituir As System.Windows.Forms.Button
    Friend WithEvents Adiante As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents yesPalavraInteira As System.Windows.Forms.CheckBox
    Friend WithEvents yesDiferenciar As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboTxtSubstitui As System.Windows.Forms.ComboBox
    Friend WithEvents cboTxtEncontrar As System.Windows.Forms.ComboBox
    Friend WithEvents totTips As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' DateTimePicker always holds a date value, so an empty date cannot be represented unless its
    ''' ShowCheckBox option is used and checked state is read.
    ''' </summary>
    Friend WithEvents t2DataFimAnoFiscal As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' In a class, Dim declares a Private field; Booleans start as False, Integers as 0, and
    ''' Strings as Nothing until some method assigns them.
    ''' </summary>
    Dim stopCmd As Boolean
    ''' <summary>
    ''' pathDoFile starts as Nothing, so calling a String method on it before assignment raises a
    ''' NullReferenceException, while comparing it with = treats Nothing as equal to an empty
    ''' string.
    ''' </summary>
    Dim pathDoFile As String
    Dim ynAddTip As Boolean
    Dim ynAddTit As Boolean
    ''' <summary>
    ''' These counters and indexes start at 0, which is also the first valid ComboBox index;
    ''' ComboBox.SelectedIndex uses -1 for no selection, so a field left at 0 cannot be told apart
    ''' from a selection of the first item.
    ''' </summary>
    Dim iTotTilsVisCbo As Integer
    Dim iFirstTitVisCbo As Integer
    Dim numNextTit_Doc As Integer
    Dim backRange_FirstTit_Doc As Integer
    Dim numRec_InTip_Doc As Integer
    Dim cbo_numRec_InTip_Doc As Integer
    Dim numLastTit_Doc As Integer
    Dim numFirstTit_Doc As Integer
    Dim totalTipsVisiveis As Integer
    Dim firstTipVisInCbo As Integer
    Dim idxSeltTipCbo As Integer
    Dim idxSeltTitCbo As Integer
    Dim atualTipCBO As Integer
    Dim iAtualTitCbo As Integer
    ''' <summary>
    ''' ynTextChg starts as False and keeps whatever value was last assigned until the form is
    ''' disposed.
    ''' </summary>
    Dim ynTextChg As Boolean
End Class

Option Strict Off

Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports caSharp
Imports caBasic
Imports System.Management
Imports Microsoft.VisualBasic.Compatibility
Imports System

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares, for a designer-generated Windows Forms class, the window's control fields and a
    ''' block of private state fields. The controls are tab pages under two tab controls, labels,
    ''' text boxes, caSharp rich text boxes, two date pickers, buttons, two group boxes and a
    ''' picture box. Every control field is Friend WithEvents, so other code in the same assembly
    ''' can reach it, and any Handles clause binds to whatever instance the field holds at the
    ''' moment. The Boolean and Integer fields further down have no initializers and, being Private
    ''' in a Partial class, are shared by every part of mClientes.
    ''' </summary>
    Friend WithEvents Rtf23 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl29 As System.Windows.Forms.Label
    Friend WithEvents lbl28 As System.Windows.Forms.Label
    Friend WithEvents lbl27 As System.Windows.Forms.Label
    Friend WithEvents lbl26 As System.Windows.Forms.Label
    Friend WithEvents lbl25 As System.Windows.Forms.Label
    Friend WithEvents lbl24 As System.Windows.Forms.Label
    Friend WithEvents lbl23 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TabPage shows on screen only after it is added to a TabControl's TabPages collection;
    ''' declaring the field does not add it anywhere.
    ''' </summary>
    Friend WithEvents t4 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf22 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf21 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf20 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf19 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf18 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf17 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl22 As System.Windows.Forms.Label
    Friend WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents t3 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf16 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf15 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf14 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf13 As caSharp.ExtendedRichTextBox
    Friend WithEvents t3Mentores As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Controls placed inside a GroupBox are positioned relative to it, and hiding or disabling the
    ''' box hides or disables them too.
    ''' </summary>
    Friend WithEvents BoxOldEmpresas As System.Windows.Forms.GroupBox
    Friend WithEvents Rtf12 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf11 As caSharp.ExtendedRichTextBox
    Friend WithEvents t1Mail As System.Windows.Forms.TextBox
    Friend WithEvents t1Site As System.Windows.Forms.TextBox
    Friend WithEvents t1LocNasce As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblEstadoCivil As System.Windows.Forms.Label
    Friend WithEvents bT1Mail As System.Windows.Forms.Button
    Friend WithEvents bT1Site As System.Windows.Forms.Button
    Friend WithEvents lblResideTelef As System.Windows.Forms.Label
    Friend WithEvents lblKg As System.Windows.Forms.Label
    Friend WithEvents lblMetros As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is always a DateTime, so neither of these two pickers can hold a
    ''' missing date through Value alone.
    ''' </summary>
    Friend WithEvents t1DataNasce As System.Windows.Forms.DateTimePicker
    Friend WithEvents t1DataForma As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEmpresaMora As System.Windows.Forms.Label
    Friend WithEvents lblCargoAtual As System.Windows.Forms.Label
    Friend WithEvents lblPeso As System.Windows.Forms.Label
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lblAltura As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents eDataFormatura As System.Windows.Forms.Label
    Friend WithEvents lblFaculdade As System.Windows.Forms.Label
    Friend WithEvents lblLocalidade As System.Windows.Forms.Label
    Friend WithEvents lblNivelEscolar As System.Windows.Forms.Label
    Friend WithEvents lblNascimento As System.Windows.Forms.Label
    Friend WithEvents t0 As System.Windows.Forms.TabPage
    Friend WithEvents bT0Mail As System.Windows.Forms.Button
    ''' <summary>
    ''' TabControl2 is a separate control from tabCliente, so each keeps its own selected page and
    ''' switching one does not change the other.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents Rtf2 As caSharp.ExtendedRichTextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' picCli draws only its background until an Image is assigned to it.
    ''' </summary>
    Friend WithEvents picCli As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bT0Site As System.Windows.Forms.Button
    Friend WithEvents t0Descricao As System.Windows.Forms.TextBox
    Friend WithEvents Rtf1 As caSharp.ExtendedRichTextBox
    Friend WithEvents t0Site As System.Windows.Forms.TextBox
    Friend WithEvents t0Morada As System.Windows.Forms.TextBox
    Friend WithEvents t0Mail As System.Windows.Forms.TextBox
    Friend WithEvents t0Pais As System.Windows.Forms.TextBox
    Friend WithEvents t0Cidade As System.Windows.Forms.TextBox
    Friend WithEvents lbEmpresaSite As System.Windows.Forms.Label
    Friend WithEvents GroupTelef As System.Windows.Forms.GroupBox
    Friend WithEvents t0Comercial As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefComercial As System.Windows.Forms.Label
    Friend WithEvents t0Movel As System.Windows.Forms.TextBox
    Friend WithEvents lblCelFone As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lblReside As System.Windows.Forms.Label
    Friend WithEvents lblRegiaoPais As System.Windows.Forms.Label
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of these fields has no effect on layout, tab order or z-order. Those follow the
    ''' order in which controls are added to their parents.
    ''' </summary>
    Friend WithEvents tabCliente As System.Windows.Forms.TabControl

    ''' <summary>
    ''' These plain fields hold their type defaults until assigned: Booleans start False and
    ''' Integers start 0.
    ''' </summary>
    Private stopCmd As Boolean

    ''' <summary>
    ''' pathDoFile starts as Nothing, not an empty string. Comparing it with "" using = gives True,
    ''' but calling a member such as Length on it throws NullReferenceException.
    ''' </summary>
    Private pathDoFile As String

    Private ynAddTip As Boolean
    Private ynAddTit As Boolean


    ''' <summary>
    ''' Two fields share this line, and each has its own As Integer clause, so both are Integer.
    ''' </summary>
    Private iTotTilsVisCbo As Integer, iFirstTitVisCbo As Integer
    ''' <summary>
    ''' These fields are 32-bit signed Integers, ranging from -2,147,483,648 to 2,147,483,647. With
    ''' VB's default overflow checking, arithmetic that leaves that range throws OverflowException
    ''' instead of wrapping. For example, 2147483647 + 1 throws rather than giving -2147483648.
    ''' </summary>
    Private numNextTit_Doc As Integer
    Private backRange_FirstTit_Doc As Integer
    Private numRec_InTip_Doc As Integer
    Private cbo_numRec_InTip_Doc As Integer
    Private numLastTit_Doc As Integer
    Private numFirstTit_Doc As Integer
    Private totalTipsVisiveis As Integer
    Private firstTipVisInCbo As Integer
    Private idxSeltTipCbo As Integer
    Private idxSeltTitCbo As Integer

    Private atualTipCBO As Integer
    Private iAtualTitCbo As Integer

    ''' <summary>
    ''' Assigning ynTextChg raises no event, so nothing reacts to a change in it. Any code that
    ''' depends on it has to read the field itself.
    ''' </summary>
    Private ynTextChg As Boolean
End Class

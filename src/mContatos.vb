' Declares this form's shared state: private counters, indices, a path string and Boolean flags,
' which every partial part of the class can read and write.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports caSharp.FontExtensions
Imports caSharp.RichTextBoxExtensions
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mContatos
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim stopCmd As Boolean

    ''' <summary>
    ''' Every Integer field here starts at 0 until some code assigns it.
    ''' </summary>
    Dim totalTitsVisiveis As Integer
    Dim firstTitVisivel As Integer

    Dim numNextTit_Doc As Integer
    Dim backRange_FirstTit_Doc As Integer
    Dim numRec_InTip_Doc As Integer
    Dim cbo_numRec_InTip_Doc As Integer
    Dim numLastTit_Doc As Integer
    Dim numFirstTit_Doc As Integer

    Dim totalTipsVisiveis As Integer
    Dim firstTipVisivel As Integer
    Dim idxSeltTipCbo As Integer
    Dim idxSeltTitCbo As Integer
    Dim atualTipCBO As Integer
    Dim atualTitCBO As Integer


    ''' <summary>
    ''' Starts as Nothing, not an empty string, until assigned.
    ''' </summary>
    Dim pathDoFile As String

    ''' <summary>
    ''' These flags start False.
    ''' </summary>
    Dim ynAddTip As Boolean
    Dim ynAddTit As Boolean
    Dim ynTextChg As Boolean


End Class

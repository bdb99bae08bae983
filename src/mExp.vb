' Declares the designer-generated partial form mExp with its component container, four WithEvents
' controls and eight form-level fields; Option Strict Off permits late binding.
Option Strict Off
Option Explicit On

Imports caSharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mExp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container the Windows Forms designer uses for the form's non-visual components.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuContextSelAllText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents recNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes these fields Private, starting as False, 0 or Nothing until
    ''' assigned.
    ''' </summary>
    Dim stopCmd As Boolean
    Dim totalTipsVisiveis As Integer
    Dim firstTipVisivel As Integer
    Dim idxSeltTipCbo As Integer
    Dim atualTipCBO As Integer
    Dim pathDoFile As String
    Dim ynAddTip As Boolean
    Dim ynTextChg As Boolean

End Class

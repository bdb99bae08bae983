' Declares part of a Windows Forms form class, with two menu items exposed for event handling and
' private flags, counters and a path string kept as form-level state.
Imports System.Drawing.Printing
Imports caSharp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mAbr
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these menu items' events through Handles clauses.
    ''' </summary>
    Friend WithEvents noRemoverRec As ToolStripMenuItem
    Friend WithEvents yesRemoveRec As ToolStripMenuItem

    ''' <summary>
    ''' Class-level Dim fields are Private and start as False, 0 or Nothing until assigned.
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

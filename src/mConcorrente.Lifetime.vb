' Handles the creation and teardown of the mConcorrente form: the constructor runs the designer's
' InitializeComponent, and Dispose releases the designer's component container before the base
' form disposes itself.
Option Explicit On
Imports System.Drawing.Text
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.VisualStyles
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.Collection
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic

Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim yStopCBOs As Boolean = True
    Dim index_filter As Integer = 0
    Dim ynWrapDoc As Boolean = True

    Dim idxJ As Integer = 0

    Dim idxI As Integer = 0
    Dim lastFind As Integer = 0
    Dim yTitFromCBO As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component container is released only on an explicit Dispose call; a finalizer
            ' call (disposing False) or a Nothing container skips it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, base Form disposal still runs when disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

Imports caSharp.xlsTools
Imports caSharp.libExcel
Imports caSharp.FileManagement
Imports caSharp.libSearchCtrls
Imports caSharp.ExtendedRichTextBox
Imports caSharp.libEncrypting
Imports caBasic.DataBaseTools
Imports caSharp.libGenXls
Imports caSharp.Notifier
Imports caSharp.libAforo
Imports caSharp.FlashXlsPlugin
Imports caSharp.MailManager
Imports caSharp.ApiGMail

Imports System.Security.Cryptography
Imports DalvoVex.EdoDeCuenta

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

#Region "Captura"


    ''' <summary>
    ''' Turns strikeout on or off for the selection in the focused rich-text field of the open tab,
    ''' and sets the button's Checked to the new state. It decides from the selection's current
    ''' Strikeout value, so each click flips it. Example: struck text gets strikeout removed and the
    ''' button unchecked; plain text gets it added and the button checked. With no field of the open
    ''' tab focused, neither the text nor the button changes.
    ''' </summary>
    Private Sub btnStrikeThrough_Click(sender As Object, e As EventArgs) Handles btnStrikeThrough.Click
        ' Set before any style is read or written, so the whole toggle, including both
        ' SelectionCharStyle assignments, runs with the flag raised.
        yStopCBOs = True
        ' Everything from the first tab test to the last style write runs inside this Try. A
        ' failure in a Focused call, a style read or a style write ends the toggle at that point,
        ' with no message shown and no other field tried. Across indexes 0 to 8 the chain covers
        ' Rtf1 to Rtf42 plus rtfDoc, forty-three fields, and each one gets the same two-way
        ' branch.
        Try
            ' Index 8 is tested first but is otherwise independent of the other branches. Any
            ' index with no branch here, including -1 when no page is selected, leaves everything
            ' as it was.
            If tabCliente.SelectedIndex = 8 Then
                ' The field must still hold focus when the toolbar button is clicked. If focus has
                ' moved to a control that is not one of the rich-text fields, the click does
                ' nothing.
                If rtfDoc.Focused() Then
                    ' The toggle keys off the style of the current selection. The button's own
                    ' Checked value is never read, so a stale button state cannot invert the
                    ' action.
                    If rtfDoc.SelectionCharStyle.Strikeout Then
                        ' Checked is assigned before the new style is written. If the style write
                        ' throws, the button still shows the new state while the text keeps the
                        ' old one, and the exception is swallowed below.
                        btnStrikeThrough.Checked = False
                        ' The style is read into a local, changed, and assigned back as a whole.
                        ' The assignment on the next line but one is what applies it, whether or
                        ' not SelectionCharStyle hands out a copy, so it must stay.
                        Dim xc = rtfDoc.SelectionCharStyle
                        ' The value written is always the opposite of the value just tested, and
                        ' that is what makes the button a toggle. Struck text becomes plain here,
                        ' and a second click then reads False, takes the Else branch and strikes
                        ' it again.
                        xc.Strikeout = False
                        ' Applies only the changed strikeout together with the other attributes
                        ' read a moment ago from the same selection.
                        rtfDoc.SelectionCharStyle = xc
                    Else
                        ' Reached when the selection's Strikeout reads False. The button is
                        ' checked first, in the same order as the struck branch, so both branches
                        ' leave the button and the text agreeing once the write succeeds.
                        btnStrikeThrough.Checked = True
                        ' The style is fetched again instead of reusing the one tested in the If,
                        ' so xc starts from the selection's complete current formatting.
                        Dim xc = rtfDoc.SelectionCharStyle
                        xc.Strikeout = True
                        ' After this write the selection reports Strikeout True, so clicking again
                        ' without changing the selection takes the first branch above and removes
                        ' it.
                        rtfDoc.SelectionCharStyle = xc
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' Tab 0 holds two fields. ElseIf means only the first focused field found is
                ' changed; at most one control has focus, so the order only matters if that stops
                ' holding.
                If Rtf1.Focused() Then
                    ' Each branch reads and writes only its own control. Here the test looks at
                    ' Rtf1's selection alone, so the formatting in Rtf2 or rtfDoc plays no part in
                    ' what this click does.
                    If Rtf1.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        ' Each xc is declared inside its own If or Else block, so its scope ends
                        ' there and the same name can be reused in every branch without clashing.
                        Dim xc = Rtf1.SelectionCharStyle
                        xc.Strikeout = False
                        ' Same read, change and write-back as rtfDoc. Dropping the write-back
                        ' leaves the text unchanged while the button still flips.
                        Rtf1.SelectionCharStyle = xc
                    Else
                        ' Example: Rtf1 is focused with a plain word selected. The Strikeout test
                        ' reads False, so the button becomes checked and the write below strikes
                        ' the word through.
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf1.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf1.SelectionCharStyle = xc
                    End If
                ElseIf Rtf2.Focused() Then
                    ' Tested only when Rtf1 is not focused. Rtf2 follows the same four steps as
                    ' Rtf1: set Checked, read the style, flip Strikeout, then write it back.
                    If Rtf2.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        ' The local is read from Rtf2, not from Rtf1, so formatting from the other
                        ' field on the same tab never reaches this selection.
                        Dim xc = Rtf2.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf2.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf2.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf2.SelectionCharStyle = xc
                    End If

                End If
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' Tab 1 holds Rtf3 to Rtf8. A field added to this tab needs its own ElseIf here or
                ' the button ignores it.
                If Rtf3.Focused() Then
                    ' Example for tab 1: Rtf5 is focused and a struck word is selected. The Rtf3
                    ' and Rtf4 focus tests fail and the Rtf5 test passes. Strikeout reads True, so
                    ' the button is unchecked and the word loses its strikeout.
                    If Rtf3.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        ' The same control has to appear in the focus test, the Strikeout test,
                        ' the read and the write. Naming another field in any one of these four
                        ' places would test one control and change another.
                        Dim xc = Rtf3.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf3.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf3.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf3.SelectionCharStyle = xc
                    End If
                ElseIf Rtf4.Focused() Then
                    ' Rtf4's own selection decides the action. This handler keeps nothing between
                    ' clicks, since yStopCBOs is lowered before it returns, so an earlier click on
                    ' Rtf3 has no effect here.
                    If Rtf4.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf4.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf4.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf4.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf4.SelectionCharStyle = xc
                    End If

                ElseIf Rtf5.Focused() Then
                    ' Rtf5's two branches differ only in the two Boolean values they write; every
                    ' other statement is the same. A change to one branch therefore usually needs
                    ' the matching change in the other.
                    If Rtf5.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf5.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf5.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf5.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf5.SelectionCharStyle = xc
                    End If

                ElseIf Rtf6.Focused() Then
                    ' A field is examined only while its page is the selected one. Moving Rtf6 to
                    ' another page of tabCliente means moving this ElseIf under that page's index
                    ' as well.
                    If Rtf6.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf6.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf6.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf6.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf6.SelectionCharStyle = xc
                    End If

                ElseIf Rtf7.Focused() Then
                    ' Rtf7 is the fifth test on tab 1. With focus there, four Focused calls have
                    ' already returned False before this one matches.
                    If Rtf7.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf7.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf7.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf7.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf7.SelectionCharStyle = xc
                    End If
                ElseIf Rtf8.Focused() Then
                    ' Rtf8 closes the tab 1 chain. If it is not focused either, control skips
                    ' every remaining index test and goes to the flag reset.
                    If Rtf8.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf8.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf8.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf8.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf8.SelectionCharStyle = xc
                    End If

                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' Tab 2 holds Rtf9 and Rtf10 only.
                If Rtf9.Focused() Then
                    ' Tab 2 uses the same pattern with only two fields, so at most two Focused
                    ' calls run for index 2.
                    If Rtf9.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf9.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf9.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf9.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf9.SelectionCharStyle = xc
                    End If
                ElseIf Rtf10.Focused() Then
                    ' Reached only when Rtf9 reports no focus. With focus in Rtf10 this branch
                    ' runs, and Rtf9's selection is never read.
                    If Rtf10.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf10.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf10.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf10.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf10.SelectionCharStyle = xc
                    End If

                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Tab 3 holds Rtf11 to Rtf16.
                If Rtf11.Focused() Then
                    ' The selected index picks the group of fields before any focus is checked.
                    ' Example: index 3 is selected but focus was left in Rtf9 from tab 2. None of
                    ' Rtf11 to Rtf16 matches, so nothing changes.
                    If Rtf11.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf11.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf11.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf11.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf11.SelectionCharStyle = xc
                    End If
                ElseIf Rtf12.Focused() Then
                    If Rtf12.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf12.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf12.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf12.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf12.SelectionCharStyle = xc
                    End If
                ElseIf Rtf13.Focused() Then
                    If Rtf13.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf13.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf13.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf13.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf13.SelectionCharStyle = xc
                    End If
                ElseIf Rtf14.Focused() Then
                    If Rtf14.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf14.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf14.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf14.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf14.SelectionCharStyle = xc
                    End If
                ElseIf Rtf15.Focused() Then
                    If Rtf15.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf15.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf15.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf15.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf15.SelectionCharStyle = xc
                    End If
                ElseIf Rtf16.Focused() Then
                    ' Rtf16 is the last field tested for index 3. Rtf17 onward belong to the index
                    ' 4 branch below and are never tested while tab 3 is selected.
                    If Rtf16.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf16.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf16.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf16.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf16.SelectionCharStyle = xc
                    End If

                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tab 4 holds Rtf17 to Rtf22.
                If Rtf17.Focused() Then
                    ' The chain tests index 8 first and then counts up from 0. This test is
                    ' therefore reached only after indexes 8 and 0 to 3 have all failed to match.
                    If Rtf17.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf17.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf17.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf17.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf17.SelectionCharStyle = xc
                    End If
                ElseIf Rtf18.Focused() Then
                    If Rtf18.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf18.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf18.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf18.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf18.SelectionCharStyle = xc
                    End If
                ElseIf Rtf19.Focused() Then
                    If Rtf19.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf19.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf19.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf19.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf19.SelectionCharStyle = xc
                    End If
                ElseIf Rtf20.Focused() Then
                    ' Strikeout on Rtf20's selection is read twice per click, once for the test
                    ' and once into xc. Nothing in this handler moves the selection between the
                    ' two reads, so both see the same text.
                    If Rtf20.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf20.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf20.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf20.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf20.SelectionCharStyle = xc
                    End If
                ElseIf Rtf21.Focused() Then
                    If Rtf21.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf21.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf21.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf21.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf21.SelectionCharStyle = xc
                    End If
                ElseIf Rtf22.Focused() Then
                    ' Rtf22 is the last field of tab 4; Rtf23 starts the index 5 group below.
                    If Rtf22.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf22.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf22.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf22.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf22.SelectionCharStyle = xc
                    End If

                End If
            ElseIf tabCliente.SelectedIndex = 5 Then
                ' Tab 5 holds Rtf23 to Rtf29, seven fields, the most of any tab.
                If Rtf23.Focused() Then
                    ' Reached after indexes 8 and 0 to 4 fail. Rtf23 is the first of seven tests
                    ' here, so with focus in Rtf29, six Focused calls return False before the
                    ' match.
                    If Rtf23.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf23.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf23.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf23.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf23.SelectionCharStyle = xc
                    End If
                ElseIf Rtf24.Focused() Then
                    If Rtf24.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf24.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf24.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf24.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf24.SelectionCharStyle = xc
                    End If
                ElseIf Rtf25.Focused() Then
                    ' Example: Rtf25 is focused with struck text selected. Rtf23 and Rtf24 report
                    ' no focus and this test reads True. The button is unchecked and xc is written
                    ' back with Strikeout False.
                    If Rtf25.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf25.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf25.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf25.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf25.SelectionCharStyle = xc
                    End If
                ElseIf Rtf26.Focused() Then
                    If Rtf26.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf26.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf26.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf26.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf26.SelectionCharStyle = xc
                    End If
                ElseIf Rtf27.Focused() Then
                    If Rtf27.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf27.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf27.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf27.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf27.SelectionCharStyle = xc
                    End If
                ElseIf Rtf28.Focused() Then
                    If Rtf28.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf28.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf28.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf28.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf28.SelectionCharStyle = xc
                    End If
                ElseIf Rtf29.Focused() Then
                    If Rtf29.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf29.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf29.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf29.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf29.SelectionCharStyle = xc
                    End If

                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                ' Tab 6 holds Rtf30 to Rtf36.
                If Rtf30.Focused() Then
                    ' Rtf30 to Rtf36 are tested in ascending order, so index 6 makes up to seven
                    ' Focused calls before falling through.
                    If Rtf30.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf30.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf30.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf30.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf30.SelectionCharStyle = xc
                    End If
                ElseIf Rtf31.Focused() Then
                    If Rtf31.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf31.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf31.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf31.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf31.SelectionCharStyle = xc
                    End If
                ElseIf Rtf32.Focused() Then
                    ' Example: Rtf32 is focused with plain text selected. The Strikeout test reads
                    ' False, so the Else branch checks the button, and the text is struck once xc
                    ' is written back.
                    If Rtf32.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf32.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf32.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf32.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf32.SelectionCharStyle = xc
                    End If
                ElseIf Rtf33.Focused() Then
                    If Rtf33.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf33.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf33.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf33.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf33.SelectionCharStyle = xc
                    End If
                ElseIf Rtf34.Focused() Then
                    If Rtf34.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf34.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf34.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf34.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf34.SelectionCharStyle = xc
                    End If
                ElseIf Rtf35.Focused() Then
                    If Rtf35.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf35.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf35.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf35.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf35.SelectionCharStyle = xc
                    End If
                ElseIf Rtf36.Focused() Then
                    ' Rtf36 is the last field under index 6. Rtf37 to Rtf42 are reached only when
                    ' index 7 is selected.
                    If Rtf36.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf36.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf36.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf36.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf36.SelectionCharStyle = xc
                    End If

                End If
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Tab 7 holds Rtf37 to Rtf42. Rtf42 is the last numbered field; rtfDoc is handled
                ' separately under index 8.
                If Rtf37.Focused() Then
                    ' Index 7 is the last index tested. By the time it matches, indexes 8 and 0 to
                    ' 6 have already failed, so tab 7 takes the most comparisons: eight that fail
                    ' and one that matches.
                    If Rtf37.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf37.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf37.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf37.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf37.SelectionCharStyle = xc
                    End If
                ElseIf Rtf38.Focused() Then
                    If Rtf38.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf38.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf38.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf38.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf38.SelectionCharStyle = xc
                    End If
                ElseIf Rtf39.Focused() Then
                    If Rtf39.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf39.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf39.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf39.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf39.SelectionCharStyle = xc
                    End If
                ElseIf Rtf40.Focused() Then
                    If Rtf40.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf40.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf40.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf40.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf40.SelectionCharStyle = xc
                    End If
                ElseIf Rtf41.Focused() Then
                    If Rtf41.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf41.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf41.SelectionCharStyle = xc
                    Else
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf41.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf41.SelectionCharStyle = xc
                    End If
                ElseIf Rtf42.Focused() Then
                    If Rtf42.SelectionCharStyle.Strikeout Then
                        btnStrikeThrough.Checked = False
                        Dim xc = Rtf42.SelectionCharStyle
                        xc.Strikeout = False
                        Rtf42.SelectionCharStyle = xc
                    Else
                        ' Example: tab 7 is selected and Rtf42 is focused with plain text
                        ' selected. Rtf37 to Rtf41 report no focus, so this branch checks the
                        ' button and strikes the text. yStopCBOs is then lowered after End Try.
                        btnStrikeThrough.Checked = True
                        Dim xc = Rtf42.SelectionCharStyle
                        xc.Strikeout = True
                        Rtf42.SelectionCharStyle = xc
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
        ' Reached after normal completion and after any caught exception, because the Catch takes
        ' every Exception. The flag is therefore never left raised by this handler.
        yStopCBOs = False

    End Sub

#End Region

End Class

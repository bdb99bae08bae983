' Each time the Insert Date/Time menu opens, the combo box is refilled with the current moment in
' several standard formats, and choosing one inserts that text into rtfDoc. A separate New button
' clears cxLogin's temporary RTF before calling myPrevio.
Partial Public Class mDocs
  Inherits System.Windows.Forms.Form


  Private Sub mnuInsertDateTime_DropDownOpening(sender As Object, e As EventArgs) Handles mnuInsertDateTime.DropDownOpening
    ' Clearing first stops entries piling up across openings, and refreshes the times to when the
    ' menu opened.
    Me.cmbDateTimeFormats.Items.Clear()

    With Me.cmbDateTimeFormats
      .Items.Add("Selecione o formato")
      .Items.Add(Date.Now.ToString("D"))
      .Items.Add(Date.Now.ToString("f"))
      .Items.Add(Date.Now.ToString("F"))
      .Items.Add(Date.Now.ToString("g"))
      .Items.Add(Date.Now.ToString("G"))
      .Items.Add(Date.Now.ToString("m"))
      .Items.Add(Date.Now.ToString("t"))
      .Items.Add(Date.Now.ToString("T"))
      ' Selecting the placeholder raises SelectedIndexChanged, which stops at the index-0 check,
      ' so nothing is inserted.
      .SelectedIndex = 0
    End With

  End Sub


  Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
    ' While yStopCBOs is True, selection changes insert nothing.
    If yStopCBOs Then
      Exit Sub
    End If

    If Me.cmbDateTimeFormats.SelectedIndex = 0 Then
      Exit Sub
    End If

    ' Replaces the selection, or inserts at the caret, with the string captured at menu opening,
    ' not the current time.
    Me.rtfDoc.SelectedText = Me.cmbDateTimeFormats.SelectedItem.ToString + " "
    Me.mnuInsert.DropDown.Close()
  End Sub


  Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
    cxLogin.rtfTmp.Rtf = Nothing
    mMDIParent.myPrevio()
  End Sub
End Class

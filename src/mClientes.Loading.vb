' Restores the saved form location and size, sets default word wrap, font and combo selections,
' then sets udtCli.atualTip to 1 and runs getTip and the two combo-filling routines before showing
' udtCli.path.
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

#Region "INIT"
    Private Sub mClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Location = My.Settings.locCli
        Size = My.Settings.sizeCli
        WordWrapTrue.Checked = True
        fontNameList(cboFontName)
        cboFontName.SelectedIndex = 0
        ' Setting SelectedIndex to 5 and 1 needs these combo boxes to already hold at least six
        ' and two items; otherwise an ArgumentOutOfRangeException is thrown.
        cboFontSize.SelectedIndex = 5
        cboSch.SelectedIndex = 1
        iniLoadDoc()
    End Sub
#End Region

#Region "LOAD DOCS"
    Private Sub iniLoadDoc()
        udtCli.atualTip = 1
        getTip()
        cboFirstListTips()

        cboFirstListTits()

        txtPath.Text = "Pasta: " & udtCli.path
        rtfDoc.BackColor = My.Settings.rtfCli_BackColor

    End Sub
#End Region

End Class

''' <summary>
''' A start menu whose buttons each pass a fixed index, 0 through 10, to mMDIParent.moduloSelect,
''' which decides what opens. A checkbox mirrors the shared flag ynMyCheckFrmIni. On close, the form
''' clears ynLoadMenuInicial and unchecks the parent's MenuJanela item so the parent knows the menu
''' is gone.
''' </summary>
Public NotInheritable Class menuInicial

	Private Sub menuInicial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' The box is synced from the shared flag on each load, and the click handler relies on
		' that starting match.
		CheckFrmIni.Checked = ynMyCheckFrmIni
	End Sub

	Private Sub menuInicial_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
		' Runs on every close path, including the close button's Me.Close.
		ynLoadMenuInicial = False
		mMDIParent.MenuJanela.Checked = False
	End Sub

	Private Sub cmdFechar_Click(sender As Object, e As EventArgs) Handles cmdFechar.Click
		Me.Close()
	End Sub

	Private Sub CheckFrmIni_Click(sender As Object, e As EventArgs) Handles CheckFrmIni.Click
		' Flips the flag instead of reading Checked.
		ynMyCheckFrmIni = Not ynMyCheckFrmIni
	End Sub

	Private Sub cmdContatos_Click(sender As Object, e As EventArgs) Handles cmdContatos.Click
		' Each index maps to a module inside moduloSelect, so changing these numbers changes which
		' module a button opens.
		mMDIParent.moduloSelect(0)
	End Sub

	Private Sub cmdDocs_Click(sender As Object, e As EventArgs) Handles cmdDocs.Click
		mMDIParent.moduloSelect(1)
	End Sub

	Private Sub cmdCifs_Click(sender As Object, e As EventArgs) Handles cmdCifs.Click
		mMDIParent.moduloSelect(2)
	End Sub

	Private Sub cmdIlus_Click(sender As Object, e As EventArgs) Handles cmdIlus.Click
		mMDIParent.moduloSelect(3)
	End Sub

	Private Sub cmdLic_Click(sender As Object, e As EventArgs) Handles cmdLic.Click
		mMDIParent.moduloSelect(4)
	End Sub

	Private Sub cmdAlteraPsw_Click(sender As Object, e As EventArgs) Handles cmdAlteraPsw.Click
		mMDIParent.moduloSelect(5)
	End Sub

	Private Sub cmdClientes_Click(sender As Object, e As EventArgs) Handles cmdClientes.Click
		mMDIParent.moduloSelect(6)
	End Sub

	Private Sub cmdMarketing_Click(sender As Object, e As EventArgs) Handles cmdMarketing.Click
		mMDIParent.moduloSelect(7)
	End Sub

	Private Sub cmdAbre_Click(sender As Object, e As EventArgs) Handles cmdAbre.Click
		mMDIParent.moduloSelect(8)
	End Sub

	Private Sub cmdExp_Click(sender As Object, e As EventArgs) Handles cmdExp.Click
		mMDIParent.moduloSelect(9)
	End Sub

	Private Sub cmdColecoes_Click(sender As Object, e As EventArgs) Handles cmdColecoes.Click
		mMDIParent.moduloSelect(10)
	End Sub

End Class

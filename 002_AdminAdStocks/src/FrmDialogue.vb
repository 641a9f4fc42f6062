Option Strict Off
Option Explicit On
''' <summary>
''' A yes/no dialog: on load both buttons get images and hand cursors, and each click stores the
''' answer in the shared ReponseOui flag (True for CmdOuiNon0, False for CmdOuiNon1).
''' </summary>
Friend Class FrmDialogue
	Inherits System.Windows.Forms.Form

	Private Sub FrmDialogue_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		CmdOuiNon0.Image = My.Resources.ico2.ToBitmap
		CmdOuiNon1.Image = My.Resources.ico3.ToBitmap
		CmdOuiNon0.Cursor = Windows.Forms.Cursors.Hand
        CmdOuiNon1.Cursor = Windows.Forms.Cursors.Hand
    End Sub

	Private Sub CmdOuiNon0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOuiNon0.Click
		ReponseOui = True
		' Hiding rather than closing leaves the form undisposed, so it can be shown again.
		Me.Hide()
	End Sub

	Private Sub CmdOuiNon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOuiNon1.Click
		ReponseOui = False
		Me.Hide()
	End Sub
End Class

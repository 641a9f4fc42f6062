''' <summary>
''' Confirm-or-cancel dialog: loading puts icons and hand cursors on its two buttons, and each
''' button records the choice in the shared ValidDialogue flag before closing, so the caller reads
''' that flag afterwards.
''' </summary>
Friend Class FrmDialogueRes
    Private Sub FrmDialogueRes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        cmdVA.Image = My.Resources.ico2.ToBitmap
        cmdVA.Cursor = System.Windows.Forms.Cursors.Hand
        CmdAN.Image = My.Resources.ico3.ToBitmap
        CmdAN.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub
    Private Sub CmdAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAN.Click
        ValidDialogue = ValeurFaux : Me.Close()
    End Sub
    Private Sub cmdVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVA.Click
        ValidDialogue = ValeurVrai : Me.Close()
    End Sub
End Class

''' <summary>
''' Message window whose single OK button only closes it; on load the button gets an icon and hand
''' cursor, with errors skipped.
''' </summary>
Friend Class FrmMessageRes
    Private Sub CmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOK.Click
        Me.Close()
    End Sub
    Private Sub FrmMessageRes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        CmdOK.Image = My.Resources.ico2.ToBitmap
        CmdOK.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub
End Class

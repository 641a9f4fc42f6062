' Closes this message window when OK is clicked, and on load gives the OK button an icon image and
' a hand cursor.
Option Strict Off
Option Explicit On
Partial Friend Class FrmMessage
	Inherits System.Windows.Forms.Form
	
    Private Sub CmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOK.Click
        Me.Close()
    End Sub
	
	Private Sub FrmMessage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any error while converting the icon is ignored, so the cursor is still set and the form
		' still opens.
		On Error Resume Next
		CmdOK.Image = My.Resources.ico2.ToBitmap
		CmdOK.Cursor = System.Windows.Forms.Cursors.Hand
	End Sub
End Class

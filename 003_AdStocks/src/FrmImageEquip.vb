' On each resize, stretches ObjWeb to fill the client area, using its left and top offsets as
' matching margins on the opposite sides.
Partial Friend Class FrmImageEquip
	
	Private Sub FrmImageEquip_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		ObjWeb.Height = Me.ClientSize.Height - (ObjWeb.Top * 2)
		ObjWeb.Width = Me.ClientSize.Width - (ObjWeb.Left * 2)
	End Sub
End Class

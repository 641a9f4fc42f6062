Namespace My
    ' Start of the Windows Forms application model (MyType WindowsForms): the program opens on the login frmMdP.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Admin_AdStocks.frmMdP
        End Sub
    End Class
End Namespace

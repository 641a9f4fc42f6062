Namespace My
    ' Start of the Windows Forms application model (MyType WindowsForms): the program opens on the login frmMdP.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Admin_AdStocks.frmMdP
            ' On a good login frmMdP hides itself (it is never closed) and shows vgFrmPrincipale: that window
            ' becomes the main form, so closing it ends the program.
            AddHandler frmMdP.CmdVA0.Click, Sub() If vgFrmPrincipale IsNot Nothing Then Me.MainForm = vgFrmPrincipale
        End Sub
    End Class
End Namespace

Namespace My
    ' Start form of the Windows Forms application model (MyType WindowsForms): the program opens on FrmPrincipale.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AdStocks.FrmPrincipale
        End Sub
    End Class
End Namespace

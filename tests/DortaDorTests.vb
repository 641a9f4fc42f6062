Imports System.ComponentModel
Imports System.IO
Imports DortaDor

Public Class DortaDorTests

    ' D1: a string is read in the language set by Langage (French 0, English 1), an icon by its number.
    <Fact>
    Public Sub LireRes_ReadsStringInEachLanguageAndIcon()
        Dim res As New ClRAdStocks
        Try
            res.Langage = 0
            Assert.Equal("Erreur", res.LireResChaine(3))
            Assert.Equal("Environnement", res.LireResChaine(4))
            res.Langage = 1
            Assert.Equal("Error", res.LireResChaine(3))
            Assert.Equal("Environment", res.LireResChaine(4))
        Finally
            res.Langage = 0
        End Try
        Assert.NotNull(res.LireResIcone(5).ToBitmap())
    End Sub

    ' D2: a button and toolbar items get their icon, caption and tooltip.
    <Fact>
    Public Sub InitBoutonAndToolStrip_SetIconCaptionAndTooltip()
        Dim res As New ClRAdStocks
        Dim bouton As New Button
        res.InitBouton(bouton, 9, 12, 13)
        Assert.NotNull(bouton.Image)
        Assert.Equal(res.LireResChaine(12), bouton.Text)
        Assert.Equal(res.LireResChaine(13), BoutonInfoBulle(bouton))
        ' A caption of 0 (or left out) keeps the button's own text.
        Dim boutonOk As New Button With {.Text = "OK"}
        res.InitBouton(boutonOk, 2)
        Assert.Equal("OK", boutonOk.Text)
        Assert.NotNull(boutonOk.Image)

        Dim barre As New ToolStrip
        barre.Items.AddRange(New ToolStripItem() {New ToolStripButton, New ToolStripSeparator, New ToolStripButton})
        res.InitToolStrip(barre, 2, New Short() {0, 2}, New Short() {22, 23}, New Short() {17, 18})
        For Each p In {(0, 17), (2, 18)}
            Dim b = CType(barre.Items(p.Item1), ToolStripButton)
            Assert.NotNull(b.Image)
            Assert.Equal(ToolStripItemDisplayStyle.Image, b.DisplayStyle)
            Assert.Equal(res.LireResChaine(CShort(p.Item2)), b.ToolTipText)
        Next
    End Sub

    ' D3: a message shows its text (and what follows it) under the title Message; an error under the title Erreur.
    <Fact>
    Public Sub MessageAndMessageErreur_ShowTextUnderTheirTitle()
        Dim res As New ClRAdStocks
        Dim titre = "", texte = ""
        Dim lire = Sub(f As Form)
                       titre = f.Text
                       texte = f.Controls.Find("TxtMessage", True)(0).Text
                       Ui.Click(f, "CmdOK")
                   End Sub
        Ui.Answer(lire, Sub() res.Message(26, " (12)"))
        Assert.Equal(res.LireResChaine(2), titre)
        Assert.Equal(res.LireResChaine(26) & " (12)", texte)
        Ui.Answer(lire, Sub() res.MessageErreur("Disque plein"))
        Assert.Equal(res.LireResChaine(3), titre)
        Assert.Equal("Disque plein", texte)
    End Sub

    ' D4: the yes/no dialogue shows its title and text and returns the user's answer.
    <Fact>
    Public Sub Dialogue_ReturnsTrueOnOkAndFalseOnCancel()
        Dim res As New ClRAdStocks
        Dim answer As Boolean
        Dim titre = "", texte = ""
        Ui.Answer(Sub(f)
                      titre = f.Text
                      texte = f.Controls.Find("lblTexte", True)(0).Text
                      Ui.Click(f, "cmdVA")
                  End Sub, Sub() answer = res.Dialogue(23, 46, " 1", "", " ?", "P1 : "))
        Assert.True(answer)
        Assert.Equal(res.LireResChaine(23) & " 1", titre)
        Assert.Equal("P1 : " & res.LireResChaine(46) & " ?", texte)
        Ui.Answer(Sub(f) Ui.Click(f, "CmdAN"), Sub() answer = res.Dialogue(1, 1))
        Assert.False(answer)
    End Sub

    ' D5: the date picker returns the picked date, and the time too when TypeLecture = 0.
    <Fact>
    Public Sub LireDate_ReturnsPickedDateAndTime()
        Dim dates = NouvellesDates()
        Dim ok As Boolean
        Ui.Answer(Sub(f)
                      Picker(f, 1).Value = #3/20/2026 9:00:00 AM#
                      Picker(f, 3).Value = #3/20/2026 4:45:00 PM#
                      Ui.Click(f, "cmdVA")
                  End Sub, Sub() ok = dates.LireDate(0, "2026-03-15 10:30"))
        Assert.True(ok)
        Assert.Equal(#3/20/2026#, dates.Date1.Date)
        Assert.Equal(New TimeSpan(16, 45, 0), dates.Heure.TimeOfDay)
        ' TypeLecture = 1 reads the date only; the time picker stays hidden and Heure is kept.
        Dim heureVisible = True
        Ui.Answer(Sub(f)
                      heureVisible = Picker(f, 3).Visible
                      Ui.Click(f, "cmdVA")
                  End Sub, Sub() ok = dates.LireDate(1, "2026-04-02"))
        Assert.True(ok)
        Assert.False(heureVisible)
        Assert.Equal(#4/2/2026#, dates.Date1.Date)
        Assert.Equal(New TimeSpan(16, 45, 0), dates.Heure.TimeOfDay)
    End Sub

    ' D6: the range picker returns both picked dates.
    <Fact>
    Public Sub LirePlage_ReturnsPickedRange()
        Dim dates = NouvellesDates()
        Dim ok As Boolean
        Ui.Answer(Sub(f)
                      Picker(f, 2).Value = #4/30/2026#
                      Ui.Click(f, "cmdVA")
                  End Sub, Sub() ok = dates.LirePlage("2026-04-01", "2026-04-10"))
        Assert.True(ok)
        Assert.Equal(#4/1/2026#, dates.Date1.Date)
        Assert.Equal(#4/30/2026#, dates.Date2.Date)
    End Sub

    ' An unreadable date opens the picker on the last Date1 read.
    <Fact>
    Public Sub LireDate_UnreadableDateFallsBackToLastDate1()
        Dim dates = NouvellesDates()
        dates.Date1 = #5/6/2026#
        Dim montre As Date
        Dim ok As Boolean
        Ui.Answer(Sub(f)
                      montre = Picker(f, 1).Value
                      Ui.Click(f, "cmdVA")
                  End Sub, Sub() ok = dates.LireDate(1, "pas une date"))
        Assert.True(ok)
        Assert.Equal(#5/6/2026#, montre.Date)
        Assert.Equal(#5/6/2026#, dates.Date1.Date)
        ' A fresh instance given an empty range opens the picker all the same.
        Dim neuves = NouvellesDates()
        ok = False
        Ui.Answer(Sub(f) Ui.Click(f, "cmdVA"), Sub() ok = neuves.LirePlage("", ""))
        Assert.True(ok)
    End Sub

    ' Cancelling returns False and keeps Date1, Heure and Date2 as they were.
    <Fact>
    Public Sub LireDateAndLirePlage_CancelKeepsPreviousValues()
        Dim dates = NouvellesDates()
        dates.Date1 = #5/6/2026#
        dates.Date2 = #5/9/2026#
        dates.Heure = #5/6/2026 8:15:00 AM#
        Dim changer = Sub(f As Form)
                          Picker(f, 1).Value = #1/1/2027#
                          Picker(f, 2).Value = #1/2/2027#
                          Picker(f, 3).Value = #1/1/2027 11:00:00 PM#
                          Ui.Click(f, "CmdAN")
                      End Sub
        Dim ok = True
        Ui.Answer(changer, Sub() ok = dates.LireDate(0, "2026-07-01 12:00"))
        Assert.False(ok)
        ok = True
        Ui.Answer(changer, Sub() ok = dates.LirePlage("2026-07-01", "2026-07-31"))
        Assert.False(ok)
        Assert.Equal(#5/6/2026#, dates.Date1)
        Assert.Equal(#5/9/2026#, dates.Date2)
        Assert.Equal(#5/6/2026 8:15:00 AM#, dates.Heure)
    End Sub

    ' A range whose end is before its start comes back with the end raised to the start.
    <Fact>
    Public Sub LirePlage_EndBeforeStartIsRaisedToStart()
        Dim dates = NouvellesDates()
        Dim ok As Boolean
        Ui.Answer(Sub(f)
                      Picker(f, 2).Value = #3/10/2026#
                      Ui.Click(f, "cmdVA")
                  End Sub, Sub() ok = dates.LirePlage("2026-03-15", "2026-03-20"))
        Assert.True(ok)
        Assert.Equal(#3/15/2026#, dates.Date1.Date)
        Assert.Equal(#3/15/2026#, dates.Date2.Date)
    End Sub

    ' D7: the folder picker returns the folder chosen in the dialog in RepertoireLu.
    <Fact>
    Public Sub RetourneRepertoire_ReturnsPickedFolder()
        Dim res As New ClRAdStocks
        Dim dossier = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "dortador_rep_" & Guid.NewGuid().ToString("N"))).FullName
        Try
            Dim ok As Boolean
            Ui.Answer(Sub(f) ChoisirDossier(f, dossier), Sub() ok = res.RetourneRepertoire("Dossier des équipements", ""))
            Assert.True(ok)
            Assert.Equal(dossier, res.RepertoireLu)
        Finally
            Directory.Delete(dossier)
        End Try
    End Sub

    ' As the program sets them at login (FrmPrincipale): date and time formats and the window caption.
    Private Shared Function NouvellesDates() As CL_AdStocksDate
        Dim dates As New CL_AdStocksDate
        dates.AffichageDesDates = "dd/MM/yyyy"
        dates.AffichageDesHeures = "HH:mm:ss"
        dates.Caption = "Date"
        Return dates
    End Function

    Private Shared Function Picker(f As Form, i As Integer) As DateTimePicker
        Return CType(f.Controls.Find("DateTimePicker" & i, True)(0), DateTimePicker)
    End Function

    ' The tooltip InitBouton gives a button, read from the ToolTip that handles the button's MouseEnter.
    Private Shared Function BoutonInfoBulle(b As Control) As String
        Dim events = CType(GetType(Component).GetProperty("Events", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(b), EventHandlerList)
        For Each cle In GetType(Control).GetFields(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
            If cle.FieldType IsNot GetType(Object) Then Continue For
            Dim d = events(cle.GetValue(Nothing))
            If d Is Nothing Then Continue For
            For Each h In d.GetInvocationList()
                If TypeOf h.Target Is ToolTip Then Return CType(h.Target, ToolTip).GetToolTip(b)
            Next
        Next
        Return Nothing
    End Function

    ' Picks dossier in the folder dialog's tree (opening My Computer, then each folder on the way) and clicks OK.
    Private Shared Sub ChoisirDossier(f As Form, dossier As String)
        Dim arbre = f.Controls.OfType(Of TreeView)().First()
        Dim noeud = arbre.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) CStr(n.Tag).StartsWith("MyComputer"))
        noeud.Expand()
        noeud = noeud.Nodes(0)
        For Each partie In dossier.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            noeud.Expand()
            noeud = noeud.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = partie)
        Next
        arbre.SelectedNode = noeud
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
    End Sub

End Class

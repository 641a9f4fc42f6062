Imports System.Threading

''' <summary>Drives modal dialogs the way a user would: a timer finds the open dialog and answers it.</summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui

    ''' <summary>Mono's mark that a form has loaded and raised Shown (the last step of showing it).</summary>
    Private ReadOnly Montree As Reflection.FieldInfo = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    ''' <summary>
    ''' Runs action while a timer answers, in turn, each new modal form that shows (the newest first) with answer, then with
    ''' each of more (Nothing: none expected). A form is answered once it has loaded and raised Shown, so a DoEvents in its
    ''' Load doesn't answer it half-loaded, and from its own queue, so a form an answer opens gets the next answer. Forms
    ''' beyond the answers are left to an inner Answer; one still open after 20 s is closed, so a test cannot hang.
    ''' A failed answer closes its form; it, a form closed so or an answer unused fails the test.
    ''' </summary>
    Public Sub Answer(answer As Action(Of Form), action As Action, ParamArray more() As Action(Of Form))
        Dim reponses = {answer}.Concat(more).Where(Function(r) r IsNot Nothing).ToList()
        Dim ouvertes = Function() Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
        ' Forms already shown, then those answered, are left alone while they stay visible.
        Dim vus = ouvertes()
        Dim n = 0, erreurs = "", fin = Now.AddSeconds(20)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim visibles = ouvertes()
                               vus.RemoveAll(Function(x) Not visibles.Contains(x))
                               If Now > fin Then
                                   For Each x In visibles.Except(vus)
                                       erreurs &= "left open: " & x.Name & " | "
                                       x.Close()
                                   Next
                                   Return
                               End If
                               If n >= reponses.Count Then Return
                               Dim f = visibles.LastOrDefault(Function(x) Not vus.Contains(x))
                               If f Is Nothing OrElse Not CBool(Montree.GetValue(f)) Then Return
                               vus.Add(f)
                               Dim r = reponses(n)
                               n += 1
                               f.BeginInvoke(New MethodInvoker(Sub()
                                                                   Try
                                                                       r(f)
                                                                   Catch e As Exception
                                                                       erreurs &= f.Name & ": " & e.ToString() & " | "
                                                                       f.Close()
                                                                   End Try
                                                               End Sub))
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Assert.True(erreurs = "", erreurs)
        Assert.Equal(reponses.Count, n)
    End Sub

    ''' <summary>An answer to a message box or yes/no question: notes its text in texts (when given), then clicks button.</summary>
    Public Function Reply(button As String, Optional texts As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(f)
                   texts?.Add(f.Controls.Find("TxtMessage", True).Concat(f.Controls.Find("lblTexte", True)).First().Text)
                   Click(f, button)
               End Sub
    End Function

    ''' <summary>A user's click on a control, as the mouse gives it (a check box toggles; a grid raises Click on its current cell; labels have no PerformClick).</summary>
    Public Sub ClickOn(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>A user's double-click on a control.</summary>
    Public Sub DoubleClickOn(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks the button of the dialog named name.</summary>
    Public Sub Click(f As Form, name As String)
        CType(f.Controls.Find(name, True)(0), Button).PerformClick()
    End Sub

End Module

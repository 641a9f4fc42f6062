Imports System.Threading

''' <summary>Drives modal dialogs the way a user would: a timer finds the open dialog and answers it.</summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui

    ''' <summary>Runs action while a timer answers the first modal form that opens with answer(form), once it shows (answered earlier, Mono leaves the other forms disabled).</summary>
    Public Sub Answer(answer As Action(Of Form), action As Action)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.Visible Then
                                       t.Stop()
                                       answer(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Clicks the button of the dialog named name.</summary>
    Public Sub Click(f As Form, name As String)
        CType(f.Controls.Find(name, True)(0), Button).PerformClick()
    End Sub

End Module

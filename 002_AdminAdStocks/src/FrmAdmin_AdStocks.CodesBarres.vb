' Manages the form's barcode template and rights editing. MajChampsCB loads one mod_cb row into
' the form's controls. Clicking a rights label changes its fore colour, and ConstruitChampDroits
' later reads all those colours into a fixed-width digit string, so the label colours hold the
' rights until that string is built. The file also sets the form-level IdUtilEnCours from two text
' boxes and refreshes the print-model fields whenever the tree selection changes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Partial Friend Class FrmAdmin_AdStocks
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the barcode controls from the mod_cb row whose id is the focused list item's text, so
    ''' an item must have focus and the query must return a row. The columns go to the text boxes
    ''' out of order, so TxtCB4 gets column 9 and TxtCB6 gets column 8.
    ''' </summary>
    Private Sub MajChampsCB()
        Dim rs As DataSet
        OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(LstvCB.FocusedItem.Text), rs)
        TxtCB0.Text = rs.Tables(0).Rows(0).Item(0)
        TxtCB1.Text = rs.Tables(0).Rows(0).Item(1)
        If rs.Tables(0).Rows(0).Item(2) = 0 Then
            RdbCodif0.Checked = True
        Else
            RdbCodif1.Checked = True
        End If
        TxtCB2.Text = rs.Tables(0).Rows(0).Item(5)
        TxtCB3.Text = rs.Tables(0).Rows(0).Item(6)
        TxtCB4.Text = rs.Tables(0).Rows(0).Item(9)
        TxtCB5.Text = rs.Tables(0).Rows(0).Item(10)
        TxtCB6.Text = rs.Tables(0).Rows(0).Item(8)
        TxtCB7.Text = rs.Tables(0).Rows(0).Item(7)
        TxtCB8.Text = rs.Tables(0).Rows(0).Item(12)
        TxtCB9.Text = rs.Tables(0).Rows(0).Item(11)
        TxtCB10.Text = rs.Tables(0).Rows(0).Item(13)
        ' Column 3 values 0, 1 and 2 select the matching paper entry, and any other value selects
        ' entry 3, so a stored 7 shows the fourth entry.
        If rs.Tables(0).Rows(0).Item(3) = 0 Then
            CboPapier.SelectedIndex = 0
        Else
            If rs.Tables(0).Rows(0).Item(3) = 1 Then
                CboPapier.SelectedIndex = 1
            Else
                If rs.Tables(0).Rows(0).Item(3) = 2 Then
                    CboPapier.SelectedIndex = 2
                Else
                    CboPapier.SelectedIndex = 3
                End If
            End If
        End If
        If rs.Tables(0).Rows(0).Item(4) = 0 Then RdbOrient0.Checked = True Else RdbOrient1.Checked = True
        ' Columns 14 to 20 each drive one visibility check box. A positive value checks the box
        ' and shows the value as its position, for example 3 gives Checked and "3". A zero or
        ' negative value unchecks the box and empties the position.
        If rs.Tables(0).Rows(0).Item(14) > 0 Then
            ChkVoir0.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition0.Text = rs.Tables(0).Rows(0).Item(14)
        Else
            ChkVoir0.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition0.Text = ""
        End If
        If rs.Tables(0).Rows(0).Item(15) > 0 Then
            ChkVoir1.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition1.Text = rs.Tables(0).Rows(0).Item(15)
        Else
            ChkVoir1.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition1.Text = ""
        End If
        If rs.Tables(0).Rows(0).Item(16) > 0 Then
            ChkVoir2.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition2.Text = rs.Tables(0).Rows(0).Item(16)
        Else
            ChkVoir2.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition2.Text = ""
        End If
        If rs.Tables(0).Rows(0).Item(17) > 0 Then
            ChkVoir3.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition3.Text = rs.Tables(0).Rows(0).Item(17)
        Else
            ChkVoir3.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition3.Text = ""
        End If
        If rs.Tables(0).Rows(0).Item(18) > 0 Then
            ChkVoir4.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition4.Text = rs.Tables(0).Rows(0).Item(18)
        Else
            ChkVoir4.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition4.Text = ""
        End If
        If rs.Tables(0).Rows(0).Item(19) > 0 Then
            ChkVoir5.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition5.Text = rs.Tables(0).Rows(0).Item(19)
        Else
            ChkVoir5.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition5.Text = ""
        End If
        If rs.Tables(0).Rows(0).Item(20) > 0 Then
            ChkVoir6.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition6.Text = rs.Tables(0).Rows(0).Item(20)
        Else
            ChkVoir6.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition6.Text = ""
        End If
        rs.Dispose()
    End Sub

    ''' <summary>
    ''' Maps a label colour to a rights digit: red gives 0, green gives 1 and blue gives 2.
    ''' </summary>
    Private Function AffecteValDroits(ByVal objCouleur As System.Drawing.Color) As Char
        Select Case objCouleur
            Case System.Drawing.Color.Red
                AffecteValDroits = "0"
            Case System.Drawing.Color.Blue
                AffecteValDroits = "2"
            Case System.Drawing.Color.Green
                AffecteValDroits = "1"
        End Select
    End Function

    ''' <summary>
    ''' Builds a 60-character rights string in six blocks of ten. Each of the five label groups
    ''' fills the start of its block and the rest of the block is padded with zeros. The sixth block
    ''' is all zeros. For example, the M2 labels take characters 11 to 15 and characters 16 to 20
    ''' are "00000".
    ''' </summary>
    Private Function ConstruitChampDroits() As String
        Dim sValue As String
        sValue = AffecteValDroits(LblDroitsM1_0.ForeColor) & AffecteValDroits(LblDroitsM1_1.ForeColor) & AffecteValDroits(LblDroitsM1_2.ForeColor) & AffecteValDroits(LblDroitsM1_3.ForeColor)
        sValue = sValue & "000000"
        sValue = sValue & AffecteValDroits(LblDroitsM2_0.ForeColor) & AffecteValDroits(LblDroitsM2_1.ForeColor) & AffecteValDroits(LblDroitsM2_2.ForeColor) & AffecteValDroits(LblDroitsM2_3.ForeColor) & AffecteValDroits(LblDroitsM2_4.ForeColor)
        sValue = sValue & "00000"
        sValue = sValue & AffecteValDroits(LblDroitsM3_0.ForeColor) & AffecteValDroits(LblDroitsM3_1.ForeColor) & AffecteValDroits(LblDroitsM3_2.ForeColor)
        sValue = sValue & "0000000"
        sValue = sValue & AffecteValDroits(LblDroitsM4_0.ForeColor) & AffecteValDroits(LblDroitsM4_1.ForeColor)
        sValue = sValue & "00000000"
        sValue = sValue & AffecteValDroits(LblDroitsM5_0.ForeColor) & AffecteValDroits(LblDroitsM5_1.ForeColor) & AffecteValDroits(LblDroitsM5_2.ForeColor)
        sValue = sValue & "0000000"
        sValue = sValue & "0000000000"
        ConstruitChampDroits = sValue
    End Function

    Private Sub LblDroits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblDroitsM1_3.Click, LblDroitsM1_2.Click, LblDroitsM1_1.Click, LblDroitsM1_0.Click, LblDroitsM2_4.Click, LblDroitsM2_3.Click, LblDroitsM2_2.Click, LblDroitsM2_1.Click, LblDroitsM2_0.Click, LblDroitsM3_2.Click, LblDroitsM3_1.Click, LblDroitsM3_0.Click, LblDroitsM4_1.Click, LblDroitsM4_0.Click, LblDroitsM5_2.Click, LblDroitsM5_1.Click, LblDroitsM5_0.Click

        ' Colours change only when CreerModifier is not -1. Because sender is late bound, the
        ' ForeColor access relies on Option Strict Off.
        If CreerModifier <> -1 Then
            sender.forecolor = Scroll_Couleur(CType(sender.forecolor, System.Drawing.Color))
        End If
    End Sub

    Private Sub CreationId_Util()
        ' Joins TxtUtil2 and TxtUtil0 and keeps at most the first 20 characters. For example, "AB"
        ' and "CDE" give "ABCDE".
        IdUtilEnCours = Mid(TxtUtil2.Text & TxtUtil0.Text, 1, 20)
    End Sub

    ''' <summary>
    ''' Reloads the print-model fields each time a different tree node is selected.
    ''' </summary>
    Private Sub TrvModImp_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TrvModImp.AfterSelect
        MajChampsModImp()
    End Sub
End Class

' Form that records the issue of a quantity of one part, optionally tied to a BS number and always
' to a requester. Load fills the BS and requester combos and sets defaults; the filter button and
' the BS combo fill the element field, and the BS lookup can also overwrite the object and
' requester. The strBS and strInterv fields carry these choices to the validate button. It checks
' the inputs, calls SortiePieceSurBS and stores the outcome in the shared RetourValide flag before
' closing.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Friend Class FrmSortieUnePiece
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Requester id sent on validation; while it is empty, validation is refused.
	''' </summary>
	Dim strInterv As String
	''' <summary>
	''' Chosen BS number; empty means the issue is not tied to a BS.
	''' </summary>
	Dim strBS As String
	

    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
        SelGrEquip = 0

        vgInutilisableOK = False
        ' The search dialog reports back through the shared RetourValide and vgIdElem globals.
        vgFrmRechElem.ShowDialog()
        If RetourValide Then
            TxtPieces4.Text = vgIdElem
            ' Choosing an element directly resets the BS combo and clears strBS, so a BS picked
            ' earlier no longer applies.
            C1Cbo_BS.Text = LireChaine(56)
            strBS = ""
        End If
    End Sub
	
	Private Sub FrmSortieUnePiece_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		
		LblPieces0.Text = strTabVocab(15)
		LblPieces1.Text = LireChaine(29)
		LblPieces2.Text = LireChaine(204)
		LblPieces3.Text = LireChaine(248)
        LblPieces4.Text = LireChaine(314)
		LblPieces5.Text = strTabVocab(0)
		LblPieces6.Text = strTabVocab(11)
		LblPieces7.Text = LireChaine(313)
		
        ' Lists bs rows whose etat is not 2, keyed by num_bs.
        RemplirC1Combo(C1Cbo_BS, strTabVocab(11), "BS", 3, strTabVocab(11) & ";" & strTabVocab(0) & ";" & LireChaine(314), "num_bs,id_elem,objet", "where etat <> 2", "num_bs", False, False, True, True)
        strBS = ""
		C1Cbo_BS.Text = LireChaine(56)

        ' Lists only intervenants with present = 1, keyed by id_int.
        RemplirC1Combo(C1Cbo_Dem, LireChaine(313), "intervenants", 3, LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(142), "id_int,nom_int,prenom_int", "where present = 1", "id_int", True, False, False, False)

        ' With vgUtilInterv set, the requester defaults to the current user's id, so validation
        ' can pass without a choice; otherwise the user must pick one.
        If vgUtilInterv Then
            C1Cbo_Dem.Text = vgId_Intervenant
            strInterv = vgId_Intervenant
        Else
            C1Cbo_Dem.Text = LireChaine(109)
            strInterv = ""
        End If

        TxtPieces0.Text = "1"

        TxtPieces1.Text = AfficheDate(0, Today)
        TxtPieces2.Text = LireChaine(832)
        TxtPieces4.Text = vgIdElem

    End Sub
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click

        Dim vlNumPart As Short
        TxtPieces4.Text = Trim(TxtPieces4.Text)
        ' VB Or does not short-circuit, so every test here is evaluated even after one fails.
        If Not TesterNumerique_TxtBox(TxtPieces0) Or Not IsDate(TxtPieces1.Text) _
         Or TxtPieces4.Text = "" Or strInterv = "" Then
            Beep()
            Obj_Res_AdStocks.Message(11, "")
            Exit Sub
        Else
            ' Quantity must lie in (0, TxtPieces3] and the date must not be in the future; with
            ' TxtPieces3 = 5, quantities 0 and 6 are rejected and 5 is accepted.
            If CDec(TxtPieces0.Text) <= 0 _
             Or CDec(TxtPieces0.Text) > CDec(TxtPieces3.Text) _
             Or CDate(TxtPieces1.Text) > Today Then
                Beep()
                Obj_Res_AdStocks.Message(11, "")
                Exit Sub
            End If
        End If
		
		' An empty strBS means no work request. Otherwise the issue is tied to strBS through vlNumPart
		' = 1 and vgNumBS.
		If strBS <> "" Then
			vlNumPart = 1
			vgNumBS = strBS
		Else
			vlNumPart = 0
		End If
		
		' RetourValide is True only when SortiePieceSurBS reports success; the form closes in both
		' cases.
		If SortiePieceSurBS(LblIDPiece0.Text, CDec(TxtPieces0.Text), 0, vgIdMagasin, vgIdAdresse, TxtPieces2.Text, CDate(TxtPieces1.Text), TxtPieces4.Text, strInterv, vlNumPart) Then
			RetourValide = True
		Else
			RetourValide = False
		End If
		
		Me.Close()
		
	End Sub

    Private Sub C1Cbo_BS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_BS.LostFocus

        Dim RsAux As DataSet
        Dim FrmRS As FrmRechBS
        ' Entry 1 opens FrmRechBS, entry 0 clears the BS, and any other entry is used as the BS
        ' number.
        If C1Cbo_BS.SelectedIndex = 1 Then
            FrmRS = New FrmRechBS
            FrmRS.ShowDialog()
            If RetourValide Then
                C1Cbo_BS.Text = vgNumBSChoisi
                strBS = vgNumBSChoisi
            Else
                C1Cbo_BS.Text = LireChaine(56)
                strBS = ""
            End If
        Else
            If C1Cbo_BS.SelectedIndex = 0 Then
                strBS = ""
            Else
                strBS = C1Cbo_BS.Text
            End If
        End If

        ' Exactly one matching row fills the element, object and requester; a null requester
        ' leaves the current one in place. Any other row count empties the element, which blocks
        ' validation.
        If strBS <> "" Then
            OuvrirDataSet("select id_elem,objet,demandeur from bs where num_bs=" & FcStr(strBS), RsAux)

            If RsAux.Tables(0).Rows.Count = 1 Then
                TxtPieces4.Text = RsAux.Tables(0).Rows(0).Item(0)
                If Not IsDBNull(RsAux.Tables(0).Rows(0).Item(1)) Then
                    TxtPieces2.Text = RsAux.Tables(0).Rows(0).Item(1)
                Else
                    TxtPieces2.Text = ""
                End If
                If Not IsDBNull(RsAux.Tables(0).Rows(0).Item(2)) Then
                    C1Cbo_Dem.Text = RsAux.Tables(0).Rows(0).Item(2)
                    strInterv = RsAux.Tables(0).Rows(0).Item(2)
                End If
            Else
                TxtPieces4.Text = ""
            End If
            RsAux.Dispose()
        End If
    End Sub

    Private Sub C1Cbo_BS_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_BS.Close
        ' Closing the BS list moves focus to the quantity, and closing the requester list moves it
        ' to validate.
        TxtPieces0.Select()
    End Sub

    Private Sub TxtPieces_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces1.TextChanged
        ChangeChampDate(TxtPieces1)
    End Sub

    Private Sub TxtPieces_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces1.DoubleClick
        DoubleClicChampDate(TxtPieces1)
        TxtPieces2.Focus()
    End Sub

    Private Sub TxtPieces_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces1.Leave
        QuitteChampDate(TxtPieces1)
    End Sub

    Private Sub C1Cbo_Dem_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.Close
        CmdVA0.Select()
    End Sub

    Private Sub C1Cbo_Dem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.LostFocus
        ' Index -1 leaves strInterv unchanged; entry 0 clears it.
        If C1Cbo_Dem.SelectedIndex <> -1 Then
            If C1Cbo_Dem.SelectedIndex > 0 Then
                strInterv = C1Cbo_Dem.Text
            Else
                strInterv = ""
            End If
        End If
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        ' Cancel leaves RetourValide False, so nothing is recorded.
        RetourValide = False
        Me.Close()
    End Sub

End Class

' Shows one bs record, chosen by the globals vgBS_Info and vgIdElem_Info, in a read-only form. The
' Load handler sets the toolbar, labels and grid captions, then calls AfficheBS. AfficheBS runs
' three queries in turn: the header fields from bs, the lines from lignes_bs joined to pieces, and
' the matching rows of mvts_pieces. Both globals must be set before the form is opened, since
' every query filters on them.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Friend Class FrmInfoBS
	Inherits System.Windows.Forms.Form
	
	Private Sub FrmInfoBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        With Obj_Res_AdStocks
            ' Sets up the toolbar whose button is handled by TlbBS_ButtonClick.
            .InitToolStrip(TlbBS, 2, {0}, {27}, {22})
        End With
		
		
		Me.Text = strTabVocab(11)
		LblModop0.Text = strTabVocab(11)
		LblModop1.Text = strTabVocab(0)
		LblModop2.Text = LireChaine(79)
		LblModop3.Text = LireChaine(314)
		LblModop4.Text = LireChaine(313)
		LblModop5.Text = LireChaine(31)
		LblModop6.Text = LireChaine(183)
		LblModop7.Text = LireChaine(433)
		LblModop8.Text = LireChaine(176)
		LblModop9.Text = LireChaine(253)
		LblModop10.Text = LireChaine(427)
		LblModop11.Text = strTabVocab(10)
		lblCCBS.Text = strTabVocab(17)
		
		'Du vocabulaire dans les grilles
        With C1FGLignes
            .Cols(0).Caption = LireChaine(205) ' Numéro de 
            .Cols(1).Caption = strTabVocab(15) ' Nom
            .Cols(2).Caption = LireChaine(29) ' Quantité
            .Cols(3).Caption = LireChaine(760) ' Objet
            .Cols(4).Caption = LireChaine(177) ' Côté
            .Cols(5).Caption = LireChaine(314)  'Commentaire ligne bs
        End With
        Init_C1FG(C1FGLignes, 2)
        With C1FGHisto
            .Cols(0).Caption = LireChaine(248) 'Date
            .Cols(1).Caption = LireChaine(219) 'Code pièce
            .Cols(2).Caption = LireChaine(204) 'Description
            .Cols(3).Caption = LireChaine(393) 'Qté
            .Cols(4).Caption = LireChaine(309)  'mag
            .Cols(5).Caption = LireChaine(91) 'Adresse
            .Cols(6).Caption = LireChaine(314)  'Commentaire
        End With
        Init_C1FG(C1FGHisto, 2)
        AfficheBS()
    End Sub
	
	Private Sub AfficheBS()
		Dim rsBS As DataSet
		' Only the first row returned is displayed; the two keys go into the SQL text through
		' FcStr.
		OuvrirDataSet("select * from bs where num_bs=" & FcStr(vgBS_Info) & " and id_elem=" & FcStr(vgIdElem_Info), rsBS)
		
		' The key boxes show the globals themselves, not values read back from the row.
		TxtModop0.Text = vgBS_Info
		TxtModop1.Text = vgIdElem_Info
		TxtModop2.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(2))
		TxtModop3.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(3))
		TxtModop4.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(10))
		TxtModop5.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(4))
		' Item(8) is the only header field shown as a number and items 5 to 7 the only dates; the
		' rest go through AfficheStr.
		TxtModop6.Text = AfficheNum(4, rsBS.Tables(0).Rows(0).Item(8))
		TxtModop7.Text = AfficheDate(0, rsBS.Tables(0).Rows(0).Item(5))
		TxtModop8.Text = AfficheDate(0, rsBS.Tables(0).Rows(0).Item(6))
		TxtModop9.Text = AfficheDate(0, rsBS.Tables(0).Rows(0).Item(7))
		TxtModop11.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(12))
		txtCCBS.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(15))
		' A value in Item(9) other than 0, 1 or 2 matches no case, so TxtModop10 keeps whatever
		' text it already had.
		Select Case rsBS.Tables(0).Rows(0).Item(9)
			Case 0 : TxtModop10.Text = LireChaine(171)
			Case 1 : TxtModop10.Text = LireChaine(159)
			Case 2 : TxtModop10.Text = LireChaine(173)
		End Select
		' rsBS is disposed before each new query reuses the same variable.
		rsBS.Dispose()
		
		'Affichage des lignes
		OuvrirDataSet("select nl_bs,lignes_bs.id_piece,des_piece,qte_bs,qs_bs,objet from lignes_bs,pieces where lignes_bs.id_piece=pieces.id_piece and num_bs =" & FcStr(vgBS_Info) & " and id_elem =" & FcStr(vgIdElem_Info), rsBS)
        ' Copies the six query columns in order into the six captioned grid columns, with one type
        ' letter per column.
        RemplirC1FG_DS(C1FGLignes, rsBS, 1, 0, 6, (New Short() {0, 1, 2, 3, 4, 5}), (New Char() {"T"c, "T"c, "T"c, "S"c, "S"c, "T"c}), True)

        rsBS.Dispose()
		
		'Affichage de l'historique
		OuvrirDataSet("select date_ev,id_piece,qte,vstock_res,idmag,idadr,objet from mvts_pieces where numbs =" & FcStr(vgBS_Info) & " and element =" & FcStr(vgIdElem_Info) & " order by date_ev desc", rsBS)
        ' The history arrives newest first from "order by date_ev desc", and its date_ev column is
        ' the only one given the "D" type letter.
        RemplirC1FG_DS(C1FGHisto, rsBS, 1, 0, 7, (New Short() {0, 1, 2, 3, 4, 5, 6}), (New Char() {"D"c, "T"c, "S"c, "S"c, "T"c, "T"c, "T"c}), True)

        rsBS.Dispose()
	End Sub
	
	''' <summary>
	''' The handler ignores which item was clicked and simply closes the form.
	''' </summary>
	Private Sub TlbBS_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbBS_Button1.Click
		Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        Me.Close()
	End Sub
End Class

' Shows a settings window that lists the editable reference tables in a list view, each with a
' text label and an icon. Double-clicking an entry opens the matching editor as a modal dialog.
' The choice of table is passed only through the shared NumDElem value, which is set just before
' the dialog is created. SelectGroupe is also reset to False for the three tree-style editors. The
' single toolbar button closes the window.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports C1.Win.C1FlexGrid
Imports DortaDor
Imports Melnotra_ObjImpression64
Imports Melnotra_ObjGraphique64
Friend Class FrmParametres
	Inherits System.Windows.Forms.Form
	
	Private Sub FrmParametres_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.Text = LireChaine(674) ' Parametres
		
		Call Obj_Res_AdStocks.InitToolStrip(Me.TlbParam, 1, New Short() {0}, New Short() {27}, New Short() {22})
		' The icon index given to each Insert below is a position in ImlLstv, so reordering or
		' inserting these Add calls changes which icon each entry shows.
		ImlLstv.Images.Add("Pieces",Obj_res_AdStocks.LireResIcone(10))
		ImlLstv.Images.Add("tiers",Obj_res_AdStocks.LireResIcone(34))
		ImlLstv.Images.Add("Equip",Obj_res_AdStocks.LireResIcone(17))
		ImlLstv.Images.Add("Interv",Obj_res_AdStocks.LireResIcone(16))
		ImlLstv.Images.Add("Maga",Obj_res_AdStocks.LireResIcone(32))
		ImlLstv.Images.Add("Cdes",Obj_res_AdStocks.LireResIcone(35))
		ImlLstv.Images.Add("BS",Obj_res_AdStocks.LireResIcone(54))
		ImlLstv.Images.Add("Budgets",Obj_res_AdStocks.LireResIcone(36))
		' The key, such as "P1", is what the double-click handler matches on, so display order can
		' differ from key order; "P3" sits before "P2" here. The label comes from strTabvocab or
		' LireChaine, and the last argument is the icon position.
		LstvParam.Items.Insert(0, "P1", strTabvocab(5), 2) 'Imputations
		LstvParam.Items.Insert(1, "P3", strTabvocab(4), 2) 'Lieux usage
		LstvParam.Items.Insert(2, "P2", strTabvocab(17), 6) 'Ateliers
		LstvParam.Items.Insert(3, "P4", LireChaine(339), 1) 'types matériel
		LstvParam.Items.Insert(4, "P27",LireChaine(788), 1)'Gammes Produit
		LstvParam.Items.Insert(5, "P5", LireChaine(678), 0) 'Familles fournisseurs
		LstvParam.Items.Insert(6, "P6", strTabvocab(8), 0) 'Groupes fournisseurs
		LstvParam.Items.Insert(7, "P8", LireChaine(679), 0) 'Familles modeles
		LstvParam.Items.Insert(8, "P9", LireChaine(680), 0) 'Groupes modeles
		LstvParam.Items.Insert(9, "P19", LireChaine(688), 7) 'Groupes budgétaires
		LstvParam.Items.Insert(10, "P20", strTabvocab(1), 4)' Comptes
		LstvParam.Items.Insert(11, "P22", strtabvocab(7), 5)'Centres de coût
		LstvParam.Items.Insert(12, "P23", LireChaine(684), 5)'Familles Arrets
		LstvParam.Items.Insert(13, "P24", LireChaine(685), 5) 'Motifs Arrets
		
	End Sub
	
	Private Sub LstvParam_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstvParam.DoubleClick
		
		' Selection is by item key, not position. Any key without a Case, such as a future "P7",
		' opens nothing.
		Select Case LstvParam.FocusedItem.Name
			' P1, P6 and P19 open FrmDArboElem after clearing SelectGroupe; all other keys open
			' FrmDElem, and only NumDElem differs between them.
			Case "P1"
				NumDElem = 1
				SelectGroupe = False
				Dim F As New FrmDArboElem
				' ShowDialog blocks until the editor is closed, so the form is disposed only after
				' the user finishes with it.
				F.ShowDialog()
				F.Close()
				F.Dispose()
			Case "P2"
				NumDElem = 2
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
			Case "P3"
				NumDElem = 3
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
			Case "P4"
				NumDElem = 4
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
			Case "P5"
				NumDElem = 5
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
			Case "P6"
				NumDElem = 6
				SelectGroupe = False
				Dim F As New FrmDArboElem
				F.ShowDialog()
				F.Close()
				F.Dispose()
			Case "P8"
				NumDElem = 8
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
			Case "P9"
				NumDElem = 9
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
			Case "P19" 'Groupes budgétaires
				NumDElem = 19
				SelectGroupe = False
				Dim F As New FrmDArboElem
				F.ShowDialog()
				F.Close()
				F.Dispose()
			Case "P20" 'Comptes
				NumDElem = 20
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
				
			Case "P22" 'Centres de coût
				NumDElem = 22
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
				
			Case "P23" 'Familles arrets
				NumDElem = 23
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
				
			Case "P24"'Motifs arrets
				NumDElem = 24
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
			Case "P27"'Gammes produit
				NumDElem = 27
				Dim F As New FrmDElem
				F.ShowDialog()
				F.Dispose()
		End Select
		
	End Sub
	
	''' <summary>
	''' Closes the window whichever toolbar button raised the event.
	''' </summary>
	Private Sub TlbParam_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbParam_Button1.Click
		Dim Button As System.Windows.Forms.ToolStripButton = eventSender
		Me.Close()
	End Sub
End Class

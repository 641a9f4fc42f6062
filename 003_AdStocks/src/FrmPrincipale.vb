Option Explicit On
Imports Melnotra_ObjImpression64.classe_ObjImpression
Imports System.IO
Imports System.Globalization

Partial Friend Class FrmPrincipale
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Folder that was current when the INI file listed several databases. CmdPrinci5_Click returns
	''' to it before a new login, because a successful login in that mode changes the current
	''' directory to the chosen database's folder.
	''' </summary>
	Private RepertoireInitial As String
	''' <summary>
	''' Index of the menu panel ChgmtFrame shows. The CmdPrinci0 to CmdPrinci4 buttons set it to 0
	''' to 4, the login sets it to 0, and logging out sets it to -1.
	''' </summary>
	Private NumFrameEnCours As Short
	
	''' <summary>
	''' Only takes effect in the multi-database mode (type -2 or -4), where the combo is filled from
	''' the INI [BASES] section. The chosen entry becomes the database name that CmdVA0_Click uses
	''' to build the connection.
	''' </summary>
	Private Sub CboBases_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboBases.SelectedIndexChanged
		vgNomBdD = CboBases.Text
	End Sub

    ''' <summary>
    ''' Hides all five menu panels, then shows only the one that matches NumFrameEnCours. Any value
    ''' outside 0 to 3 falls into Case Else and shows FraMenu4.
    ''' </summary>
    Private Sub ChgmtFrame()
        FraMenu0.Visible = False
        FraMenu1.Visible = False
        FraMenu2.Visible = False
        FraMenu3.Visible = False
        FraMenu4.Visible = False
        Select Case NumFrameEnCours
            Case 0
                FraMenu0.Visible = True
            Case 1
                FraMenu1.Visible = True
            Case 2
                FraMenu2.Visible = True
            Case 3
                FraMenu3.Visible = True
            Case Else
                FraMenu4.Visible = True
        End Select
    End Sub
	
	''' <summary>
	''' FraBoutons only becomes visible after a successful login. So the unread-message check runs
	''' each time the form is reactivated, and never before anyone is connected.
	''' </summary>
	Private Sub FrmPrincipale_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		If FraBoutons.Visible = True Then
			TestMessages()
		End If
	End Sub

    ''' <summary>
    ''' Counts the messages addressed to the logged-in user that are still in state 0. When the
    ''' count is above zero, it shows the banner with that count between two resource strings.
    ''' </summary>
    Private Sub TestMessages()
        Dim DataS As DataSet = Nothing
        Try
            ' The recipient is matched on the text "Nom Prénom" built from the session globals, so
            ' the name must be stored in exactly that form. Any database error is swallowed by the
            ' empty Catch and leaves the banner hidden.
            OuvrirDataSet("select count(date_emis) from messages where etat_mess=0 and desti=" & FcStr(vgNomUtil & " " & vgPrenomUtil), DataS)
            If DataS.Tables(0).Rows(0).Item(0) > 0 Then
                Lblmessage.Text = CStr(LireChaine(819)) & DataS.Tables(0).Rows(0).Item(0) & " " & LireChaine(820)
                FraMessage.Visible = True
            End If
        Catch
        End Try
        DataS.Dispose()
    End Sub

    ''' <summary>
    ''' Prepares the login screen. It sets the resource language, fills button images and labels,
    ''' and reads AdStocks.ini to get the database type and connection details. Those details are
    ''' stored in globals that CmdVA0_Click uses when the user validates.
    ''' </summary>
    Private Sub FrmPrincipale_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ObjSys, ObjFich As Object
        Dim ChaineLue As String

        Obj_Res_AdStocks.Langage = 0
        ' A command-line argument of exactly "1" switches the resource strings to language 1. Any
        ' other argument, or none, keeps language 0.
        If Command.ToString() = "1" Then
            Obj_Res_AdStocks.Langage = 1
        End If
        ImgCle.Image = Obj_Res_AdStocks.LireResIcone(1).ToBitmap
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        LblMdP0.Text = LireChaine(8)
        LblMdP1.Text = LireChaine(9)

        ' From here on, any failure while reading the INI file, such as a missing file or a
        ' non-numeric type, jumps to PbParamBases. That shows message 5 and ends the application.
        On Error GoTo PbParamBases
        ObjSys = CreateObject("Scripting.FileSystemObject")
        ' Opens the file for reading (mode 1) as ASCII (format 0), relative to the current
        ' directory. The loop only reacts to a line that starts with "[INFO]" and skips every
        ' other line.
        ObjFich = ObjSys.OpenTextFile("AdStocks.ini", 1, 0)
        Do While Not ObjFich.AtEndOfStream
            ChaineLue = ObjFich.ReadLine()
            If Mid(ChaineLue, 1, 6) = "[INFO]" Then
                ChaineLue = ObjFich.ReadLine()
                ' The line right after [INFO] holds the database type from its tenth character
                ' onward. CShort turns that text into the type code that every later branch tests.
                TypeBaseDeDonnees = CShort(Mid(ChaineLue, 10))
                ' Types -2 and -4 mean several databases are offered. Their names are every line
                ' after the [BASES] header, up to the end of the file.
                If (TypeBaseDeDonnees = -2) Or (TypeBaseDeDonnees = -4) Then
                    ' lecture du fichier INI : les bases
                    ChaineLue = ObjFich.ReadLine
                    ' Skips forward until a line whose trimmed text is "[BASES]". Every line read
                    ' after that header is added to the combo, blank lines included.
                    Do While Not Trim(ChaineLue) = "[BASES]"
                        ChaineLue = ObjFich.ReadLine()
                    Loop
                    Do While Not ObjFich.AtEndOfStream
                        ChaineLue = ObjFich.ReadLine()
                        CboBases.Items.Add(Trim(ChaineLue))
                    Loop
                    ' Selecting index 0 raises SelectedIndexChanged, which sets vgNomBdD to the
                    ' first listed base before the user picks anything.
                    CboBases.SelectedIndex = 0
                    CboBases.Visible = True
                    ' mémorisation du répertoire courant pour se repositionner en cas de changement de base
                    RepertoireInitial = Directory.GetCurrentDirectory
                Else
                    ' Single-database mode: the next line must start with "NOMBDD =". If it does
                    ' not, nothing more is read for this section and the connection globals stay
                    ' unset.
                    ChaineLue = ObjFich.ReadLine
                    If Mid(ChaineLue, 1, 8) = "NOMBDD =" Then
                        ' File-based types (0, -1, 4) need only the database file name after the
                        ' 8-character key. MdPStr1 is set here because CmdVA0_Click reuses it for
                        ' type -1.
                        If TypeBaseDeDonnees = 0 Or TypeBaseDeDonnees = -1 Or TypeBaseDeDonnees = 4 Then
                            vgNomBdD = Trim(Mid(ChaineLue, 9))
                            MdPStr1 = "<PWD_PART1>"
                        Else
                            ' Server types read three more lines in a fixed order: server from
                            ' character 13, user from character 8, password from character 8. Each
                            ' value is trimmed, so the INI file must keep that line order.
                            vgNomBdD = Trim(Mid(ChaineLue, 9))
                            ChaineLue = ObjFich.ReadLine
                            vgNomServeur = Trim(Mid(ChaineLue, 13))
                            ChaineLue = ObjFich.ReadLine
                            vgUserBdD = Trim(Mid(ChaineLue, 8))
                            ChaineLue = ObjFich.ReadLine
                            vgPasswBdD = Trim(Mid(ChaineLue, 8))
                        End If
                        ChaineLue = ObjFich.ReadLine()
                    End If
                End If
            End If
        Loop
        ObjFich.Close()

        ' Pre-fills the login fields. CmdVA0_Click uppercases the user name before the lookup, so
        ' the case typed in TxtMdP0 does not matter.
        TxtMdP0.Text = "ADS"
        TxtMdP1.Text = "ads"


        Text = Text & " - v" & My.Application.Info.Version.ToString
        Exit Sub

' Reached only through On Error GoTo during INI reading. The app cannot continue without
' connection parameters, so it shows the message and stops the process.
PbParamBases:
        Obj_Res_AdStocks.Message(5, "")
        End
    End Sub

    ''' <summary>
    ''' Closing the main form closes the shared connection, ignoring any error if it was never
    ''' opened, and then ends the whole application.
    ''' </summary>
    Private Sub FrmPrincipale_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            vgConnexion.Close()
        Catch
        End Try
        Me.Cursor = Cursors.Default
        End
    End Sub

    Public Sub MnuBSF1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBSF1.Click
        Dim Frm As New FrmInformationEquip
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the image location stored for the current element (vgIdElem_Info) and shows it in an
    ''' FrmImageEquip browser window owned by this form. Message 310 appears when there is no row or
    ''' the column is null.
    ''' </summary>
    Public Sub MnuBSF2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBSF2.Click
        Dim DataS As DataSet

        On Error Resume Next
        ' On Error Resume Next means a failed query or an invalid Uri silently moves on to the
        ' next statement instead of raising an error.
        OuvrirDataSet("select f_image from elements where id_elem=" & FcStr(vgIdElem_Info), DataS)
        If DataS.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(DataS.Tables(0).Rows(0).Item(0)) Then
            Dim FrmVisuPha As New FrmImageEquip
            FrmVisuPha.Text = vgIdElem_Info
            ' The stored f_image text must be a well-formed absolute path or URL, because it is
            ' turned into a Uri before navigation.
            FrmVisuPha.ObjWeb.Navigate(New Uri(CType(DataS.Tables(0).Rows(0)(0), String)))
            FrmVisuPha.Show(Me)
        Else
            Obj_Res_AdStocks.Message(310, "")
        End If
        DataS.Dispose()
    End Sub

    Public Sub MnuBSF3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBSF3.Click
        Dim Frm As New FrmInfoBS
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    'info tiers
    Private Sub MnuCdeItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCdeItem1.Click
        Dim FrmInfoTiers As New frmInformationTiers
        FrmInfoTiers.ShowDialog()
        FrmInfoTiers.Dispose()
    End Sub

    Public Sub MnuelementsF1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuElementsF1.Click
        Dim Frm As New FrmInformationEquip
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same image lookup as MnuBSF2_Click for the element context, but it reads row 0 without first
    ''' checking the row count. With no row, the error is absorbed by Resume Next.
    ''' </summary>
    Public Sub MnuelementsF2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuElementsF2.Click
        Dim DataS As DataSet

        On Error Resume Next
        OuvrirDataSet("select f_image from elements where id_elem=" & FcStr(vgIdElem_Info), DataS)
        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(0)) Then
            Dim FrmVisuPha As New FrmImageEquip
            FrmVisuPha.Text = vgIdElem_Info
            FrmVisuPha.ObjWeb.Navigate(New Uri(CType(DataS.Tables(0).Rows(0)(0), String)))
            FrmVisuPha.Show(Me)
        Else
            Obj_Res_AdStocks.Message(310, "")
        End If
        DataS.Dispose()
    End Sub

    ''' <summary>
    ''' One handler serves the copy item of five context menus. It acts on whichever grid
    ''' vgC1FGPrGrid refers to at the moment of the click.
    ''' </summary>
    Public Sub MnuPGF1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuPGF1.Click, MnuPiecesF3.Click, MnuElementsF3.Click, MnuBSF4.Click, MnuCdeItem2.Click
        On Error Resume Next
        vgC1FGPrGrid.Copy()
    End Sub

    ''' <summary>
    ''' Shared print item for the same five menus. It prints the grid in vgC1FGPrGrid with the title
    ''' in vgTitrePrGrid, showing the preview dialog first.
    ''' </summary>
    Public Sub MnuPGF2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuPGF2.Click, MnuPiecesF4.Click, MnuElementsF4.Click, MnuBSF5.Click, MnuCdeItem3.Click
        On Error Resume Next
        vgC1FGPrGrid.PrintGrid(vgTitrePrGrid, C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog)
    End Sub

    Public Sub MnuPiecesF1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuPiecesF1.Click
        Dim Frm As New FrmInformationPiece
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    ''' <summary>
    ''' Piece version of the image lookup: it reads f_image from pieces for vgIdPiece_Info and shows
    ''' message 310 when the value is null.
    ''' </summary>
    Public Sub MnuPiecesF2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuPiecesF2.Click
        Dim DataS As DataSet

        On Error Resume Next
        OuvrirDataSet("select f_image from pieces where id_piece=" & FcStr(vgIdPiece_Info), DataS)
        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(0)) Then
            Dim FrmVisuPha As New FrmImageEquip
            FrmVisuPha.Text = vgIdPiece_Info
            FrmVisuPha.ObjWeb.Navigate(New Uri(CType(DataS.Tables(0).Rows(0)(0), String)))
            FrmVisuPha.Show(Me)
        Else
            Obj_Res_AdStocks.Message(310, "")
        End If
        DataS.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the line-edit dialog in choice mode 7, pre-filled for a request on the current piece.
    ''' On validation it inserts one row into dempieces.
    ''' </summary>
    Public Sub MnuPiecesF5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuPiecesF5.Click
        vgTypeChoixG = 7
        Dim FrmIns As New FrmEditionLigne
        ' PreChargement is called before the text boxes are filled, so the defaults written next
        ' (piece id, "1", "", "0", "") are not overwritten by it.
        FrmIns.PreChargement()
        FrmIns.TxtTaches51.Text = vgIdPiece_Info
        FrmIns.TxtTaches52.Text = "1"
        FrmIns.TxtTaches53.Text = ""
        FrmIns.TxtTaches54.Text = "0"
        FrmIns.TxtTaches55.Text = ""
        FrmIns.ShowDialog()
        ' RetourValide is a global flag that the dialog sets. Only a validated dialog writes a
        ' row, and a cancelled one inserts nothing.
        If RetourValide = True Then
            ' The row holds the piece id, the current date and time, three values typed in the
            ' dialog, the requester as "Nom Prénom", and a fourth dialog value. Two nulls and two
            ' zeros fill the remaining columns.
            ExecuteSQL("insert into dempieces values (" & FcStr(vgIdPiece_Info) & "," & FcDate(2, Now) & "," & FcNum(FrmIns.TxtTaches52.Text) & "," & FcStr(FrmIns.TxtTaches53.Text) & "," & FcNum(FrmIns.TxtTaches54.Text) & "," & FcStr(vgNomUtil & " " & vgPrenomUtil) & "," & FcStr(FrmIns.TxtTaches55.Text) & ",null,null,0,0)")
        End If
        FrmIns.Close()

    End Sub
	
	''' <summary>
	''' Keeps a single pieces window. It reuses the form held in vgFrmPieces while it is not
	''' disposed, and creates a new one when the reference is Nothing or the old form was closed.
	''' </summary>
	Private Sub CmdPiec0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiec0.Click
        If Not IsNothing(vgFrmPieces) Then
            If Not vgFrmPieces.IsDisposed Then
                vgFrmPieces.Show()
            Else
                vgFrmPieces = New FrmPieces
                vgFrmPieces.Show()
            End If
        Else
            vgFrmPieces = New FrmPieces
            vgFrmPieces.Show()
        End If
	End Sub
	
	Private Sub CmdPiec1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiec1.Click
		Dim FrmA As New FrmMagasins()
		FrmA.Show()
	End Sub
	
	Private Sub CmdPiec2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiec2.Click
		Dim FrmA As New FrmCommandes()
        FrmA.Show()
	End Sub
	
	Private Sub CmdPiec3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiec3.Click
		Dim FrmA As New FrmInventaire()
		FrmA.Show()
	End Sub

    Private Sub CmdPiec4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiec4.Click
        Dim FrmA As New FrmDemandesPieces()
        FrmA.Show()
    End Sub

    Private Sub CmdAnalyses0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAnalyses0.Click
        Dim FrmA As New FrmBudgets()
        FrmBudgets.Show()
    End Sub

    Private Sub CmdAnalyses1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAnalyses1.Click
        Dim FrmA As New FrmHisto()
        FrmA.Show()
    End Sub

    ''' <summary>
    ''' Same single-instance rule for the reports window. An existing live window is brought to the
    ''' front rather than shown again.
    ''' </summary>
    Private Sub CmdAnalyses2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAnalyses2.Click
        If Not IsNothing(vgFrmBilans) Then
            If Not vgFrmBilans.IsDisposed Then
                vgFrmBilans.BringToFront()
            Else
                vgFrmBilans = New FrmBilans
                vgFrmBilans.Show()
            End If
        Else
            vgFrmBilans = New FrmBilans
            vgFrmBilans.Show()
        End If
    End Sub
	
	Private Sub CmdInfo0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdInfo0.Click
		Dim FrmA As New FrmEtats()
		FrmA.Show()
	End Sub
	
	''' <summary>
	''' Also handles the banner button CmdMessage. Opening the message list hides the unread-message
	''' banner until TestMessages finds new messages.
	''' </summary>
	Private Sub CmdInfo1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMessage.Click, CmdInfo1.Click
		Dim FrmA As New FrmMessages()
		FrmA.Show()
		FraMessage.Visible = False
	End Sub
	
	Private Sub CmdEnvi0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEnvi0.Click
		Dim FrmA As New FrmParametres()
		FrmA.Show()
	End Sub
	
	Private Sub CmdEnvi1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEnvi1.Click
		Dim FrmA As New FrmIntervenants()
		FrmA.Show()
	End Sub
	
	Private Sub CmdEnvi2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEnvi2.Click
		Dim FrmA As New FrmDestinations()
		FrmA.Show()
	End Sub
	
	Private Sub CmdEnvi3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEnvi3.Click
		Dim FrmA As New FrmTiers()
		FrmA.Show()
	End Sub
	
	Private Sub CmdAcqui0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAcqui0.Click
		Dim FrmA As New FrmPlanning()
		FrmA.Show()
	End Sub
	
	Private Sub CmdAcqui1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAcqui1.Click
		Dim FrmA As New FrmDS()
		FrmA.Show()
	End Sub
	
	Private Sub CmdAcqui2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAcqui2.Click
		Dim FrmA As New FrmGestionBS()
		FrmA.Show()
	End Sub
	
	''' <summary>
	''' Each CmdPrinci0 to CmdPrinci4 button hides the welcome panel and the logo, then switches to
	''' its own menu panel through NumFrameEnCours.
	''' </summary>
	Private Sub CmdPrinci0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPrinci0.Click
		FraPresentation.Visible = False
		PicLogo.Visible = False
		NumFrameEnCours = 0
		ChgmtFrame()
	End Sub
	
	Private Sub CmdPrinci1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPrinci1.Click
		FraPresentation.Visible = False
		PicLogo.Visible = False
		NumFrameEnCours = 1
		ChgmtFrame()
	End Sub
	
	''' <summary>
	''' In multi-database mode with a user logged in (login panel hidden), this button logs out and
	''' shows the login panel again so another base can be chosen. In every other case it closes the
	''' application's windows and the main form.
	''' </summary>
	Private Sub CmdPrinci5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPrinci5.Click
        ' The type test and the hidden login panel together mean "several databases offered and a
        ' session open". Without a session, the button quits instead.
        If ((TypeBaseDeDonnees = -2) Or (TypeBaseDeDonnees = -4)) And (Not FraMdp.Visible) Then
            Me.Cursor = Cursors.WaitCursor
            'on ferme tous les formulaires
            On Error Resume Next
            ' Errors are ignored from here on, so closing forms that were never opened, or a
            ' connection that is already closed, does not stop the logout.
            If Not IsNothing(vgFrmPieces) Then
                vgFrmPieces.Close()
            End If
            If Not IsNothing(vgFrmBilans) Then
                vgFrmBilans.Close()
            End If
            vgConnexion.Close()
            NumFrameEnCours = -1
            ChgmtFrame()
            FraPresentation.Visible = True
            Me.Cursor = Cursors.Default
            ' Undoes the directory change made at login (the database's folder), so relative paths
            ' in the INI base list resolve again for the next login.
            System.IO.Directory.SetCurrentDirectory(RepertoireInitial)
            FraMdp.Visible = True
        Else
            ' The search form is created at the end of every successful login. Closing it here,
            ' along with the pieces window, comes before closing this form, whose FormClosed
            ' handler ends the process.
            vgFrmRechElem.Close()
            If Not IsNothing(vgFrmPieces) Then
                If Not vgFrmPieces.IsDisposed Then
                    vgFrmPieces.Close()
                End If
            End If
            Me.Close()
        End If
	End Sub
	
	Private Sub CmdPrinci2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPrinci2.Click
		FraPresentation.Visible = False
		PicLogo.Visible = False
		NumFrameEnCours = 2
		ChgmtFrame()
	End Sub
	
	Private Sub CmdPrinci3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPrinci3.Click
		FraPresentation.Visible = False
		PicLogo.Visible = False
		NumFrameEnCours = 3
		ChgmtFrame()
	End Sub
	
	Private Sub CmdPrinci4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPrinci4.Click
		FraPresentation.Visible = False
		PicLogo.Visible = False
        NumFrameEnCours = 4
        ChgmtFrame()
    End Sub

    ''' <summary>
    ''' Validates the login. It builds the connection string for the configured database type, opens
    ''' the shared connection, and runs the stock-management check on the configuration table. It
    ''' then loads the user, settings, e-mail parameters and vocabulary, and enables menus from the
    ''' user's rights.
    ''' </summary>
    Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim strConnexion As String
        Dim ObjMessage As Messagerie

        Me.Cursor = Cursors.WaitCursor
        ' Captures the current culture's decimal, date and time separators in globals before any
        ' query, so later value formatting follows the machine's regional settings.
        vgStrSepDecimal = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        vgStrSepDate = DateTimeFormatInfo.CurrentInfo.DateSeparator
        vgStrSepHeure = DateTimeFormatInfo.CurrentInfo.TimeSeparator
        TxtMdP0.Text = UCase(TxtMdP0.Text)
        ' Every case fills both vgstrConnexionBdd, used by the OleDb connection, and the printing
        ' object's own settings (service code, database, server, user, password). Both stay
        ' consistent with the same database.
        Select Case TypeBaseDeDonnees
            Case -2, 0 'Base ACCESS94 ou 97
                strConnexion = "<JET_DB_PASSWORD>"
                ObjImpression.CodeService = 3
                ' The printing object always receives an absolute path. A relative name is
                ' prefixed with the current directory, while the connection string keeps vgNomBdD
                ' as written.
                If Path.IsPathRooted(vgNomBdD) Then
                    ObjImpression.BaseDeDonnees = vgNomBdD
                Else
                    ObjImpression.BaseDeDonnees = Directory.GetCurrentDirectory() & "\" & vgNomBdD
                End If
                ObjImpression.Serveur = ""
                ObjImpression.Utilisateur = ""
                ObjImpression.Password = strConnexion
                strConnexion = "provider=Microsoft.Jet.OLEDB.4.0;data source=" & vgNomBdD & ";Jet OLEDB:Database Password=" & strConnexion
                vgstrConnexionBdd = strConnexion
            Case 1 'Base SQL Server
                ObjImpression.CodeService = 1
                ObjImpression.BaseDeDonnees = vgNomBdD
                ObjImpression.Serveur = vgNomServeur
                ObjImpression.Utilisateur = vgUserBdD
                ObjImpression.Password = vgPasswBdD
                strConnexion = "provider=SQLOLEDB;Server=" & vgNomServeur & ";database=" & vgNomBdD & ";UID=" & vgUserBdD & ";Password=" & vgPasswBdD
                vgstrConnexionBdd = strConnexion
            Case 2 'Base Oracle
                ObjImpression.CodeService = 2
                ObjImpression.Serveur = vgNomServeur
                ObjImpression.Utilisateur = vgUserBdD
                ObjImpression.Password = vgPasswBdD
                strConnexion = "provider=OraOLEDB.Oracle;Data Source=" & vgNomServeur & ";User ID=" & vgUserBdD & ";Password=" & vgPasswBdD & ";OLEDB.NET=True;"
                vgstrConnexionBdd = strConnexion
            ' This case depends on MdPStr1, which is set only during INI reading for types 0, -1
            ' and 4. The connection string and the printing password are both assembled from
            ' MdPStr1, a space, MdPStr2 joined with MdPStr3, and MdPStr4.
            Case -1 'Base ACCESS2000 ou 2007
                ObjImpression.CodeService = 4
                MdPStr2 = "<PWD_PART2>"
                MdPStr4 = "<PWD_PART4>"
                If Path.IsPathRooted(vgNomBdD) Then
                    ObjImpression.BaseDeDonnees = vgNomBdD
                Else
                    ObjImpression.BaseDeDonnees = Directory.GetCurrentDirectory() & "\" & vgNomBdD
                End If
                ObjImpression.Serveur = ""
                ObjImpression.Utilisateur = ""
                MdPStr3 = "<PWD_PART3>"
                ' The provider name comes from strObtenirProviderACE, which picks the highest
                ' installed Microsoft.ACE.OLEDB version on the machine.
                strConnexion = "Provider=" & strObtenirProviderACE()
                strConnexion = strConnexion & ";data source="
                strConnexion = strConnexion & vgNomBdD & ";Jet OLEDB"
                strConnexion = strConnexion & ":Database P"
                strConnexion = strConnexion & "as"
                MdPStr2 = MdPStr2 & MdPStr3
                strConnexion = strConnexion & "swo"
                strConnexion = strConnexion & "rd=" & MdPStr1
                strConnexion = strConnexion & " "
                strConnexion = strConnexion & MdPStr2
                strConnexion = strConnexion & MdPStr4
                vgstrConnexionBdd = strConnexion
                ObjImpression.Password = MdPStr1 & " " & MdPStr2 & MdPStr4
            ' ACCDB files (types -4 and 4) connect through the ACE provider with no database
            ' password, and the printing object gets an empty password as well.
            Case -4, 4 'Base ACCESS2007 ACCDB
                ObjImpression.CodeService = 0
                If Path.IsPathRooted(vgNomBdD) Then
                    ObjImpression.BaseDeDonnees = vgNomBdD
                Else
                    ObjImpression.BaseDeDonnees = Directory.GetCurrentDirectory() & "\" & vgNomBdD
                End If
                ObjImpression.Serveur = ""
                ObjImpression.Utilisateur = ""
                ObjImpression.Password = ""
                vgstrConnexionBdd = "Provider=" & strObtenirProviderACE() & ";Data Source=" & vgNomBdD & ";Persist Security Info=False;"
        End Select
        ' Any type code not listed in the Select Case leaves vgstrConnexionBdd unchanged, so the
        ' connection uses whatever value it already held.
        ObjImpression.ChaineConnexion = vgstrConnexionBdd
        ObjImpression.VoirNomFichier = False
        ' A new connection object is created on every attempt. Both failure paths below dispose it
        ' so that a later retry starts clean.
        vgConnexion = New OleDb.OleDbConnection
        vgConnexion.ConnectionString = vgstrConnexionBdd
        Try
            vgConnexion.Open()
            Dim DataS As DataSet = Nothing
            'mise à jour de gest_stoc et limbs
            OuvrirDataSet("select * from configuration", DataS)
            ' Column 5 of the configuration row holds the stock-management state. 0 is the first
            ' launch, 1 means it is in use, and any other value ends the application.
            If DataS.Tables(0).Rows(0).Item(5) = 0 Then 'pas mise à jour des stocks - 1ere lancement
                ' On the first launch, column 14 must still be null. The update then stores two
                ' dates 90 and 140 days before today, which are 50 days apart, and sets the state
                ' to 1. If column 14 already holds a value, the process ends.
                If IsDBNull(DataS.Tables(0).Rows(0).Item(14)) Then
                    ExecuteSQL("update configuration set limbs=" & FcDate(1, DateAdd(DateInterval.Day, -90, Today)) & ",gest_stoc=1,limmvts=" & FcDate(1, DateAdd("d", -140, Today)))
                Else
                    DataS.Dispose()
                    End
                End If
            Else
                If DataS.Tables(0).Rows(0).Item(5) = 1 Then 'gestion des stocks utilisée, mais pb ?
                    ' The state is reset to 0 and the process ends when the column 11 date is more
                    ' than 130 days before today, or when the column 14 date is not exactly 50
                    ' days earlier than column 11. Example: column 11 at today minus 90 and column
                    ' 14 at today minus 140 pass both tests.
                    If ((DateDiff(DateInterval.Day, Today, CDate(DataS.Tables(0).Rows(0).Item(11))) < -130) Or (DateDiff(DateInterval.Day, CDate(DataS.Tables(0).Rows(0).Item(11)), CDate(DataS.Tables(0).Rows(0).Item(14))) <> -50)) Then
                        DataS.Dispose()
                        ExecuteSQL("update configuration set gest_stoc=0")
                        End
                    End If
                Else
                    DataS.Dispose()
                    End
                End If
            End If
            DataS.Dispose()

            ' Looks up the user by the uppercased name and the password as typed. Zero rows sends
            ' control to the Else branch near the end, which reports message 11.
            OuvrirDataSet("select * from utilisateurs where nom=" & FcStr(TxtMdP0.Text) & " and mdp=" & FcStr(TxtMdP1.Text), DataS)
            If DataS.Tables(0).Rows.Count > 0 Then
                vgId_Util = CStr(DataS.Tables(0).Rows(0).Item(0))
                vgNomUtil = CStr(DataS.Tables(0).Rows(0).Item(1))
                ' A null first name becomes an empty string, so the "Nom Prénom" text used for
                ' messages and requests still matches a stored name with a trailing space.
                If IsDBNull(DataS.Tables(0).Rows(0).Item(2)) Then
                    vgPrenomUtil = ""
                Else
                    vgPrenomUtil = CStr(DataS.Tables(0).Rows(0).Item(2))
                End If
                vgEmailUtil = AfficheStr(DataS.Tables(0).Rows(0).Item(10))
                vgUtilLogiciels = CShort(DataS.Tables(0).Rows(0).Item(11))
                vgUtilImprime = CShort(DataS.Tables(0).Rows(0).Item(12))
                If IsDBNull(DataS.Tables(0).Rows(0).Item(4)) Then
                    Obj_Res_AdStocks.Langage = 0
                    ObjImpression.Langue = 0
                Else
                    Obj_Res_AdStocks.Langage = 0
                    ObjImpression.Langue = 0
                End If
                ' Column 6 is read as five 10-character blocks, one per main menu. Each character
                ' is a flag for one button of that menu, where "0" means disabled.
                DroitsTLBEnvi = Mid(CStr(DataS.Tables(0).Rows(0).Item(6)), 1, 10)
                DroitsTLBPieces = Mid(CStr(DataS.Tables(0).Rows(0).Item(6)), 11, 10)
                DroitsTLBAcquisitions = Mid(CStr(DataS.Tables(0).Rows(0).Item(6)), 21, 10)
                DroitsTLBInformations = Mid(CStr(DataS.Tables(0).Rows(0).Item(6)), 31, 10)
                DroitsTLBAnalyses = Mid(CStr(DataS.Tables(0).Rows(0).Item(6)), 41, 10)
                If IsDBNull(DataS.Tables(0).Rows(0).Item(10)) Then
                    vgEmailExpediteur = ""
                Else
                    vgEmailExpediteur = CStr(DataS.Tables(0).Rows(0).Item(10))
                End If
                DataS.Dispose()
                ' The user counts as a field worker only if a row in intervenants has the same
                ' name and first name. vgUtilInterv records that match, and vgId_Intervenant keeps
                ' the row's id.
                OuvrirDataSet("select id_int from intervenants where nom_int=" & FcStr(vgNomUtil) & " and prenom_int=" & FcStr(vgPrenomUtil), DataS)
                If DataS.Tables(0).Rows.Count > 0 Then
                    vgId_Intervenant = CStr(DataS.Tables(0).Rows(0).Item(0))
                    vgUtilInterv = True
                Else
                    vgUtilInterv = False
                End If
                DataS.Dispose()

                FraMdp.Visible = False
                FraPresentation.Left = 195

                'affichage format date
                FD_Ecr = DateTimeFormatInfo.CurrentInfo.ShortDatePattern
                ' The display formats come from the culture's short date and long time patterns,
                ' and the calendar object receives the same patterns. Dates and times therefore
                ' look the same across the application.
                FDH_Ecr = FD_Ecr & " " & DateTimeFormatInfo.CurrentInfo.LongTimePattern
                'inits pour calendrier
                Obj_Dates_AdStocks.AffichageDesDates = FD_Ecr
                Obj_Dates_AdStocks.AffichageDesHeures = DateTimeFormatInfo.CurrentInfo.LongTimePattern
                'verification si matière 
                OuvrirDataSet("select id_matiere from matieres", DataS)
                ' The notation features depend on whether at least one row exists in matieres. An
                ' empty table turns them off.
                If DataS.Tables(0).Rows.Count > 0 Then
                    vgBoolNotationUtilisee = True
                Else
                    vgBoolNotationUtilisee = False
                End If
                DataS.Dispose()

                'Configuration
                OuvrirDataSet("select * from configuration", DataS)
                vgDevise = CStr(DataS.Tables(0).Rows(0).Item(0))
                ' Column 1 selects the barcode mode. 0 means no barcodes at all, 1 means barcodes
                ' are used but not managed, and any other value means they are used and managed.
                If DataS.Tables(0).Rows(0).Item(1) = 0 Then 'ne pas utiliser Code barre
                    vgUtiliseCB = 0
                    vgGestCB = 0
                Else
                    vgUtiliseCB = 1
                    If DataS.Tables(0).Rows(0).Item(1) = 1 Then 'ne pas gérer les CB
                        vgGestCB = 0
                    Else
                        vgGestCB = 1
                    End If
                End If
                vgUtiliseSign = CShort(DataS.Tables(0).Rows(0).Item(2))
                vgUtilRechanges = CShort(DataS.Tables(0).Rows(0).Item(4))
                ' The number of decimals is kept in a fixed range. 0 or 1 become 2, 2 to 5 stay as
                ' read, anything above 5 becomes 3, and null also gives 3.
                If Not IsDBNull(DataS.Tables(0).Rows(0).Item(6)) Then
                    vgNbDeci = CShort(DataS.Tables(0).Rows(0).Item(6))
                    If vgNbDeci < 2 Then vgNbDeci = 2
                    If vgNbDeci > 5 Then vgNbDeci = 3
                Else
                    vgNbDeci = 3
                End If
                ' IIf evaluates both branches, but the null check still returns "" for a null
                ' column 9 before CStr converts the result.
                vgZoneEchange = CStr(IIf(IsDBNull(DataS.Tables(0).Rows(0).Item(9)), "", DataS.Tables(0).Rows(0).Item(9)))
                vgNoteLimite = CShort(DataS.Tables(0).Rows(0).Item(15))
                vgPlageBud = CShort(DataS.Tables(0).Rows(0).Item(23))
                If Not IsDBNull(DataS.Tables(0).Rows(0).Item(25)) Then
                    vgIntVoirDdP = CShort(DataS.Tables(0).Rows(0).Item(25))
                Else
                    vgIntVoirDdP = 0
                End If
                DataS.Dispose()

                'message
                ObjMessage.FormatFichier = 0
                ObjMessage.SujetMessage = "AdStocks "
                ObjMessage.EnvoiaMessage = ""
                ObjMessage.ccaMessage = ""
                ObjMessage.CorpsMessage = ""
                OuvrirDataSet("select * from conf_email", DataS)
                ' Column 4 of conf_email selects the sending method. Method 0 takes the SMTP port
                ' from column 5, or 25 when it is null.
                vgMethEnvoiMail = CShort(DataS.Tables(0).Rows(0).Item(4))
                If vgMethEnvoiMail = 0 Then
                    If Not IsDBNull(DataS.Tables(0).Rows(0).Item(5)) Then
                        ObjMessage.NumPortSMTP = CShort(DataS.Tables(0).Rows(0).Item(5))
                    Else
                        ObjMessage.NumPortSMTP = 25
                    End If
                End If
                ObjMessage.MethEnvoi = vgMethEnvoiMail
                ' Method 0 (SMTP) reads server, authentication flag, user and password from
                ' columns 0 to 3. Methods 1 and 2 read command phrases from columns 6 to 12 and
                ' the separator from column 14. Method 3 sets nothing more.
                Select Case vgMethEnvoiMail
                    Case 0
                        If IsDBNull(DataS.Tables(0).Rows(0).Item(0)) Then
                            ObjMessage.Serveur = ""
                        Else
                            ObjMessage.Serveur = CStr(DataS.Tables(0).Rows(0).Item(0))
                            If Not IsDBNull(DataS.Tables(0).Rows(0).Item(1)) Then
                                ObjMessage.AuthentifSMTP = CShort(DataS.Tables(0).Rows(0).Item(1))
                                If ObjMessage.AuthentifSMTP = 1 Then
                                    If IsDBNull(DataS.Tables(0).Rows(0).Item(2)) Then
                                        ObjMessage.UserSMTP = ""
                                    Else
                                        ObjMessage.UserSMTP = CStr(DataS.Tables(0).Rows(0).Item(2))
                                    End If
                                    If IsDBNull(DataS.Tables(0).Rows(0).Item(3)) Then
                                        ObjMessage.PasswSMTP = ""
                                    Else
                                        ObjMessage.PasswSMTP = CStr(DataS.Tables(0).Rows(0).Item(3))
                                    End If
                                Else
                                    ObjMessage.AuthentifSMTP = 0
                                End If
                            Else
                                ObjMessage.AuthentifSMTP = 0
                            End If
                            ' Any authentication value other than 1 is forced to 0 and clears the
                            ' user and password, so no stale credentials are passed on.
                            If ObjMessage.AuthentifSMTP = 0 Then
                                ObjMessage.UserSMTP = ""
                                ObjMessage.PasswSMTP = ""
                            End If
                            ' When the user record has no e-mail address, the SMTP user name from
                            ' column 2 becomes the sender address, if one is set.
                            If vgEmailExpediteur = "" Then
                                If Not IsDBNull(DataS.Tables(0).Rows(0).Item(2)) Then
                                    vgEmailExpediteur = CStr(DataS.Tables(0).Rows(0).Item(2))
                                End If
                            End If
                            ObjMessage.ExpeditMessage = vgEmailExpediteur
                            ObjMessage.Separ = ","
                        End If
                    Case 1, 2
                        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(6)) Then
                            ObjMessage.PhraseCde = CStr(DataS.Tables(0).Rows(0).Item(6))
                        End If
                        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(7)) Then
                            ObjMessage.PhraseExpa = CStr(DataS.Tables(0).Rows(0).Item(7))
                        End If
                        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(8)) Then
                            ObjMessage.PhraseSujet = CStr(DataS.Tables(0).Rows(0).Item(8))
                        End If
                        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(9)) Then
                            ObjMessage.PhraseCorps = CStr(DataS.Tables(0).Rows(0).Item(9))
                        End If
                        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(10)) Then
                            ObjMessage.PhrasePieceJ = CStr(DataS.Tables(0).Rows(0).Item(10))
                        End If
                        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(11)) Then
                            ObjMessage.PhraseFin = CStr(DataS.Tables(0).Rows(0).Item(11))
                        End If
                        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(12)) Then
                            ObjMessage.PhraseCC = CStr(DataS.Tables(0).Rows(0).Item(12))
                        End If
                        If Not IsDBNull(DataS.Tables(0).Rows(0).Item(14)) Then
                            ObjMessage.Separ = CStr(DataS.Tables(0).Rows(0).Item(14))
                        End If
                    Case 3
                End Select

                ObjImpression.StructMessagerie = ObjMessage
                DataS.Dispose()

                OuvrirDataSet("select * from vocab", DataS)
                ' Loads exactly 18 vocabulary labels from the first row of vocab. Non-empty
                ' entries such as 0, 10 and 11 later replace button and menu captions.
                For x As Short = 0 To 17
                    strTabVocab(x) = CStr(DataS.Tables(0).Rows(0).Item(x))
                Next x
                DataS.Dispose()
                OuvrirDataSet("select note_inti from reglesnotes", DataS)
                vgNoteInit = CShort(DataS.Tables(0).Rows(0).Item(0))
                DataS.Dispose()

                ' Runs the unread-message check once right after login. Later checks come from the
                ' Activated event.
                TestMessages()
                Me.Cursor = Cursors.Default
                NumFrameEnCours = 0
                LblUtil.Text = LireChaine(8) & " : " & vgNomUtil & " " & vgPrenomUtil
                LblUtil.Visible = True
                Obj_Res_AdStocks.InitBouton(CmdPrinci0, 9, 366, 4)
                Obj_Res_AdStocks.InitBouton(CmdPrinci1, 10, 81, 6)
                Obj_Res_AdStocks.InitBouton(CmdPrinci2, 12, 12, 12)
                Obj_Res_AdStocks.InitBouton(CmdPrinci3, 13, 13, 13)
                Obj_Res_AdStocks.InitBouton(CmdPrinci4, 14, 14, 14)
                Obj_Res_AdStocks.InitBouton(CmdPrinci5, 5, 364, 27)

                ' An all-zero block disables the whole menu button. Otherwise each leading
                ' character enables or disables one sub-button. Example: "1010000000" enables
                ' CmdEnvi0 and CmdEnvi2 and disables CmdEnvi1 and CmdEnvi3.
                If DroitsTLBEnvi = "0000000000" Then
                    CmdPrinci0.Enabled = False
                Else
                    If Mid(DroitsTLBEnvi, 1, 1) = "0" Then
                        CmdEnvi0.Enabled = False
                    Else
                        CmdEnvi0.Enabled = True
                    End If
                    If Mid(DroitsTLBEnvi, 2, 1) = "0" Then
                        CmdEnvi1.Enabled = False
                    Else
                        CmdEnvi1.Enabled = True
                    End If
                    If Mid(DroitsTLBEnvi, 3, 1) = "0" Then
                        CmdEnvi2.Enabled = False
                    Else
                        CmdEnvi2.Enabled = True
                    End If
                    If Mid(DroitsTLBEnvi, 4, 1) = "0" Then
                        CmdEnvi3.Enabled = False
                    Else
                        CmdEnvi3.Enabled = True
                    End If
                    'éléments vocabulaire
                    LblMenu0.Text = LireChaine(4)
                    Obj_Res_AdStocks.InitBouton(CmdEnvi0, 15, 48, 48)
                    Obj_Res_AdStocks.InitBouton(CmdEnvi1, 16, 49, 49)
                    Obj_Res_AdStocks.InitBouton(CmdEnvi2, 17, 50, 50)
                    ' An empty vocabulary entry keeps the caption set by InitBouton. A non-empty
                    ' one replaces it, so each site can rename the item.
                    If Not strTabVocab(0) = "" Then
                        CmdEnvi2.Text = strTabVocab(0)
                    End If
                    Obj_Res_AdStocks.InitBouton(CmdEnvi3, 34, 84, 84)
                End If
                ' The pieces block uses its first five flags, one for each of CmdPiec0 to
                ' CmdPiec4. The other five characters of the block are not read.
                If DroitsTLBPieces = "0000000000" Then
                    CmdPrinci1.Enabled = False
                Else
                    If Mid(DroitsTLBPieces, 1, 1) = "0" Then
                        CmdPiec0.Enabled = False
                    Else
                        CmdPiec0.Enabled = True
                    End If
                    If Mid(DroitsTLBPieces, 2, 1) = "0" Then
                        CmdPiec1.Enabled = False
                    Else
                        CmdPiec1.Enabled = True
                    End If
                    If Mid(DroitsTLBPieces, 3, 1) = "0" Then
                        CmdPiec2.Enabled = False
                    Else
                        CmdPiec2.Enabled = True
                    End If
                    If Mid(DroitsTLBPieces, 4, 1) = "0" Then
                        CmdPiec3.Enabled = False
                    Else
                        CmdPiec3.Enabled = True
                    End If
                    If Mid(DroitsTLBPieces, 5, 1) = "0" Then
                        CmdPiec4.Enabled = False
                    Else
                        CmdPiec4.Enabled = True
                    End If

                    LblMenu1.Text = LireChaine(6)
                    Obj_Res_AdStocks.InitBouton(CmdPiec0, 31, 200, 200)
                    Obj_Res_AdStocks.InitBouton(CmdPiec1, 32, 82, 82)
                    Obj_Res_AdStocks.InitBouton(CmdPiec2, 35, 85, 85)
                    Obj_Res_AdStocks.InitBouton(CmdPiec3, 33, 83, 83)
                    Obj_Res_AdStocks.InitBouton(CmdPiec4, 60, 360, 360)
                End If

                If DroitsTLBAcquisitions = "0000000000" Then
                    CmdPrinci2.Enabled = False
                Else
                    If Mid(DroitsTLBAcquisitions, 1, 1) = "0" Then
                        CmdAcqui0.Enabled = False
                    Else
                        CmdAcqui0.Enabled = True
                    End If
                    If Mid(DroitsTLBAcquisitions, 2, 1) = "0" Then
                        CmdAcqui1.Enabled = False
                    Else
                        CmdAcqui1.Enabled = True
                    End If
                    If Mid(DroitsTLBAcquisitions, 3, 1) = "0" Then
                        CmdAcqui2.Enabled = False
                    Else
                        CmdAcqui2.Enabled = True
                    End If
                    'éléments vocabulaire
                    LblMenu2.Text = LireChaine(12)
                    Obj_Res_AdStocks.InitBouton(CmdAcqui0, 53, 387, 388)
                    Obj_Res_AdStocks.InitBouton(CmdAcqui1, 57, 357, 354)
                    If Not strTabVocab(10) = "" Then
                        CmdAcqui1.Text = strTabVocab(10)
                    End If
                    Obj_Res_AdStocks.InitBouton(CmdAcqui2, 54, 7, 12)
                    If Not strTabVocab(11) = "" Then
                        CmdAcqui2.Text = strTabVocab(11)
                    End If
                End If

                If DroitsTLBInformations = "0000000000" Then
                    CmdPrinci3.Enabled = False
                Else
                    If Mid(DroitsTLBInformations, 1, 1) = "0" Then
                        CmdInfo0.Enabled = False
                    Else
                        CmdInfo0.Enabled = True
                    End If
                    If Mid(DroitsTLBInformations, 2, 1) = "0" Then
                        CmdInfo1.Enabled = False
                    Else
                        CmdInfo1.Enabled = True
                    End If
                    'éléments vocabulaire
                    LblMenu3.Text = LireChaine(13)
                    Obj_Res_AdStocks.InitBouton(CmdInfo0, 61, 361, 361)
                    Obj_Res_AdStocks.InitBouton(CmdInfo1, 62, 362, 362)
                End If

                If DroitsTLBAnalyses = "0000000000" Then
                    CmdPrinci4.Enabled = False
                Else
                    If Mid(DroitsTLBAnalyses, 1, 1) = "0" Then
                        CmdAnalyses0.Enabled = False
                    Else
                        CmdAnalyses0.Enabled = True
                    End If
                    If Mid(DroitsTLBAnalyses, 2, 1) = "0" Then
                        CmdAnalyses1.Enabled = False
                    Else
                        CmdAnalyses1.Enabled = True
                    End If
                    If Mid(DroitsTLBAnalyses, 3, 1) = "0" Then
                        CmdAnalyses2.Enabled = False
                    Else
                        CmdAnalyses2.Enabled = True
                    End If
                    'éléments vocabulaire
                    LblMenu4.Text = LireChaine(14)
                    Obj_Res_AdStocks.InitBouton(CmdAnalyses0, 36, 86, 86)
                    Obj_Res_AdStocks.InitBouton(CmdAnalyses1, 52, 351, 351)
                    Obj_Res_AdStocks.InitBouton(CmdAnalyses2, 56, 352, 352)
                End If
                FraBoutons.Visible = True
                PicLogo.Visible = True
                'répertoire de l'appli
                If (TypeBaseDeDonnees = -2) Or (TypeBaseDeDonnees = -4) Then
                    ' In multi-database mode the current directory moves to the selected
                    ' database's folder. Later relative file paths then resolve there, and
                    ' CmdPrinci5_Click restores RepertoireInitial on logout.
                    RepertoireApplication = Directory.GetParent(vgNomBdD).FullName
                    Directory.SetCurrentDirectory(RepertoireApplication)
                Else
                    RepertoireApplication = Directory.GetCurrentDirectory
                End If

                'menu "Pièces"
                vgIdElem = ""
                ' lié au contexte des pièces et nomenclatures
                TypeSelEquip = 4
                MnuPiecesF1.Text = LireChaine(302)
                MnuPiecesF2.Text = LireChaine(303)
                MnuPiecesF3.Text = LireChaine(821)
                MnuPiecesF4.Text = LireChaine(622)
                MnuPiecesF5.Text = LireChaine(470)
                vgMenuPiece = MnuPieces

                'menu "Equipements"
                MnuElementsF1.Text = LireChaine(13) & " " & strTabVocab(0)
                MnuElementsF2.Text = LireChaine(303)
                MnuElementsF3.Text = LireChaine(821)
                MnuElementsF4.Text = LireChaine(622)
                vgMenuEquipement = MnuElements

                'menu DD
                MnuBSF1.Text = LireChaine(13) & " " & strTabVocab(0)
                MnuBSF2.Text = LireChaine(303)
                MnuBSF3.Text = LireChaine(13) & " " & strTabVocab(11)
                MnuBSF4.Text = LireChaine(821)
                MnuBSF5.Text = LireChaine(622)
                vgMenuBS = MnuBS

                'menu cde
                MnuCdeItem1.Text = LireChaine(495)
                MnuCdeItem2.Text = LireChaine(821)
                MnuCdeItem3.Text = LireChaine(622)
                vgMenuCde = MnuCde


                'grid print
                MnuPGF1.Text = LireChaine(821)
                MnuPGF2.Text = LireChaine(622)
                vgMenuPrGrid = MnuPrGrid

                ' The element search form is created and preloaded once per login. The quit path
                ' of CmdPrinci5_Click closes it.
                vgFrmRechElem = New FrmRechElem
                vgFrmRechElem.PreChargement()
            Else
                ' Wrong name or password: the connection is released, message 11 is shown, and
                ' focus returns to the password box for another try without restarting.
                DataS.Dispose()
                vgConnexion.Dispose()
                Me.Cursor = Cursors.Default
                Obj_Res_AdStocks.Message(11, "")
                TxtMdP1.Focus()
            End If
        Catch ex As Exception
            ' A connection or query failure shows message 3 followed by the exception text. The
            ' login panel stays in place so the user can retry.
            vgConnexion.Dispose()
            Me.Cursor = Cursors.Default
            Obj_Res_AdStocks.Message(3, " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel on the login panel ends the application at once, without going through FormClosed.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA1.Click
        Me.Cursor = Cursors.Default
        End
    End Sub

    ''' <summary>
    ''' Scans the OLE DB providers installed on the machine and returns the name of the
    ''' Microsoft.ACE.OLEDB provider with the highest version number. If no provider matches, the
    ''' function returns Nothing.
    ''' </summary>
    Private Function strObtenirProviderACE() As String
        Dim OleDbEnum As New OleDb.OleDbEnumerator
        Dim OleDbProvider As DataRow
        Dim srvnum As Short = 0

        For Each OleDbProvider In OleDbEnum.GetElements.Rows
            If (Mid(OleDbProvider(0), 1, 19) = "Microsoft.ACE.OLEDB") Then
                ' The version is the two characters starting at position 21, just after
                ' "Microsoft.ACE.OLEDB.". Example: between "Microsoft.ACE.OLEDB.12.0" and
                ' "Microsoft.ACE.OLEDB.16.0", 16 beats 12, so the second name is returned.
                If (srvnum < CInt(Mid(OleDbProvider(0), 21, 2))) Then
                    srvnum = CInt(Mid(OleDbProvider(0), 21, 2))
                    strObtenirProviderACE = CStr(OleDbProvider(0))
                End If
            End If
        Next
    End Function
End Class

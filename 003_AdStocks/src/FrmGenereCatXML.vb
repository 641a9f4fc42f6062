' Exports the current tier's catalogue lines to an XML file and can mail that file. On load, the
' form builds a join of catalogues and pieces for vgIdTiers, keeps that query in strLigneSQL and
' shows its rows in the grid. It also proposes a file path and collects recipient addresses. The
' confirm button runs the same stored query again, writes the result as XML, adds a sender
' element, then sends the file by the method chosen in vgMethEnvoiMail. Load must run before
' confirm, because strLigneSQL is set only there.
Option Strict Off
Option Explicit On
Imports C1.Win.C1FlexGrid
Friend Class FrmGenereCatXML
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Query built at load and reused by GenereCatalogueXML, so the file holds the same rows as the
    ''' grid.
    ''' </summary>
    Private strLigneSQL As String
	
	
    Private Sub FrmGenereCatXML_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Rs As DataSet
        Dim IndLig As Integer

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        Me.Text = LireChaine(861)
        LblChemin.Text = LireChaine(862)
        chkMail.Text = LireChaine(863)

        ' The default path is the application folder plus the tier id; for tier 42 it gives
        ' "...\42.xml". CmdFI can later change only the folder.
        Txtchemin.Text = RepertoireApplication & "\" & vgIdTiers & ".xml"

        C1FGCat.Cols(0).Caption = LireChaine(300)
        C1FGCat.Cols(1).Caption = LireChaine(28)
        C1FGCat.Cols(2).Caption = LireChaine(29)
        C1FGCat.Cols(3).Caption = LireChaine(123)
        C1FGCat.Cols(4).Caption = LireChaine(864)
        C1FGCat.Cols(5).Caption = LireChaine(338)
        C1FGCat.Cols(6).Caption = LireChaine(103)
        C1FGCat.Cols(7).Caption = LireChaine(114)
        C1FGCat.Cols(8).Caption = LireChaine(101)
        C1FGCat.Cols(9).Caption = LireChaine(102)
        C1FGCat.Cols(10).Caption = LireChaine(321)
        C1FGCat.Cols(11).Caption = LireChaine(31)

        Init_C1FG(C1FGCat, 2)

        ' The twelve selected columns follow the order of the twelve captions above, and rows are
        ' sorted by ref_tiers.
        strLigneSQL = "select catalogues.ref_tiers,catalogues.id_piece,pieces.des_piece,pieces.id_unit,catalogues.id_unite," _
            & "catalogues.vconv_u,catalogues.devise,catalogues.prix_cat,catalogues.v_remise,catalogues.v_tva,catalogues.delai," _
            & "catalogues.commentaire from pieces,catalogues where pieces.id_piece=catalogues.id_piece and " _
            & "catalogues.id_tiers=" & FcStr(vgIdTiers) & " order by ref_tiers"
		OuvrirDataSet(strLigneSQL, Rs)
        ' The Short array maps query columns 0 to 11 to grid columns in the same order, and the
        ' Char array gives one type letter per column.
        RemplirC1FG_DS(C1FGCat, Rs, 1, 0, 12, New Short() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11}, New Char() {"T"c, "T"c, "T"c, "T"c, "T"c, "V"c, "T"c, "S"c, "S"c, "S"c, "V"c, "T"c}, True)
		Rs.Dispose()

		OuvrirDataSet("select email from tiers where id_tiers = " & FcStr(vgIdTiers), Rs)
        ' The tier's own email is used first; contact emails are collected only when it is null.
        If Not IsDBNull(Rs.Tables(0).Rows(0).Item(0)) Then
            Txtmail.Text = Rs.Tables(0).Rows(0).Item(0)
        Else
            Rs.Dispose()
            Txtmail.Text = ""
            OuvrirDataSet("select email from contacts where id_tiers=" & FcStr(vgIdTiers), Rs)
            ' Each non-null contact email is appended with ";" as separator, so two contacts give
            ' "a;b".
            For IndLig = 0 To Rs.Tables(0).Rows.Count - 1
                If Not IsDBNull(Rs.Tables(0).Rows(IndLig).Item(0)) Then
                    If Txtmail.Text = "" Then
                        Txtmail.Text = Rs.Tables(0).Rows(IndLig).Item(0)
                    Else
                        Txtmail.Text = Txtmail.Text & ";" & Rs.Tables(0).Rows(IndLig).Item(0)
                    End If
                End If
            Next IndLig
        End If
        Rs.Dispose()
    End Sub

    Private Sub CmdFI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFI.Click
        ' Any error from the dialog is ignored, and the path stays unchanged.
        On Error GoTo erLocal

        Dim Fl_Dlg As New FolderBrowserDialog

        Fl_Dlg.Description = Txtchemin.Text
        If Txtchemin.Text <> "" Then
            Fl_Dlg.SelectedPath = Txtchemin.Text
        End If

        If Fl_Dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the folder changes; the file name is always the tier id followed by ".xml".
            Txtchemin.Text = Fl_Dlg.SelectedPath & "\" & vgIdTiers & ".xml"
        End If
        Exit Sub

erLocal:
    End Sub

    Private Sub CmdVA0_Click(sender As System.Object, e As System.EventArgs) Handles CmdVA0.Click
        ' If generation fails, its error has already been shown, nothing is sent and the form
        ' stays open.
        If GenereCatalogueXML() Then
            If chkMail.Checked Then
                ' When mail is checked but no address is present, it beeps and keeps the form
                ' open.
                If Txtmail.Text <> "" Then
                    ' Values outside 0 to 3 send nothing, yet still show message 865 and close the
                    ' form.
                    Select Case vgMethEnvoiMail
                        Case 0 : EnvoiXMLSMTP(vgIdTiers & ".xml")
                        Case 1 : EnvoiXMLMailTo(vgIdTiers & ".xml")
                        Case 2 : EnvoiXMLCdeMessagerie(vgIdTiers & ".xml")
                        Case 3 : EnvoiXMLParLogiciel(vgIdTiers & ".xml")
                    End Select

                    ' Sets the working directory back to the application folder after sending.
                    IO.Directory.SetCurrentDirectory(RepertoireApplication)

                    Obj_Res_AdStocks.Message(865, "")
                    Me.Close()
                Else
                    Beep()
                End If
            Else
                Obj_Res_AdStocks.Message(865, "")
                Me.Close()
            End If
        End If
    End Sub

    Private Function GenereCatalogueXML() As Boolean
        ' Uses a new connection from vgstrConnexionBdd instead of the grid data; the adapter opens
        ' and closes it during Fill.
        Dim cnt As New System.Data.OleDb.OleDbConnection(vgstrConnexionBdd)
        Dim ds As New System.Data.DataSet("Catalogue")
        Dim adp As New System.Data.OleDb.OleDbDataAdapter(strLigneSQL, cnt)

        Try
            ' The DataSet name "Catalogue" and table name "Ligne" give a Catalogue root with one
            ' Ligne element per row.
            adp.Fill(ds, "Ligne")
            ds.WriteXml(Txtchemin.Text)

            ' Reloads the written file, appends an emailemetteur element holding vgEmailUtil as
            ' the last child of the root, and saves it over the same path.
            Dim xd As New System.Xml.XmlDocument
            xd.Load(Txtchemin.Text)
            Dim xe As System.Xml.XmlNode = xd.CreateElement("emailemetteur")
            xe.InnerText = vgEmailUtil
            xd.DocumentElement.AppendChild(xe)
            xd.Save(Txtchemin.Text)
            GenereCatalogueXML = True
        Catch ex As Exception
            Obj_Res_AdStocks.Message(2, " : " & ex.Message)
            GenereCatalogueXML = False
        End Try
        adp.Dispose()
        ds.Dispose()
        cnt.Close()
    End Function

    ''' <summary>
    ''' strSujet is the file name, so the subject is the tier id followed by ".xml".
    ''' </summary>
    Private Sub EnvoiXMLSMTP(ByVal strSujet As String)
        Dim SmtpMail As System.Net.Mail.SmtpClient = Nothing
        Dim MailMsg As System.Net.Mail.MailMessage = Nothing
        Try
            SmtpMail = New System.Net.Mail.SmtpClient
            MailMsg = New System.Net.Mail.MailMessage

            SmtpMail.Host = ObjImpression.StructMessagerie.Serveur
            SmtpMail.Port = ObjImpression.StructMessagerie.NumPortSMTP

            ' Authentication applies only when AuthentifSMTP is 1. Explicit credentials need both
            ' user and password; otherwise the default credentials are used.
            If (ObjImpression.StructMessagerie.AuthentifSMTP = 1) Then
                If ObjImpression.StructMessagerie.UserSMTP <> "" And ObjImpression.StructMessagerie.PasswSMTP <> "" Then
                    SmtpMail.Credentials = New System.Net.NetworkCredential(ObjImpression.StructMessagerie.UserSMTP, ObjImpression.StructMessagerie.PasswSMTP)
                Else
                    SmtpMail.UseDefaultCredentials = True
                End If
            End If

            MailMsg.IsBodyHtml = False
            MailMsg.Subject = strSujet
            MailMsg.Body = "..."

            Dim ajout As New System.Net.Mail.Attachment(Txtchemin.Text)
            MailMsg.Attachments.Add(ajout)

            ' The ";" separated list becomes a comma separated one, which
            ' MailAddressCollection.Add splits into several recipients.
            MailMsg.To.Add(Txtmail.Text.Replace(";", ","))
            ' When vgEmailUtil is empty, From is left to the SmtpClient defaults.
            If vgEmailUtil <> "" Then
                MailMsg.From = New Net.Mail.MailAddress(vgEmailUtil)
            End If

            SmtpMail.Send(MailMsg)
            Try
                ajout.Dispose()
                MailMsg.Dispose()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            ' Any failure in building or sending shows message 348 with the full exception text.
            Obj_Res_AdStocks.Message(348, ex.ToString)
        Finally
            If MailMsg IsNot Nothing Then MailMsg.Dispose()
            If SmtpMail IsNot Nothing Then SmtpMail.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Concatenates configured fragments around the recipients, subject, "..." body and attachment
    ''' path; Process.Start opens the result, so its format depends entirely on those settings.
    ''' </summary>
    Private Sub EnvoiXMLMailTo(ByVal strSujet As String)
        Dim strCmd As String

        'Envoi par mailto
        strCmd = ObjImpression.StructMessagerie.PhraseExpa & Txtmail.Text

        strCmd = strCmd & ObjImpression.StructMessagerie.PhraseSujet & strSujet & _
            ObjImpression.StructMessagerie.PhraseCorps & "..."

        strCmd = strCmd & ObjImpression.StructMessagerie.PhrasePieceJ & _
                    Txtchemin.Text & ObjImpression.StructMessagerie.PhraseFin

        Try
            System.Diagnostics.Process.Start(strCmd)
        Catch ex As Exception
            Obj_Res_AdStocks.Message(348, ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same concatenation as EnvoiXMLMailTo with the PhraseCde prefix, run through Shell in a
    ''' normal focused window without waiting for it to finish.
    ''' </summary>
    Private Sub EnvoiXMLCdeMessagerie(ByVal strSujet As String)
        Dim strCmd As String

        'Envoi par ligne de commande
        strCmd = ObjImpression.StructMessagerie.PhraseCde & _
                ObjImpression.StructMessagerie.PhraseExpa & Txtmail.Text

        strCmd = strCmd & ObjImpression.StructMessagerie.PhraseSujet & strSujet & _
                 ObjImpression.StructMessagerie.PhraseCorps & "..."

        strCmd = strCmd & ObjImpression.StructMessagerie.PhrasePieceJ & _
                    Txtchemin.Text & ObjImpression.StructMessagerie.PhraseFin

        Try
            Shell(strCmd, AppWinStyle.NormalFocus)
        Catch ex As Exception
            Obj_Res_AdStocks.Message(348, ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hands recipients and attachment to the external mail class, then calls EnvoiCourrier with 1,
    ''' the subject and the "..." body.
    ''' </summary>
    Private Sub EnvoiXMLParLogiciel(ByVal strSujet As String)
        Try
            'envoi avec le logiciel de messagerie
            Dim insMail As New Melnotra_ObjImpression64.classe_Courrier
            insMail.AjoutDestinataire(Txtmail.Text)
            insMail.AjoutPJ(Txtchemin.Text)
            insMail.EnvoiCourrier(1, strSujet, "...")
        Catch ex As Exception
            Obj_Res_AdStocks.Message(348, ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without writing or sending anything.
    ''' </summary>
    Private Sub CmdVA1_Click(sender As System.Object, e As System.EventArgs) Handles CmdVA1.Click
        Me.Close()
    End Sub
End Class

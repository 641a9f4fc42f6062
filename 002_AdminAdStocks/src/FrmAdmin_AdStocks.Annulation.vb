' Handles the cancel button and several display helpers of the administration form. It rewrites
' the application's ini file from the current database settings. It puts the panel chosen by
' NumFrameVisible back to its saved or browse state, cycles the colours of the rights labels, and
' loads the messaging settings from the conf_email table into the form. Cancelling panel 3 calls
' AffichageMethMess, which fills the fields and picks a radio button; AfficheMethodeMess then
' shows the matching frame. Clicking any of the four radio buttons runs only that second step.
Imports System.IO

Partial Friend Class FrmAdmin_AdStocks
    Inherits System.Windows.Forms.Form

#Region "Fenetre Utilisateur"
#End Region

#Region "Fenetre CB"
#End Region

#Region "Fenetre Abandon / Valider"
#End Region
#Region "Fenetre Modele d'impression"
#End Region

#Region "Fenetre Purge"
#End Region

#Region "Fenetre Base de données"
#End Region

#Region "Contrôles de la méthode de messagerie"
#End Region

#Region "Contrôles des droits utilisateurs"
#End Region

    ''' <summary>
    ''' Order matters: AdStocks.old is deleted, AdStocks.ini is renamed to it, then a new
    ''' AdStocks.ini is written. On Error Resume Next lets a missing AdStocks.old, as on a first
    ''' run, pass; a failure while writing the new file is reported to the user.
    ''' </summary>
    Private Sub MiseAjourFichierIni()
        ' Errors from the delete and move steps are ignored, so even when AdStocks.ini itself is
        ' missing the code still goes on to write a fresh file.
        On Error Resume Next
        Dim FichierIni As Object
        Dim Fichier As Object
        FichierIni = CreateObject("Scripting.FileSystemObject")
        ' The file names below are relative, so the current directory must point at
        ' RepertoireApplication before any file call.
        Directory.SetCurrentDirectory(RepertoireApplication) 'Positionne le répertoire courant
        'D'abord supprimer l'ancien fichier
        Fichier = FichierIni.GetFile("AdStocks.old")
        Fichier.Delete()
        'Renommer l'ancien fichier 
        Fichier = FichierIni.GetFile("AdStocks.ini")
        Fichier.Move("AdStocks.old")
        ' From here on any error jumps to ErreurIni, so a failed write is reported instead of
        ' skipped; by this point the previous file has already been moved aside.
        On Error GoTo ErreurIni
        'Creer l'enregistrement dans le fichier
        Fichier = FichierIni.CreateTextFile("AdStocks.ini", 2, 0)
        With Fichier
            'Interesse BASE DE DONNEES
            .Write("' AdStocks" & StrLineFeed)
            .Write(StrLineFeed)
            .Write("[INFO]" & StrLineFeed)
            ' Each key is written as NAME followed by a space and an equals sign, with no space
            ' before the value; the database type is written as an integer through CInt.
            .Write("TYPEBDD =" & CInt(TypeBaseDeDonnees) & StrLineFeed)
            .Write("NOMBDD =" & NomBaseDeDonnees & StrLineFeed)
            .Write("SERVEURBDD =" & NomServeur & StrLineFeed)
            .Write("USERN =" & NomUser & StrLineFeed)
            .Write("PASSW =" & PasswordUser & StrLineFeed)
            .Write(StrLineFeed)

            ' The [IMPR] section header is written with no entries under it.
            .Write("[IMPR]" & StrLineFeed)
            .Close()
        End With
        ' Leaves before the label so the success path does not fall into the error handler.
        Exit Sub
ErreurIni:
        Call MessageErreur(Err.Number, Err.Description)
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA1.Click
        ' NumFrameVisible picks the panel being cancelled; 1, 5 and any other unlisted value leave
        ' the form unchanged.
        Select Case NumFrameVisible
            ' Abandon
            Case 0
                ' Edits are discarded by copying back the values held in the globals; the server,
                ' user and password boxes are restored only for database types 1 and 2.
                TxtBdd0.Text = NomBaseDeDonnees
                If TypeBaseDeDonnees = 1 Or TypeBaseDeDonnees = 2 Then
                    TxtBdd1.Text = NomServeur
                    TxtBdd2.Text = NomUser
                    TxtBdd3.Text = PasswordUser
                End If
            Case 2
                TxtPurge2.Text = ""
                TxtPurge3.Text = ""
                ChkPurge0.CheckState = System.Windows.Forms.CheckState.Unchecked
                ChkPurge1.CheckState = System.Windows.Forms.CheckState.Unchecked
            Case 3
                AffichageMethMess()
            Case 4
                ' Returns the users panel to browse mode: the edit frame is locked, both action
                ' buttons are hidden, the main toolbar and list are usable again, and the fields
                ' are reloaded from the list.
                FraUtil.Enabled = False
                CmdVA0.Visible = False
                CmdVA1.Visible = False
                TlbPrincipale.Enabled = True
                LstvUtil.Enabled = True
                TlbUtil.Visible = True
                MajChampsUtil()
            Case 6
                FraCB0.Enabled = False
                FraCB1.Enabled = False
                CmdVA0.Visible = False
                CmdVA1.Visible = False
                TlbPrincipale.Enabled = True
                LstvCB.Enabled = True
                TlbCB.Visible = True
                ' With at least one entry, the first one gets focus before the fields are
                ' reloaded; an empty list has nothing to read, so the fields are cleared instead.
                If LstvCB.Items.Count > 0 Then
                    LstvCB.FocusedItem = LstvCB.Items.Item(0)
                    MajChampsCB()
                Else
                    EffaceCB()
                End If
            Case 7
                ' Same return to browse mode for the print models, using the tree and its toolbar.
                FraModImp.Enabled = False
                CmdVA0.Visible = False
                CmdVA1.Visible = False
                TlbPrincipale.Enabled = True
                TrvModImp.Enabled = True
                TlbModeles.Visible = True
                MajChampsModImp()
        End Select
    End Sub


#Region "Fonctions et procédures de gestion des droits utilisateurs"

    ''' <summary>
    ''' Cycles Red to Blue to Green and back to Red; any other colour, such as Black on a fresh
    ''' label, becomes Red. Each click on a title label therefore moves every label in its group one
    ''' step through the three colours.
    ''' </summary>
    Private Function Scroll_Couleur(ByVal Objcouleur As System.Drawing.Color) As System.Drawing.Color
        If Objcouleur = System.Drawing.Color.Red Then
            Scroll_Couleur = System.Drawing.Color.Blue
            Exit Function
        End If
        If Objcouleur = System.Drawing.Color.Blue Then
            Scroll_Couleur = System.Drawing.Color.Green
            Exit Function
        End If
        Scroll_Couleur = System.Drawing.Color.Red
    End Function

    Private Sub LblTitreDroit0_Click(sender As Object, e As EventArgs) Handles LblTitreDroit0.Click
        ' Nothing changes while CreerModifier is -1; otherwise all four labels of the first rights
        ' group advance one colour together.
        If CreerModifier <> -1 Then
            LblDroitsM1_0.ForeColor = Scroll_Couleur(LblDroitsM1_0.ForeColor)
            LblDroitsM1_1.ForeColor = Scroll_Couleur(LblDroitsM1_1.ForeColor)
            LblDroitsM1_2.ForeColor = Scroll_Couleur(LblDroitsM1_2.ForeColor)
            LblDroitsM1_3.ForeColor = Scroll_Couleur(LblDroitsM1_3.ForeColor)
        End If
    End Sub

    Private Sub LblTitreDroit1_Click(sender As Object, e As EventArgs) Handles LblTitreDroit1.Click
        ' Same rule for the second group, which has five labels.
        If CreerModifier <> -1 Then
            LblDroitsM2_0.ForeColor = Scroll_Couleur(LblDroitsM2_0.ForeColor)
            LblDroitsM2_1.ForeColor = Scroll_Couleur(LblDroitsM2_1.ForeColor)
            LblDroitsM2_2.ForeColor = Scroll_Couleur(LblDroitsM2_2.ForeColor)
            LblDroitsM2_3.ForeColor = Scroll_Couleur(LblDroitsM2_3.ForeColor)
            LblDroitsM2_4.ForeColor = Scroll_Couleur(LblDroitsM2_4.ForeColor)
        End If
    End Sub

    Private Sub LblTitreDroit2_Click(sender As Object, e As EventArgs) Handles LblTitreDroit2.Click
        If CreerModifier <> -1 Then
            LblDroitsM3_0.ForeColor = Scroll_Couleur(LblDroitsM3_0.ForeColor)
            LblDroitsM3_1.ForeColor = Scroll_Couleur(LblDroitsM3_1.ForeColor)
            LblDroitsM3_2.ForeColor = Scroll_Couleur(LblDroitsM3_2.ForeColor)
        End If
    End Sub

    Private Sub LblTitreDroit3_Click(sender As Object, e As EventArgs) Handles LblTitreDroit3.Click
        If CreerModifier <> -1 Then
            LblDroitsM4_0.ForeColor = Scroll_Couleur(LblDroitsM4_0.ForeColor)
            LblDroitsM4_1.ForeColor = Scroll_Couleur(LblDroitsM4_1.ForeColor)
        End If
    End Sub

    Private Sub LblTitreDroit4_Click(sender As Object, e As EventArgs) Handles LblTitreDroit4.Click
        If CreerModifier <> -1 Then
            LblDroitsM5_0.ForeColor = Scroll_Couleur(LblDroitsM5_0.ForeColor)
            LblDroitsM5_1.ForeColor = Scroll_Couleur(LblDroitsM5_1.ForeColor)
            LblDroitsM5_2.ForeColor = Scroll_Couleur(LblDroitsM5_2.ForeColor)
        End If
    End Sub

#End Region

    Private Sub LstvCB_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles LstvCB.ItemSelectionChanged
        ' ItemSelectionChanged also fires for the item losing selection; reacting only to the
        ' newly selected item avoids a second reload per change.
        If e.IsSelected Then
            MajChampsCB()
        End If
    End Sub

    Private Sub LstvUtil_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles LstvUtil.ItemSelectionChanged
        ' Same filter as the code list, applied to the users list.
        If e.IsSelected Then
            MajChampsUtil()
        End If
    End Sub

#Region "Méthode de messagerie"

    ''' <summary>
    ''' All four radio buttons share this handler, which only redraws the frames from their current
    ''' Checked states.
    ''' </summary>
    Private Sub RdbMethMess_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RdbMethMess2.Click, RdbMethMess1.Click, RdbMethMess0.Click, RdbMethMess3.Click
        AfficheMethodeMess()
    End Sub
    Private Sub AfficheMethodeMess()
        ' Button 0 shows frame 0, buttons 1 and 2 show frame 1, and only button 2 also shows
        ' TxtEmail4; button 3 reaches the last branch and hides both frames.
        If RdbMethMess0.Checked = True Then
            FraMethMess1.Visible = False
            FraMethMess0.Visible = True
        Else
            FraMethMess0.Visible = False
            FraMethMess1.Visible = True
            If RdbMethMess1.Checked = True Then
                LblEmail4.Visible = False
                TxtEmail4.Visible = False
            Else
                If RdbMethMess2.Checked = True Then
                    LblEmail4.Visible = True
                    TxtEmail4.Visible = True
                Else
                    FraMethMess0.Visible = False
                    FraMethMess1.Visible = False
                End If
            End If
        End If
    End Sub
    Private Sub AffichageMethMess()
        Dim R_CONF_EMAIL As DataSet
        ' Only the first row of conf_email is read, so the table must hold at least one row or the
        ' Rows(0) lookups fail.
        OuvrirDataSet("select * from conf_email", R_CONF_EMAIL)
        ' Column 4 selects the method: 0 fills the frame 0 fields, 3 only checks button 3, 2 fills
        ' the shared fields plus column 6 and checks button 2, and any other value fills the
        ' shared fields and checks button 1.
        If R_CONF_EMAIL.Tables(0).Rows(0).Item(4) = 0 Then 'Email
            TxtEmail0.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(0))
            ' The login fields come from columns 2 and 3 only when column 1 equals 1; otherwise
            ' they are emptied.
            If R_CONF_EMAIL.Tables(0).Rows(0).Item(1) = 1 Then 'Authentification
                ChkAuth.Checked = True
                TxtEmail1.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(2))
                TxtEmail2.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(3))
            Else
                ChkAuth.Checked = False
                TxtEmail1.Text = ""
                TxtEmail2.Text = ""
            End If
            If IsDBNull(R_CONF_EMAIL.Tables(0).Rows(0).Item(5)) = True Then
                ' A null column 5 is shown as 25.
                TxtEmail3.Text = "25"
            Else
                TxtEmail3.Text = R_CONF_EMAIL.Tables(0).Rows(0).Item(5)
            End If
            RdbMethMess0.Checked = True
        Else
            If R_CONF_EMAIL.Tables(0).Rows(0).Item(4) = 3 Then
                RdbMethMess3.Checked = True
            Else
                TxtEmail5.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(7))
                TxtEmail6.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(12)) 'Charset
                TxtEmail7.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(8))
                TxtEmail8.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(9))
                TxtEmail9.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(10))
                TxtEmail10.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(11))
                TxtEmail11.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(14))
                If R_CONF_EMAIL.Tables(0).Rows(0).Item(4) = 2 Then   'SMTP
                    TxtEmail4.Text = AfficheStr(R_CONF_EMAIL.Tables(0).Rows(0).Item(6))
                    RdbMethMess2.Checked = True
                Else 'EnvoiEmail
                    RdbMethMess1.Checked = True
                End If
            End If
        End If


        ' The DataSet is released once every needed value has been copied into the controls.
        R_CONF_EMAIL.Dispose()

        ' Setting Checked in code does not raise Click, so the frames are redrawn here to match
        ' the button chosen above.
        AfficheMethodeMess()
    End Sub

#End Region

End Class

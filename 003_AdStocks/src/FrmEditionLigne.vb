' Prepares a multi-purpose edit form before it is shown. PreChargement reads the global choice
' type vgTypeChoixG and picks one group box of fields. It sets the window caption and that group's
' label captions from numbered LireChaine strings and strTabVocab entries, then makes the group
' visible. Some cases also fill lookup combos from where-filtered tables. Afterwards the two
' voice-memo buttons are initialised for every choice type, so vgTypeChoixG must be set before
' PreChargement is called.
Imports C1.Win.C1List

Imports DortaDor

Partial Friend Class FrmEditionLigne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parts frame: eight text boxes TxtPiece0 to TxtPiece7, each paired with the lblPiece label of
    ''' the same index. Only the labels are given text here, in the avipiece case.
    ''' </summary>
    Public WithEvents FraEdition10 As System.Windows.Forms.GroupBox
    Public WithEvents TxtPiece6 As System.Windows.Forms.TextBox
    Public WithEvents TxtPiece5 As System.Windows.Forms.TextBox
    Public WithEvents TxtPiece4 As System.Windows.Forms.TextBox
    Public WithEvents TxtPiece3 As System.Windows.Forms.TextBox
    Public WithEvents TxtPiece2 As System.Windows.Forms.TextBox
    Public WithEvents TxtPiece1 As System.Windows.Forms.TextBox
    Public WithEvents TxtPiece0 As System.Windows.Forms.TextBox
    Public WithEvents lblPiece6 As System.Windows.Forms.Label
    Public WithEvents lblPiece5 As System.Windows.Forms.Label
    Public WithEvents lblPiece4 As System.Windows.Forms.Label
    Public WithEvents lblPiece3 As System.Windows.Forms.Label
    Public WithEvents lblPiece2 As System.Windows.Forms.Label
    Public WithEvents lblPiece1 As System.Windows.Forms.Label
    Public WithEvents lblPiece0 As System.Windows.Forms.Label
    Public WithEvents TxtPiece7 As System.Windows.Forms.TextBox
    Public WithEvents lblPiece7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Lots frame: seven text boxes txtLot1 to txtLot7, paired by number with the LblLot labels and
    ''' shown for the avilots case. LblLot5 and LblLot6 take vocabulary entries, while the other lot
    ''' labels come from LireChaine.
    ''' </summary>
    Public WithEvents FraEdition3 As System.Windows.Forms.GroupBox

    Public WithEvents txtLot4 As System.Windows.Forms.TextBox
    Public WithEvents txtLot3 As System.Windows.Forms.TextBox
    Public WithEvents txtLot2 As System.Windows.Forms.TextBox
    Public WithEvents txtLot1 As System.Windows.Forms.TextBox
    Public WithEvents LblLot4 As System.Windows.Forms.Label
    Public WithEvents LblLot3 As System.Windows.Forms.Label
    Public WithEvents LblLot2 As System.Windows.Forms.Label
    Public WithEvents LblLot1 As System.Windows.Forms.Label
    Public WithEvents cmdMag3 As System.Windows.Forms.Button
    Public WithEvents txtLot6 As System.Windows.Forms.TextBox
    Public WithEvents txtLot5 As System.Windows.Forms.TextBox
    Public WithEvents LblLot6 As System.Windows.Forms.Label
    Public WithEvents LblLot5 As System.Windows.Forms.Label
    Public WithEvents txtLot7 As System.Windows.Forms.TextBox
    Public WithEvents LblLot7 As System.Windows.Forms.Label

    ''' <summary>
    ''' Only captions, enabled flags, visibility and combo contents are set here; no record values
    ''' are written into the text boxes. A value matching no case leaves the caption and frames as
    ''' they were, and only the button set-up at the end runs.
    ''' </summary>
    Public Sub PreChargement()
        ' Each case makes only its own frame visible and never hides the others, so showing a
        ' single frame relies on the others starting hidden.
        Select Case vgTypeChoixG
            Case enumTypeCh.avivassistant
                ' The avivassistant, avibs, avilots, avipiece, act and mailing cases all use
                ' string 562 as the caption and differ only in their frame and labels.
                Text = LireChaine(562)
                lblTaches2.Text = LireChaine(205)  'Priorite
                lblTaches1.Text = strTabVocab(15)  'Produit
                lblTaches50.Text = LireChaine(29)  'Date
                lblTaches0.Text = LireChaine(204)  'Interlocuteur
                lblTaches3.Text = LireChaine(314)  'Lieu
                lblTaches4.Text = strTabVocab(2)  'Zone
                lblTaches5.Text = strTabVocab(3)  'Secteur
                FraEdition0.Visible = True

            ' This case also fills two C1 combos. The BS combo has three columns (num_bs, id_elem,
            ' objet) from rows whose etat is not 2, keyed on num_bs. The interlocutor combo reads
            ' intervenants rows where present = 1, keyed on id_int. Column headers are passed as
            ' one semicolon-joined string whose order must match the field list.
            Case enumTypeCh.avibs
                Text = LireChaine(562)
                lblTaches6.Text = strTabVocab(15)      'Produit
                lblTaches7.Text = LireChaine(230)      'N° BS
                lblTaches8.Text = LireChaine(204)      'Interlocuteur
                lblTaches9.Text = LireChaine(403)      'Demandé le
                lblTaches13.Text = strTabVocab(2)      'Zone
                lblTaches14.Text = strTabVocab(3)      'Secteur
                lblTaches15.Text = LireChaine(249)     'Qté (Déc)
                lblTaches16.Text = strTabVocab(0)      'Affaire

                'Remplissage du combo BS
                RemplirC1Combo(C1Cbo_BS, strTabVocab(11),
                     "BS", 3,
                     strTabVocab(11) & ";" & strTabVocab(0) & ";" & LireChaine(314),
                     "num_bs,id_elem,objet",
                     "where etat <> 2", "num_bs", True, False, False, False)

                'Remplissage du combo interlocuteur
                RemplirC1Combo(C1Cbo_Dem, LireChaine(313),
                     "intervenants", 3,
                     LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(142),
                     "id_int,nom_int,prenom_int",
                    "where present = 1", "id_int", True, False, False, False)
                ' The frame is shown only after both combos are filled.
                FraEdition13.Visible = True
            Case enumTypeCh.avilots
                Text = LireChaine(562)
                LblLot1.Text = LireChaine(887)   'Lot 1
                LblLot2.Text = LireChaine(888)   'Lot 2
                LblLot3.Text = LireChaine(326)  'Nature
                LblLot4.Text = LireChaine(434)  'Volume
                LblLot5.Text = strTabVocab(2)   'Zone
                LblLot6.Text = strTabVocab(3)  'secteur
                LblLot7.Text = LireChaine(235)  'réf chantier
                FraEdition3.Visible = True

            ' The eight piece labels mix vocabulary and numbered strings; lblPiece0 is the only
            ' one taken from strTabVocab.
            Case enumTypeCh.avipiece
                Text = LireChaine(562)
                lblPiece0.Text = strTabVocab(15)  'produit
                lblPiece1.Text = LireChaine(29)  'date
                lblPiece2.Text = LireChaine(115)  'commentaire...
                lblPiece3.Text = LireChaine(471)  'type de pièce : contrôle, devis, avoir, facture acompte, prestation, facture
                lblPiece4.Text = LireChaine(835)    'Date de réception
                lblPiece5.Text = LireChaine(836)    'Date re lettre
                lblPiece6.Text = LireChaine(837)    'Renouvel 100%
                lblPiece7.Text = LireChaine(841)    'Date validation
                FraEdition10.Visible = True

            ' artrapide and artid share FraEdition1 and labels 10 to 12; they differ only in the
            ' caption and in the string used for lblTaches11.
            Case enumTypeCh.artrapide
                Text = LireChaine(220)  'création de tâches rapide
                lblTaches10.Text = LireChaine(219)  'objet
                lblTaches11.Text = LireChaine(204)  'interlocuteur
                lblTaches12.Text = LireChaine(31)   'date limite
                FraEdition1.Visible = True

            Case enumTypeCh.artid
                Text = LireChaine(336)  'création de rai
                lblTaches10.Text = LireChaine(219)  'objet
                lblTaches11.Text = LireChaine(183)  'demandeur
                lblTaches12.Text = LireChaine(31)   'date limite
                FraEdition1.Visible = True

            ' Two choice types share this frame, and lblTaches18 is chosen below by comparing the
            ' raw value to 5 rather than to an enum member.
            Case enumTypeCh.tach, enumTypeCh.evt
                Text = LireChaine(341)  'Tache
                ' For example, with vgTypeChoixG equal to 5 the label gets string 104; any other
                ' value reaching this case gives string 28.
                If vgTypeChoixG = 5 Then
                    lblTaches18.Text = LireChaine(104)  'Interlocuteur
                Else
                    lblTaches18.Text = LireChaine(28)  'Date
                End If
                lblTaches19.Text = LireChaine(114)   'Durée
                lblTaches20.Text = LireChaine(101)   'Affaire
                lblTaches21.Text = LireChaine(103)   'Objet
                lblTaches22.Text = LireChaine(321)   'Texte journal
                lblTaches23.Text = LireChaine(300)   'Type texte
                lblTaches24.Text = LireChaine(123)   'Motif
                lblTaches25.Text = LireChaine(338)   'Coût passé
                lblTaches26.Text = LireChaine(102)   'Coût prévu
                lblTaches27.Text = LireChaine(31)   'Date Limite

                ' Fills the currency and unit combos from the devises and u_stocks tables, keyed
                ' on id_devise and id_unit, with identical flags for both. This runs on every call
                ' in this case.
                RemplirCbo("devises", "id_devise", "", CboFK2, True, False, True)
                RemplirCbo("u_stocks", "id_unit", "", CboFK3, True, False, True)

                FraEdition4.Visible = True

            ' This frame's first label comes from vocabulary entry 0, the same entry used for the
            ' affaire labels of the avibs and event cases.
            Case enumTypeCh.tacheFollowTask
                Text = LireChaine(342)  'Affectation
                lblTaches28.Text = strTabVocab(0)   'affaire
                lblTaches29.Text = LireChaine(204)   'Interlocuteur
                lblTaches30.Text = LireChaine(31)   'date limite
                FraEdition5.Visible = True

            ' tachInEvt and evtFollowTask share the event frame, caption 764 and all five labels.
            Case enumTypeCh.tachInEvt, enumTypeCh.evtFollowTask
                Text = LireChaine(764)  'Evènement
                lblTaches60.Text = LireChaine(219)  'Objet
                lblTaches61.Text = LireChaine(204)  'Tiers
                lblTaches62.Text = LireChaine(314)  'Lieu
                lblTaches63.Text = LireChaine(183)  'Responsable
                lblTaches64.Text = strTabVocab(0)   'Affaire
                FraEdition8.Visible = True

            ' Act and mailing share this frame and caption. A value of 8 additionally enables
            ' seven TxtTaches boxes (26 to 28 and 30 to 33, skipping 29); otherwise their enabled
            ' state is left unchanged.
            Case enumTypeCh.act, enumTypeCh.mailing
                Me.Text = LireChaine(562)
                lblTaches33.Text = LireChaine(28)   'Date
                lblTaches32.Text = LireChaine(121)  'commercial
                lblTaches31.Text = LireChaine(29)   'Tiers
                lblTaches34.Text = LireChaine(558)  'Interlocuteurs
                lblTaches35.Text = LireChaine(309)  'Adresse client
                lblTaches36.Text = LireChaine(91)   'Adresse livraison
                lblTaches37.Text = LireChaine(35)   'Code personnalisé
                lblTaches38.Text = LireChaine(122)   'Foncti° interloc

                ' The test uses the raw number 8, so whichever of the two enum members has that
                ' value is the one that unlocks the boxes.
                If vgTypeChoixG = 8 Then
                    TxtTaches26.Enabled = True
                    TxtTaches27.Enabled = True
                    TxtTaches28.Enabled = True
                    TxtTaches30.Enabled = True
                    TxtTaches31.Enabled = True
                    TxtTaches32.Enabled = True
                    TxtTaches33.Enabled = True
                End If
                FraEdition6.Visible = True

            ' The business case labels its six fields from numbered strings only and, unlike the
            ' event and follow-task cases, does not use strTabVocab.
            Case enumTypeCh.aff
                Text = LireChaine(582)  'Affaires
                lblTaches44.Text = LireChaine(28)   'Date
                lblTaches39.Text = LireChaine(121)  'commercial
                lblTaches40.Text = LireChaine(29)   'Tiers
                lblTaches41.Text = LireChaine(309)  'Libellé
                lblTaches42.Text = LireChaine(580)  'Montant
                lblTaches43.Text = LireChaine(581)  'Statut
                FraEdition7.Visible = True

            ' The works frame gets seven labels, all from LireChaine, and no combo is filled for
            ' it.
            Case enumTypeCh.travaux
                Text = LireChaine(733)  'Travaux
                lblTaches53.Text = LireChaine(88) 'Nom
                lblTaches54.Text = LireChaine(142)   'Prénom
                lblTaches55.Text = LireChaine(734)  'Qualification
                lblTaches56.Text = LireChaine(95)  'statut
                lblTaches57.Text = LireChaine(735)  'client
                lblTaches58.Text = LireChaine(96)   'interlocuteurs
                lblTaches59.Text = LireChaine(97)  'activité
                FraEdition9.Visible = True

        End Select

        'Initialisation du bouton parcourrir du mémo vocal
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        ' Runs after the Select for every choice type, including unmatched ones. The two buttons
        ' differ only in the second argument, 2 versus 3, while both pass zero for the last two.
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
    End Sub

End Class

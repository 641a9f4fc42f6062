Option Strict Off
Option Explicit On
''' <summary>
''' Administrator login form that reads AdStocks.ini on load and stores the database type, name and
''' credentials in shared globals. For Access-type databases it also prepares a partial connection
''' string. On validation, CmdVA0_Click builds vgstrConnexionBdd from those globals according to the
''' type. It then looks up an admin user matching the entered name and password, sets iLangage from
''' that user and opens FrmAdmin_AdStocks. Any failure to read the ini shows message 5 and ends the
''' process.
''' </summary>
Friend Class frmMdP
    Inherits System.Windows.Forms.Form


    Private Sub frmMdP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        StrLineFeed = Chr(13) & Chr(10)

        iLangage = 0

        ' Only an exact command line of "1" selects language 1; anything else keeps 0.
        If Command().ToString = "1" Then iLangage = 1

        ImgCle.Image = My.Resources.ico1.ToBitmap
        CmdVA0.Image = My.Resources.ico2.ToBitmap
        CmdVA0.Cursor = Windows.Forms.Cursors.Hand

        CmdVA1.Image = My.Resources.ico3.ToBitmap
        CmdVA1.Cursor = Windows.Forms.Cursors.Hand

        LblMdP0.Text = LireChaine(8)
        LblMdP1.Text = LireChaine(21)

        TxtMdP0.Text = "ADS"
        TxtMdP1.Text = "ADS"

        OuvertureFichierIni()

    End Sub

    Private Sub OuvertureFichierIni()

        Dim ofs As Object, oText As Object
        Dim fini As Boolean
        Dim stRegistre As String

        fini = False

        ' The ini is opened by relative name, so it must be in this current directory.
        RepertoireApplication = System.IO.Directory.GetCurrentDirectory()

        On Error GoTo Erreur

        ofs = CreateObject("Scripting.FileSystemObject")
        ' Mode 1 opens for reading, and 0 means a missing file is not created, so it raises an
        ' error and jumps to Erreur.
        oText = ofs.OpenTextFile("AdStocks.ini", 1, 0)

        '-----> Lecture Fichier Ini
        Do While Not oText.AtEndOfStream And Not fini
            stRegistre = oText.ReadLine
            If Microsoft.VisualBasic.Mid(stRegistre, 1, 6) = "[INFO]" Then

                stRegistre = oText.ReadLine
                ' The value starts at character 10, so the key and its separator must fill exactly
                ' 9 characters; a non-numeric value makes CShort fail and jumps to Erreur.
                TypeBaseDeDonnees = CShort(Microsoft.VisualBasic.Mid(stRegistre, 10))
                stRegistre = oText.ReadLine
                NomBaseDeDonnees = Trim(Microsoft.VisualBasic.Mid(stRegistre, 9))

                ' Types 0, -1 and 4 are all handled as a file-based Access database.
                If TypeBaseDeDonnees = 0 Or TypeBaseDeDonnees = -1 Or TypeBaseDeDonnees = 4 Then
                    MdPStr4 = "e"
                    MdPStr1 = ChrW(212)
                    MdPStr3 = "v"
                    ' The connection string is left incomplete here; the rest is appended in
                    ' CmdVA0_Click from the MdPStr fields.
                    ChaineCo = "Provider=" & strObtenirProviderACE()
                    ChaineCo = ChaineCo & ";data source="

                    ChaineCo = ChaineCo & CStr(NomBaseDeDonnees) & ";Jet OLEDB" 'Connexion à une base Access de version jet4.o
                    ChaineCo = ChaineCo & ":Database P" 'Connexion à une base Access de version jet4.o

                    ChaineCo = ChaineCo & "assw"
                    MdPStr2 = "A"
                    MdPStr2 = MdPStr2 & MdPStr3
                    ChaineCo = ChaineCo & "ord="
                    ' Normalizing to 0 sends all three Access types through Case 0 in the click
                    ' handler.
                    TypeBaseDeDonnees = 0

                Else
                    ' Other types read three more lines in fixed order: server from character 13,
                    ' then user and password, each from character 8.
                    stRegistre = oText.ReadLine
                    NomServeur = Trim(Microsoft.VisualBasic.Mid(stRegistre, 13))

                    stRegistre = oText.ReadLine
                    NomUser = Trim(Microsoft.VisualBasic.Mid(stRegistre, 8))

                    stRegistre = oText.ReadLine
                    PasswordUser = Trim(Microsoft.VisualBasic.Mid(stRegistre, 8))
                End If

                fini = True
            End If
        Loop

        oText.Close()

        ' No [INFO] header found ends the program after message 5.
        If fini = False Then

            Call Message(5)
            End
        End If

        Exit Sub
Erreur:
        Call Message(5)
        End

    End Sub

    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click

        Dim ODataSet As DataSet
        Dim strChaineCo As String

        ' Both fields are uppercased before the query, so stored names and passwords must match in
        ' upper case.
        TxtMdP0.Text = UCase(TxtMdP0.Text)
        TxtMdP1.Text = UCase(TxtMdP1.Text)

        ' Only types 0, 1, 2 and 4 set a connection string; any other value leaves
        ' vgstrConnexionBdd unchanged.
        Select Case TypeBaseDeDonnees
            Case 0
                strChaineCo = ChaineCo & MdPStr1
                strChaineCo = strChaineCo & " "
                strChaineCo = strChaineCo & MdPStr2
                vgstrConnexionBdd = strChaineCo & MdPStr4

            Case 1
                vgstrConnexionBdd = "provider=SQLOLEDB;Server=" & NomServeur & ";database=" & NomBaseDeDonnees & ";UID=" & NomUser & ";Password=" & PasswordUser

            Case 2
                vgstrConnexionBdd = "provider=OraOLEDB.Oracle;Data Source=" & NomServeur & ";User ID=" & NomUser & ";Password=" & PasswordUser & ";OLEDB.NET=True;"

            Case 4
                vgstrConnexionBdd = "Provider=" & strObtenirProviderACE() & ";Data Source=" & NomBaseDeDonnees & ";Persist Security Info=False;"

        End Select

        ' The query selects the langage of a user with dr_admin = 1 and the entered name and
        ' password, each passed through FcStr.
        Try

            'Ouverture de la base de donnees
            Call OuvrirDataSet("select langage from utilisateurs where nom=" & FcStr(TxtMdP0.Text) & " and mdp=" & FcStr(TxtMdP1.Text) & " and dr_admin=1", ODataSet)

            ' No row means wrong credentials or a non-admin user, so message 28 is shown and focus
            ' returns to the name box.
            If ODataSet.Tables(0).Rows.Count = 0 Then
                ODataSet.Dispose()
                Call Message(28)
                TxtMdP0.Focus()

                Exit Sub
            Else

                ' A non-numeric langage keeps the language chosen from the command line.
                If IsNumeric(ODataSet.Tables(0).Rows(0)(0)) Then iLangage = ODataSet.Tables(0).Rows(0)(0)
                ODataSet.Dispose()

                Me.Hide()
                vgFrmPrincipale = New FrmAdmin_AdStocks
                vgFrmPrincipale.Show()

            End If
        Catch

            ' Any exception, such as a failed connection, shows message 29 and leaves the form
            ' open for another try.
            Call Message(29)

        End Try

    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns the ACE provider name with the highest two-digit number at characters 21–22, e.g.
    ''' Microsoft.ACE.OLEDB.16.0 beats Microsoft.ACE.OLEDB.12.0; with no ACE provider it returns
    ''' Nothing.
    ''' </summary>
    Private Function strObtenirProviderACE() As String

        Dim MyEnumerator As New OleDb.OleDbEnumerator
        Dim dr As DataRow
        Dim iVersionJet As Int16

        iVersionJet = 0

        For Each dr In MyEnumerator.GetElements.Rows
            If Microsoft.VisualBasic.Mid(dr(0), 1, 19) = "Microsoft.ACE.OLEDB" Then
                If iVersionJet < CInt(Microsoft.VisualBasic.Mid(dr(0), 21, 2)) Then
                    iVersionJet = CType(Microsoft.VisualBasic.Mid(dr(0), 21, 2), Integer)
                    strObtenirProviderACE = dr(0)
                End If
            End If
        Next

    End Function

End Class

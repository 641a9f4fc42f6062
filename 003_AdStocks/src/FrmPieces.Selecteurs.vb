' Handlers for the parts form's picker buttons, the part search, and activation and closing. Each
' picker follows the same pattern: it sets shared module-level values such as NumDElem and
' SelectGroupe, then shows a modal dialog. After the dialog closes, it reads the global
' RetourValide rather than the dialog's own result, and either copies the dialog's two choice
' labels into a pair of text boxes or clears them. The part search hands its chosen identifier
' back through vgIdPiece. Activation reloads the grid when vgBoolCalcEcrPiece is set.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Partial Friend Class FrmPieces
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public WithEvents TlbFct0 As System.Windows.Forms.ToolStrip
	Public WithEvents TlbFct0_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFct1 As System.Windows.Forms.ToolStrip
	Public WithEvents TlbFct1_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents LblPiece As System.Windows.Forms.Label
	Public WithEvents CmdPiece As System.Windows.Forms.Button
	Public WithEvents TxtPieceCh As System.Windows.Forms.TextBox
	Public WithEvents LblPieces21 As System.Windows.Forms.Label
	Public WithEvents TxtPieces10 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces9 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces8 As System.Windows.Forms.TextBox
	Public WithEvents LblPieces10 As System.Windows.Forms.Label
	Public WithEvents LblPieces9 As System.Windows.Forms.Label
	Public WithEvents LblPieces8 As System.Windows.Forms.Label
	Public WithEvents LblPieces23 As System.Windows.Forms.Label
	Public WithEvents LblPieces22 As System.Windows.Forms.Label
	Public WithEvents TxtPieces24 As System.Windows.Forms.TextBox
	Public WithEvents LblPieces24 As System.Windows.Forms.Label
	Public WithEvents LblStock As System.Windows.Forms.Label
	Public WithEvents LblLots As System.Windows.Forms.Label
#End Region

#Region "Procedures gerant les infos de la fiche"
    Private Sub CmdFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFam.Click
        Dim oFrmDArboElem As FrmDArboElem

        ' NumDElem and SelectGroupe are set before the dialog is created and shown, so they are
        ' already in place while it runs; this handler uses 6 where the other picker uses 10.
        NumDElem = 6
        SelectGroupe = False
        oFrmDArboElem = New FrmDArboElem
        oFrmDArboElem.ShowDialog()
        ' RetourValide is a shared flag rather than the ShowDialog return value. On cancel, both
        ' fields are emptied so no stale code and label remain.
        If RetourValide Then
            TxtPieces3.Text = oFrmDArboElem.LblChoix0.Text
            TxtPieces4.Text = oFrmDArboElem.LblChoix1.Text
        Else
            TxtPieces3.Text = ""
            TxtPieces4.Text = ""
        End If
        ' The dialog is closed and disposed only after its labels have been copied, because they
        ' are read from the still-live instance.
        oFrmDArboElem.Close()
        oFrmDArboElem.Dispose()
    End Sub
    Private Sub CmdImage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdImage.Click

        ComDImageOpen.FileName = TxtPieces15.Text
        ComDImageOpen.Title = LireChaine(58)
        ComDImageOpen.Filter = LireChaine(59)
        ComDImageOpen.FilterIndex = 1
        ' The error handler is installed only around the dialog. Whether it succeeds or fails, the
        ' working directory is reset to RepertoireApplication, since browsing may have changed it.
        On Error GoTo L0
        ComDImageOpen.ShowDialog()
        TxtPieces15.Text = ComDImageOpen.FileName
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
        Exit Sub
L0:
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
    End Sub
    Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
        Dim oFrmDArboElem As FrmDArboElem

        SelectGroupe = False
        NumDElem = 10
        oFrmDArboElem = New FrmDArboElem
        oFrmDArboElem.ShowDialog()
        If RetourValide Then
            TxtPieces18.Text = oFrmDArboElem.LblChoix0.Text
            TxtPieces19.Text = oFrmDArboElem.LblChoix1.Text
            ' When NumActionEnCours is 4, TxtPieces7 is left as it is in both branches.
            If NumActionEnCours <> 4 Then
                TxtPieces7.Enabled = True
            End If
        Else
            TxtPieces18.Text = ""
            TxtPieces19.Text = ""
            If NumActionEnCours <> 4 Then
                ' Clearing the selection also forces TxtPieces7 to "0" and locks it, so it cannot
                ' hold a value without one.
                TxtPieces7.Text = "0"
                TxtPieces7.Enabled = False
            End If
        End If
        oFrmDArboElem.Close()
        oFrmDArboElem.Dispose()
    End Sub
#End Region

#Region "Procedure gerant les evenements concernant la liste des pieces et la recherche"
	Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiece.Click
        Dim oFrmCherchePiece As FrmCherchePiece

        oFrmCherchePiece = New FrmCherchePiece
        oFrmCherchePiece.ShowDialog()
        If RetourValide Then
            TxtPieceCh.Text = vgIdPiece
            ' The search restarts at index 0. The return code selects the display: -1 beeps, 1
            ' shows the single element, and 2 reloads the list filtered by the identifier; any
            ' other value does nothing.
            shIndiceRecherche = 0
            LblPiece.Text = LireChaine(486) & strTabVocab(15)
            Select Case Fsh_AffichePieceCherchee(shIndiceRecherche, True, TxtFam0, TxtFam1, TxtPieceCh)
                Case -1
                    Beep()
                Case 1
                    AfficheElement(vgIdPiece)
                Case 2
                    LecturePieces(vgIdPiece)
            End Select
        Else
            TxtPieceCh.Text = ""
        End If
        oFrmCherchePiece.Close()
        oFrmCherchePiece.Dispose()
    End Sub
    Private Sub FrmPieces_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Errors from the reload and from focusing the grid are ignored, so activation never
        ' raises.
        On Error Resume Next

        ' The grid is reloaded with an empty filter only when the flag is set and the grid is
        ' enabled.
        If vgBoolCalcEcrPiece = True And C1FGPieces.Enabled = True Then

            LecturePieces("")
        End If
        C1FGPieces.Select()
    End Sub
    Private Sub FrmPieces_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not IsNothing(oDataSetPieces) Then oDataSetPieces.Dispose()
    End Sub
#End Region

End Class

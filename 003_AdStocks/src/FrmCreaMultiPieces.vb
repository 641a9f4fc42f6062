' Lets the user enter several new parts at once in a grid and write them to the pieces and stock
' tables. Load sets captions, editable-cell styling and the unit combo. The family and location
' buttons, and per-cell buttons, open FrmDArboElem and copy its two chosen labels into the grid.
' The validate button walks the rows, inserts each valid one in its own transaction and removes it
' from the grid. Rows it rejects are kept and given a message in column 9. NumDElem, SelectGroupe
' and RetourValide are shared with the dialog flow and are set or read around each ShowDialog.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid


Friend Class FrmCreaMultiPieces
    Inherits System.Windows.Forms.Form


    Private PersoStyle As C1.Win.C1FlexGrid.CellStyle
    Private rg As C1.Win.C1FlexGrid.CellRange
    ''' <summary>
    ''' Holds the most recent chooser dialog so EditColonnes can still read its labels after
    ''' ChoixFam or ChoixMag return with False; whoever reads it must then Close and Dispose it.
    ''' </summary>
    Private vFrmDArboElem As FrmDArboElem

	Private Sub CreaMultiPieces_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Dim rg As C1.Win.C1FlexGrid.CellRange
        Dim csSerie As C1.Win.C1FlexGrid.CellStyle

        Me.Text = LireChaine(873)

        Call Obj_Res_AdStocks.InitBouton(CmdVA0, CShort(2))
        Call Obj_Res_AdStocks.InitBouton(CmdVA1, CShort(3))

        Me.LblFamille.Text = LireChaine(874) & " " & strTabVocab(9) & " / " & strTabVocab(8)
        Me.LblMag.Text = LireChaine(874) & " " & strTabVocab(2) & " / " & strTabVocab(3)


        ' The grid's editor style is renamed, recoloured and applied to columns 0-1, 4-5 and 8
        ' from row 1 down, marking the typed-in cells; the ranges use the row count at load time,
        ' so only rows existing then get this style.
        csSerie = Me.C1FGPieces.Styles(CellStyleEnum.Editor)
        csSerie.Name = "EditionStyle"

        csSerie.ForeColor = System.Drawing.Color.DarkRed
        csSerie.BackColor = System.Drawing.Color.LightYellow

        rg = Me.C1FGPieces.GetCellRange(1, 0, Me.C1FGPieces.Rows.Count - 1, 1)
        rg.Style = csSerie
        rg = Me.C1FGPieces.GetCellRange(1, 4, Me.C1FGPieces.Rows.Count - 1, 5)
        rg.Style = csSerie
        rg = Me.C1FGPieces.GetCellRange(1, 8, Me.C1FGPieces.Rows.Count - 1, 8)
        rg.Style = csSerie

        Me.C1FGPieces.Cols(0).Caption = strTabVocab(15)
        Me.C1FGPieces.Cols(1).Caption = LireChaine(29)
        Me.C1FGPieces.Cols(2).Caption = strTabVocab(9)
        Me.C1FGPieces.Cols(3).Caption = strTabVocab(8)
        Me.C1FGPieces.Cols(4).Caption = LireChaine(614)
        Me.C1FGPieces.Cols(5).Caption = LireChaine(115)
        Me.C1FGPieces.Cols(6).Caption = strTabVocab(2)
        Me.C1FGPieces.Cols(7).Caption = strTabVocab(3)
        Me.C1FGPieces.Cols(8).Caption = LireChaine(613)

        ' Column 4 is named so RemplirColComboUniteStock can find it by name; a ComboList of "..."
        ' makes C1FlexGrid show an ellipsis button that raises CellButtonClick instead of a
        ' dropdown.
        Me.C1FGPieces.Cols(4).Name = "UniteStock"
        Me.C1FGPieces.Cols("UniteStock").AllowEditing = True
        RemplirColComboUniteStock()
        Me.C1FGPieces.Cols(2).ComboList = "..."
        Me.C1FGPieces.Cols(3).ComboList = "..."
        Me.C1FGPieces.Cols(6).ComboList = "..."
        Me.C1FGPieces.Cols(7).ComboList = "..."

        ' The form spans the primary screen's full width; the Resize handler then lays out the
        ' grid and buttons to fit.
        Me.Left = 0
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width


    End Sub
    Private Sub RemplirColComboUniteStock()
        Dim strChaineCombo As String
        Dim iRow As Integer
        Dim RSUnite As DataSet

        ' The list starts with a space so a blank unit is the first choice; each id_unit is
        ' appended after a pipe, so units KG and L give " |KG|L".
        strChaineCombo = " "
        Call OuvrirDataSet("select id_unit from u_stocks order by id_unit", RSUnite)
        For iRow = 0 To RSUnite.Tables(0).Rows.Count - 1
            strChaineCombo = strChaineCombo & "|" & RSUnite.Tables(0).Rows(iRow).Item(0)
        Next iRow
        Me.C1FGPieces.Cols("UniteStock").ComboList = strChaineCombo
        RSUnite.Dispose()
    End Sub

    Private Sub CreaMultiPieces_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Resize
        ' WindowState 1 is Minimized, when the client area is too small to lay out; errors from
        ' setting sizes are ignored.
        If eventSender.Windowstate <> 1 Then
            On Error Resume Next
            Me.C1FGPieces.Height = Me.ClientSize.Height - Me.C1FGPieces.Top - Me.CmdVA0.Height - 10
            Me.C1FGPieces.Width = Me.ClientSize.Width - Me.C1FGPieces.Left * 2

            Me.CmdVA0.Top = (Me.C1FGPieces.Top + Me.C1FGPieces.Height) + 5
            Me.CmdVA1.Top = Me.CmdVA0.Top
            ' The buttons are placed around the grid's midpoint: with a grid 1000 wide, CmdVA0
            ' sits at 420 and CmdVA1 at 580.
            Me.CmdVA0.Left = (Me.C1FGPieces.Width / 2) - 80
            Me.CmdVA1.Left = Me.CmdVA0.Left + 160

        End If
    End Sub

    Private Sub CmdGrFam0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGrFam0.Click
        Dim iRow As Short

        ' ChoixFam(True) fills the text boxes and closes the dialog itself; only rows whose column
        ' 0 is empty receive the chosen family, so rows that already have a code keep their own.
        Call ChoixFam(True)
        If RetourValide Then
            For iRow = 1 To Me.C1FGPieces.Rows.Count - 1
                If Me.C1FGPieces.Item(iRow, 0) = "" Then
                    Me.C1FGPieces.Item(iRow, 2) = Me.TxtFam0.Text
                    Me.C1FGPieces.Item(iRow, 3) = Me.TxtFam1.Text
                End If
            Next iRow
        End If

    End Sub
    Private Sub ChoixFam(ByVal vboolTraitementGlobal As Boolean)
        ' These shared values are assigned before the dialog is created; 6 is used here and 10 in
        ' ChoixMag. With vboolTraitementGlobal False the dialog stays open in vFrmDArboElem for
        ' the caller to read and close.
        NumDElem = 6
        SelectGroupe = False

        vFrmDArboElem = New FrmDArboElem
        Call vFrmDArboElem.ShowDialog()

        If vboolTraitementGlobal Then
            If RetourValide Then
                Me.TxtFam0.Text = vFrmDArboElem.LblChoix0.Text
                Me.TxtFam1.Text = vFrmDArboElem.LblChoix1.Text

            Else
                Me.TxtFam0.Text = ""
                Me.TxtFam1.Text = ""
            End If
            Call vFrmDArboElem.Close()
            vFrmDArboElem.Dispose()
        End If

    End Sub

    Private Sub cmdEmp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEmp.Click
        Dim iRow As Short

        ' Works like the family button, but copies the location pair into columns 6 and 7.
        Call ChoixMag(True)
        If RetourValide Then
            For iRow = 1 To Me.C1FGPieces.Rows.Count - 1
                If Me.C1FGPieces.Item(iRow, 0) = "" Then
                    Me.C1FGPieces.Item(iRow, 6) = Me.TxtMag.Text
                    Me.C1FGPieces.Item(iRow, 7) = Me.TxtAdr.Text
                End If
            Next iRow
        End If

    End Sub
    Private Sub ChoixMag(ByVal vboolTraitementGlobal As Boolean)
        SelectGroupe = False
        NumDElem = 10

        vFrmDArboElem = New FrmDArboElem
        Call vFrmDArboElem.ShowDialog()

        If vboolTraitementGlobal Then
            If RetourValide Then
                Me.TxtMag.Text = vFrmDArboElem.LblChoix0.Text
                Me.TxtAdr.Text = vFrmDArboElem.LblChoix1.Text
            Else
                Me.TxtMag.Text = ""
                Me.TxtAdr.Text = ""
            End If
            Call vFrmDArboElem.Close()
            vFrmDArboElem.Dispose()
        End If

    End Sub

	Private Sub CmdVA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA1.Click
		Me.Close()
	End Sub

    Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim i As Short
        Dim strIdPiece As String
        Dim decQte As Decimal
        Dim strIdPieceNewFormat As String
        Dim strIdMag As String
        Dim strIdAdr As String
        Dim boolATraiter As Boolean
        Dim boolReponse As Boolean


        ' Nothing is processed unless the user confirms.
        If Obj_Res_AdStocks.Dialogue(872, 875) Then

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            boolReponse = False

            ' i only advances when a row is kept; a successfully inserted row is removed, so the
            ' next row moves up to index i.
            i = 1

            Do While i < Me.C1FGPieces.Rows.Count
                ' A row needs both column 0 and column 1; if only one is filled it gets message
                ' 881, and fully empty rows are skipped silently.
                If Trim(CStr(Me.C1FGPieces.Item(i, 0))) <> "" And Trim(CStr(Me.C1FGPieces.Item(i, 1))) <> "" Then
                    ' Empty quantity and column 8 default to "0" so the numeric check can pass.
                    If IsNothing(Me.C1FGPieces.Item(i, 5)) Then Me.C1FGPieces.Item(i, 5) = "0"
                    If IsNothing(Me.C1FGPieces.Item(i, 8)) Then Me.C1FGPieces.Item(i, 8) = "0"
                    If IsNumeric(Me.C1FGPieces.Item(i, 5)) And IsNumeric(Me.C1FGPieces.Item(i, 8)) Then
                        decQte = Me.C1FGPieces.Item(i, 5)
                        ' A positive quantity needs a location in column 6; zero needs none.
                        ' Quantity 5 with no location, or any negative quantity, gets message 879.
                        If (decQte > 0 And Me.C1FGPieces.Item(i, 6) <> "") Or decQte = 0 Then
                            strIdPiece = Trim(CStr(Me.C1FGPieces.Item(i, 0)))
                            If Not PieceExisteDeja(strIdPiece) Then

                                boolATraiter = True
                                ' Unless vgGestCB is 1, the code itself is used as the barcode and
                                ' an existing barcode rejects the row with 854. Otherwise numbers
                                ' are drawn from ProchainCBPiece, incrementing
                                ' configuration.ack_mail each time, until one is unused. This
                                ' update runs outside the row transaction.
                                If vgGestCB <> 1 Then
                                    strIdPieceNewFormat = strIdPiece
                                    If CBExisteDeja(0, FcStr(strIdPieceNewFormat)) Then boolATraiter = False
                                Else
                                    Do
                                        strIdPieceNewFormat = ProchainCBPiece()
                                        Call ExecuteSQL("update configuration set ack_mail=ack_mail+1")
                                    Loop While CBExisteDeja(0, FcStr(strIdPieceNewFormat))
                                End If

                                If boolATraiter Then
                                    ' From here strIdPiece holds the quoted literal for the
                                    ' inserts, while PieceExisteDeja was given the raw code.
                                    strIdPiece = FcStr(strIdPiece)

                                    strIdMag = FcStr(Trim(CStr(Me.C1FGPieces.Item(i, 6))))
                                    strIdAdr = FcStr(Trim(CStr(Me.C1FGPieces.Item(i, 7))))

                                    ' Each row has its own transaction, so its pieces row and,
                                    ' when the quantity is positive, its stock row commit or roll
                                    ' back together. The pieces insert takes grid columns 4, 2, 3,
                                    ' 1, the barcode, 8, 5, today's date and location 6/7 by
                                    ' position.
                                    vgTransaction = vgConnexion.BeginTransaction

                                    Try
                                        Call ExecuteSQL("insert into pieces values(" & strIdPiece & ",null," & FcStr(Trim(CStr(Me.C1FGPieces.Item(i, 4)))) & "," & FcStr(Trim(CStr(Me.C1FGPieces.Item(i, 2)))) & "," & FcStr(Trim(CStr(Me.C1FGPieces.Item(i, 3)))) & ",null," & FcStr(Trim(CStr(Me.C1FGPieces.Item(i, 1)))) & "," & FcStr(strIdPieceNewFormat) & ",null,null,null,null," & FcNum(Me.C1FGPieces.Item(i, 8)) & "," & FcNum(Me.C1FGPieces.Item(i, 5)) & ",0,1,0,0,0,0,0,0," & FcDate(1, Today) & ",null," & strIdMag & "," & strIdAdr & ",0,0,1,1,null,0,0)")

                                        If decQte > 0 Then
                                            Call ExecuteSQL("insert into stock values(" & strIdPiece & "," & strIdMag & "," & strIdAdr & "," & FcNum(decQte) & ")")
                                        End If

                                        'Validation de la transaction
                                        vgTransaction.Commit()

                                    Catch

                                        ' A failure rolls back only this row, marks it with 877
                                        ' and leaves the whole handler. Rows committed earlier
                                        ' stay removed and later rows are untouched. The cursor
                                        ' reset and vgBoolCalcEcrPiece are skipped on this path.
                                        vgTransaction.Rollback()
                                        Call Obj_Res_AdStocks.Message(285)
                                        Me.C1FGPieces.Item(i, 9) = LireChaine(877)
                                        Exit Sub

                                    End Try

                                    ' Removal shifts the following row into index i, which is why
                                    ' i is not incremented here.
                                    Me.C1FGPieces.RemoveItem(i)

                                Else
                                    Me.C1FGPieces.Item(i, 9) = LireChaine(854)
                                    i = i + 1
                                    boolReponse = True
                                End If
                            Else
                                Me.C1FGPieces.Item(i, 9) = LireChaine(878)
                                i = i + 1
                                boolReponse = True
                            End If
                        Else
                            Me.C1FGPieces.Item(i, 9) = LireChaine(879)
                            i = i + 1
                            boolReponse = True
                        End If
                    Else
                        Me.C1FGPieces.Item(i, 9) = LireChaine(880)
                        i = i + 1
                        boolReponse = True
                    End If
                Else
                    If Me.C1FGPieces.Item(i, 0) <> "" Or Me.C1FGPieces.Item(i, 1) <> "" Then
                        Me.C1FGPieces.Item(i, 9) = LireChaine(881)
                        boolReponse = True
                    End If
                    i = i + 1
                End If

            Loop

            Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' Set after every completed loop, whether or not any row was inserted.
            vgBoolCalcEcrPiece = True


            ' If any row was left with a message, the form stays open after message 876 so the
            ' rows can be corrected; otherwise it closes.
            If boolReponse Then
                Call Obj_Res_AdStocks.Message(876)
            Else
                Me.Close()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Quotes the code itself, so it expects the raw code, and returns True when at least one
    ''' matching row exists.
    ''' </summary>
    Private Function PieceExisteDeja(ByVal strIdPiece As String) As Boolean
        Dim RS As DataSet

        Call OuvrirDataSet("select id_piece from pieces where id_piece=" & FcStr(strIdPiece), RS)
        If RS.Tables(0).Rows.Count > 0 Then PieceExisteDeja = True Else PieceExisteDeja = False
        RS.Dispose()
    End Function
    Private Sub C1FGPieces_AfterEdit(ByVal eventSender As System.Object, ByVal eventArgs As RowColEventArgs) Handles C1FGPieces.AfterEdit
        With Me.C1FGPieces
            ' Codes are stored trimmed and upper-cased, and column 1 is trimmed. A positive
            ' quantity with no location opens the location chooser for that row at once.
            If .Col = 0 Then
                .Item(.Row, 0) = UCase(Trim(.Item(.Row, 0)))
            ElseIf .Col = 1 Then
                .Item(.Row, 1) = Trim(.Item(.Row, 1))
            ElseIf .Col = 5 Then
                If IsNumeric(.Item(.Row, 5)) Then
                    If CDec(.Item(.Row, 5)) > 0 Then
                        If .Item(.Row, 6) = "" Then Call EditColonnes(.Row, 6)
                    End If
                End If
            End If
        End With
    End Sub


    Private Sub C1FGPieces_CellButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As RowColEventArgs) Handles C1FGPieces.CellButtonClick
        Call EditColonnes(Me.C1FGPieces.Row, Me.C1FGPieces.Col)

    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles C1FGPieces.DoubleClick
        ' Row 0 is the header, so double-clicking it does nothing.
        If Me.C1FGPieces.Row > 0 Then Call EditColonnes(Me.C1FGPieces.Row, Me.C1FGPieces.Col)
    End Sub

    ''' <summary>
    ''' Only columns 2-3 (family) and 6-7 (location) react; either column of a pair fills both from
    ''' the dialog's two labels. The dialog is closed here because ChoixFam and ChoixMag with False
    ''' leave it open.
    ''' </summary>
    Private Sub EditColonnes(ByVal iLigne As Integer, ByVal iCol As Integer)
        If iCol = 2 Or iCol = 3 Then
            Call ChoixFam(False)
            If RetourValide Then
                Me.C1FGPieces.Item(iLigne, 2) = vFrmDArboElem.LblChoix0.Text
                Me.C1FGPieces.Item(iLigne, 3) = vFrmDArboElem.LblChoix1.Text
            End If
            Call vFrmDArboElem.Close()
            vFrmDArboElem.Dispose()
        Else
            If iCol = 6 Or iCol = 7 Then
                Call ChoixMag(False)
                If RetourValide Then
                    Me.C1FGPieces.Item(iLigne, 6) = vFrmDArboElem.LblChoix0.Text
                    Me.C1FGPieces.Item(iLigne, 7) = vFrmDArboElem.LblChoix1.Text
                End If
                Call vFrmDArboElem.Close()
                vFrmDArboElem.Dispose()
            End If
        End If



    End Sub

    
End Class

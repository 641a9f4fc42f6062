''' <summary>
''' Form that shows the lots for the piece id held in vgIdPiece_Info in one grid, one row per lot by
''' ascending expiry date, and fits the window to the grid. Load sets captions and grid options;
''' RemplirC1FGLots must then be called to fill the rows.
''' </summary>
Friend Class FrmAfficheLots
#Region "Initialisation"
    Private Sub FrmAfficheLots_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(889)
        Me.C1FGLots.Cols(0).Caption = LireChaine(887)
        Me.C1FGLots.Cols(1).Caption = LireChaine(888)
        Me.C1FGLots.Cols(2).Caption = LireChaine(235)
        Me.C1FGLots.Cols(3).Caption = strTabVocab(2)
        Me.C1FGLots.Cols(4).Caption = strTabVocab(3)

        Init_C1FG(Me.C1FGLots, 1)
        Me.C1FGLots.ExtendLastCol = False
        Me.C1FGLots.Top = 0
        Me.C1FGLots.Left = 0
    End Sub
#End Region
    Public Sub RemplirC1FGLots()
        ' The first custom grid style is renamed and recoloured on every call, and that one object
        ' is shared by all past-dated rows.
        Dim oStyleRetard As C1.Win.C1FlexGrid.CellStyle = Me.C1FGLots.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
        With oStyleRetard
            .Name = "RetardStyle"
            .ForeColor = Color.Red
            .BackColor = Color.LightYellow
        End With
        ' Keeping only the header row stops repeated calls from appending duplicate lots.
        Me.C1FGLots.Rows.Count = 1

        Dim oDS As DataSet
        OuvrirDataSet("select numlotp,dateperemp,qterest,id_mag,id_adr from lots where id_piece=" & FcStr(vgIdPiece_Info) & " order by dateperemp asc", oDS)

        For i As Integer = 0 To oDS.Tables(0).Rows.Count - 1
            Me.C1FGLots.AddItem(oDS.Tables(0).Rows(i).Item(0) & vbTab & AfficheDate(0, oDS.Tables(0).Rows(i).Item(1)) & vbTab & AfficheNum(4, oDS.Tables(0).Rows(i).Item(2)) & vbTab & oDS.Tables(0).Rows(i).Item(3) & vbTab & oDS.Tables(0).Rows(i).Item(4))
            ' Strictly earlier than Today, so a lot expiring today is not flagged; the row just
            ' added is the last one.
            If oDS.Tables(0).Rows(i).Item(1) < Today Then
                Dim rMethode As C1.Win.C1FlexGrid.CellRange = Me.C1FGLots.GetCellRange(Me.C1FGLots.Rows.Count - 1, 0, Me.C1FGLots.Rows.Count - 1, 4)
                rMethode.Style = oStyleRetard
            End If
        Next
        oDS.Dispose()

        Me.C1FGLots.AutoSizeCols()
        ' For columns of 80, 60 and 50, the width becomes 195: a 5 margin plus the column widths.
        Me.C1FGLots.Width = 5
        For i As Integer = 0 To Me.C1FGLots.Cols.Count - 1
            Me.C1FGLots.Width = Me.C1FGLots.Width + Me.C1FGLots.Cols(i).Width
        Next
        Me.C1FGLots.Height = 5
        For i As Integer = 0 To Me.C1FGLots.Rows.Count - 1
            Me.C1FGLots.Height = Me.C1FGLots.Height + Me.C1FGLots.Rows(i).HeightDisplay
        Next
        Me.ClientSize = New Size(Me.C1FGLots.Width, Me.C1FGLots.Height)
    End Sub


End Class

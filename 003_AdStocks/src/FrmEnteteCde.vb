' Fills the budget selection combo on the order-header form. The method first sets up the C1 combo
' in add-item mode with one titled column and fixed styling. It then adds two fixed entries read
' through LireChaine. It appends one entry per budget whose etat_bud is 1. Finally it widens the
' drop-down.
Imports C1.Win
Imports System
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing

Partial Class FrmEnteteCde
    Inherits System.Windows.Forms.Form

    Public WithEvents LblCde27 As System.Windows.Forms.Label
    Public WithEvents LblCde26 As System.Windows.Forms.Label
    Public WithEvents LblCde25 As System.Windows.Forms.Label
    Public WithEvents LblCde7 As System.Windows.Forms.Label

    '===> But : Remplir le Combo Budget
#Region "Remplir le Combo Budget"
    Private Sub RemplirC1ComboBudget()
        '-----> Variable local
        Dim RdDonnees As DataSet ' Resultat de la requete
        ' Row index for the query results.
        Dim Rx As Integer

        With C1Cbo_Budget
            .ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownCombo
            .DataMode = C1.Win.C1List.DataModeEnum.AddItem
            ' Items are added as strings split on a tab, so with one column each whole string
            ' becomes one cell.
            .ClearItems() : .AddItemCols = 1 : .AddItemSeparator = Chr(9)
            .ColumnHeaders = True

            .Caption = LireChaine(109)
            ' The starting text is the same string as the first item added below, so that item
            ' shows as the default.
            .Text = LireChaine(109) ' Non

            .AddItemTitles(LireChaine(436))

            .RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
            .ScrollTrack = False

            .HeadingStyle.BackColor = Color.Peru
            .HeadingStyle.BackColor2 = Color.SeaShell
            .HeadingStyle.GradientMode = C1.Win.C1List.GradientModeEnum.Vertical

            .Style.BackColor = Color.White
            .Style.GradientMode = C1.Win.C1List.GradientModeEnum.None

            ' Typed text must match an existing item.
            .LimitToList = True

            .BackColor = Color.White
            .SelectedStyle.BackColor = Color.MediumSeaGreen
            .Styles("HighlightRow").BackColor = Color.ForestGreen
            .ExtendRightColumn = True

            .DropdownPosition = CType(3, C1.Win.C1List.DropdownPositionEnum)
            .AutoCompletion = True : .MatchEntry = C1.Win.C1List.MatchEntryEnum.Extended
            .MaxDropDownItems = 10
        End With

        ' Non
        C1Cbo_Budget.AddItem(LireChaine(109))
        ' The two fixed items come first, so budget rows start at list index 2.
        C1Cbo_Budget.AddItem(LireChaine(56))

        ' Ouverture de la table 
        OuvrirDataSet("select id_cptimp,date_inf,date_sup" & _
            " from budgets_cdes where etat_bud=1" & _
            " order by id_cptimp,date_inf desc", RdDonnees)

        ' Each entry reads as "id : start - end", for example "12 : date_inf - date_sup" formatted
        ' by AfficheDate. Rows are ordered by id and then by newest start date.
        For Rx = 0 To RdDonnees.Tables(0).Rows.Count - 1
            C1Cbo_Budget.AddItem(RdDonnees.Tables(0).Rows(Rx).Item(0) & " : " & _
            AfficheDate(0, RdDonnees.Tables(0).Rows(Rx).Item(1)) & " - " & _
            AfficheDate(0, RdDonnees.Tables(0).Rows(Rx).Item(2)))
        Next Rx
        RdDonnees.Dispose()

        ' The drop-down is twice the control's width so the longer budget entries fit.
        C1Cbo_Budget.DropDownWidth = C1Cbo_Budget.Width * 2

    End Sub
#End Region


End Class

' Stand-in for ComponentOne's C1FlexGrid control (C1.Win.C1FlexGrid.C1FlexGrid): a grid drawn by
' this control itself on a plain WinForms Control, holding its data in its own Row/Column objects
' (FlexGridModel.vb). Row 0 is the fixed header row holding the captions; there is no fixed column.
' Only the members the program calls are here.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Globalization

Namespace C1.Win.C1FlexGrid

    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Friend Const DefaultColWidth As Integer = 80
        Private Const Indent As Integer = 14
        Private Const ButtonWidth As Integer = 16

        Friend ReadOnly RowList As New List(Of Row)
        Friend ReadOnly ColList As New List(Of Column)
        Private ReadOnly m_rows As RowCollection
        Private ReadOnly m_cols As ColumnCollection
        Private ReadOnly m_styles As CellStyleCollection
        Private ReadOnly m_tree As GridTree
        Private ReadOnly m_vScroll As New VScrollBar()
        Private ReadOnly m_hScroll As New HScrollBar()

        ' cursor (Row, Col) and the other corner of the selection (m_rowSel, m_colSel)
        Private m_row As Integer = -1
        Private m_col As Integer = 0
        Private m_rowSel As Integer = -1
        Private m_colSel As Integer = 0

        ' layout cache: displayed data rows, their tree levels and lines, column positions
        Private m_dirty As Boolean = True
        Private ReadOnly m_vis As New List(Of Integer)
        Private m_level() As Integer = {}
        Private m_hasKids() As Boolean = {}
        Private m_hasNext() As Boolean = {}
        Private m_lineMask() As Long = {}
        Private m_minLevel As Integer
        Private m_hasTree As Boolean
        Private m_colX() As Integer = {}
        Private m_colW() As Integer = {}
        Private m_totalWidth As Integer
        Private m_naturalWidth As Integer
        Private m_top As Integer
        Private m_xOff As Integer
        Private m_redraw As Boolean = True
        Private m_inInit As Boolean

        Private m_mouse As Point = New Point(-1, -1)
        Private m_dragging As Boolean
        Private m_sortDown As Integer = -1
        Private m_sortCol As Integer = -1
        Private m_sortOrder As SortFlags = SortFlags.Ascending
        Private m_search As String = ""
        Private m_searchTime As DateTime

        ' editor
        Private m_textEditor As TextBox
        Private m_comboEditor As ComboBox
        Private m_editor As Control
        Private m_editRow As Integer = -1
        Private m_editCol As Integer = -1
        Private m_committing As Boolean

        ' printing
        Private m_printRow As Integer
        Private m_printTitle As String

        Public Event AfterSort(sender As Object, e As SortColEventArgs)
        Public Event AfterEdit(sender As Object, e As RowColEventArgs)
        Public Event ValidateEdit(sender As Object, e As ValidateEditEventArgs)
        Public Event CellButtonClick(sender As Object, e As RowColEventArgs)
        Public Event ComboCloseUp(sender As Object, e As RowColEventArgs)

        ''' <summary>
        ''' A new grid in this stub starts with 50 rows and no columns; a new C1FlexGrid starts with
        ''' 50 rows and 10 columns.
        ''' </summary>
        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable Or ControlStyles.StandardClick Or
                     ControlStyles.StandardDoubleClick, True)
            TabStop = True
            BackColor = SystemColors.Window
            m_rows = New RowCollection(Me)
            m_cols = New ColumnCollection(Me)
            m_styles = New CellStyleCollection(Me)
            m_tree = New GridTree(Me)
            ' a new grid has 50 rows (row 0 the header) and the cursor on row 1; the designer then
            ' sets Rows.Count, which brings the cursor back within the rows (to 0 for Count = 1)
            For i As Integer = 1 To 50
                RowList.Add(New Row(Me))
            Next
            m_row = 1 : m_rowSel = 1
            m_vScroll.Visible = False
            m_hScroll.Visible = False
            m_vScroll.TabStop = False
            m_hScroll.TabStop = False
            AddHandler m_vScroll.ValueChanged, AddressOf OnScrollChanged
            AddHandler m_hScroll.ValueChanged, AddressOf OnScrollChanged
            Controls.Add(m_vScroll)
            Controls.Add(m_hScroll)
        End Sub

#Region "Designer and settings"
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_inInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_inInit = False
            StructureChanged()
        End Sub

        Public Property AllowEditing As Boolean = True
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AllowSorting As AllowSortingEnum
        ''' <summary>Delete removes the selected rows when whole rows are selected.</summary>
        Public Property AllowDelete As Boolean
        ''' <summary>Accepted; this stand-in shows no new-row template.</summary>
        Public Property AllowAddNew As Boolean
        Public Property AutoGenerateColumns As Boolean
        ''' <summary>Accepted; the grid is never data-bound here.</summary>
        Public Property AutoResize As Boolean
        Public Property AutoSearch As AutoSearchEnum
        ''' <summary>Accepted; rows are not dragged out of this stand-in.</summary>
        Public Property DragMode As DragModeEnum
        ''' <summary>Accepted; nothing is dropped into this stand-in.</summary>
        Public Property DropMode As DropModeEnum
        Public Property KeyActionEnter As KeyActionEnum
        ''' <summary>Accepted and kept; the styles come from code.</summary>
        Public Property StyleInfo As String

        Private m_selectionMode As SelectionModeEnum = SelectionModeEnum.Cell
        Public Property SelectionMode As SelectionModeEnum
            Get
                Return m_selectionMode
            End Get
            Set(value As SelectionModeEnum)
                m_selectionMode = value
                Repaint()
            End Set
        End Property

        Private m_extendLastCol As Boolean
        Public Property ExtendLastCol As Boolean
            Get
                Return m_extendLastCol
            End Get
            Set(value As Boolean)
                m_extendLastCol = value
                StructureChanged()
            End Set
        End Property

        Private m_showSortPosition As ShowSortPositionEnum
        Public Property ShowSortPosition As ShowSortPositionEnum
            Get
                Return m_showSortPosition
            End Get
            Set(value As ShowSortPositionEnum)
                m_showSortPosition = value
                Repaint()
            End Set
        End Property

        Private m_themed As ShowThemedHeadersEnum
        Public Property ShowThemedHeaders As ShowThemedHeadersEnum
            Get
                Return m_themed
            End Get
            Set(value As ShowThemedHeadersEnum)
                m_themed = value
                Repaint()
            End Set
        End Property

        Private m_visualStyle As VisualStyle
        Public Property VisualStyle As VisualStyle
            Get
                Return m_visualStyle
            End Get
            Set(value As VisualStyle)
                m_visualStyle = value
                Repaint()
            End Set
        End Property

        ''' <summary>False stops repainting during bulk changes; True repaints.</summary>
        Public Property Redraw As Boolean
            Get
                Return m_redraw
            End Get
            Set(value As Boolean)
                m_redraw = value
                If value Then StructureChanged()
            End Set
        End Property

        Private m_columnInfo As String
        ''' <summary>
        ''' Column layout in the designer's shape "n,0,0,0,0,95,Columns:0{Width:w;Style:"DataType:T;TextAlign:A;";}&lt;TAB&gt;1{...}":
        ''' the first field is the column count; each entry may give Width, DataType and TextAlign.
        ''' </summary>
        Public Property ColumnInfo As String
            Get
                Return m_columnInfo
            End Get
            Set(value As String)
                m_columnInfo = value
                ReadColumnInfo(value)
            End Set
        End Property

        Private Sub ReadColumnInfo(info As String)
            If String.IsNullOrEmpty(info) Then Return
            Dim comma As Integer = info.IndexOf(","c)
            Dim n As Integer
            If Integer.TryParse(If(comma >= 0, info.Substring(0, comma), info).Trim(), n) AndAlso n >= 0 Then SetColCount(n)
            Dim p As Integer = info.IndexOf("Columns:", StringComparison.Ordinal)
            If p < 0 Then Return
            For Each entry In info.Substring(p + 8).Split(ControlChars.Tab)
                Dim brace As Integer = entry.IndexOf("{"c)
                Dim idx As Integer
                If brace <= 0 OrElse Not Integer.TryParse(entry.Substring(0, brace).Trim(), idx) OrElse idx < 0 Then Continue For
                Dim col As Column = m_cols(idx)
                Dim w As String = InfoValue(entry, "Width:")
                Dim wi As Integer
                If w IsNot Nothing AndAlso Integer.TryParse(w, wi) Then col.m_width = wi
                Dim t As String = InfoValue(entry, "DataType:")
                If t IsNot Nothing Then col.DataType = Type.GetType(t, False)
                Dim a As String = InfoValue(entry, "TextAlign:")
                Dim al As TextAlignEnum
                If a IsNot Nothing AndAlso [Enum].TryParse(a, al) Then col.TextAlign = al
            Next
            StructureChanged()
        End Sub

        Private Shared Function InfoValue(entry As String, key As String) As String
            Dim p As Integer = entry.IndexOf(key, StringComparison.Ordinal)
            If p < 0 Then Return Nothing
            p += key.Length
            Dim e As Integer = p
            While e < entry.Length AndAlso entry(e) <> ";"c AndAlso entry(e) <> "}"c AndAlso entry(e) <> """"c
                e += 1
            End While
            Return entry.Substring(p, e - p).Trim()
        End Function
#End Region

#Region "Rows, columns and cells"
        Public ReadOnly Property Rows As RowCollection
            Get
                Return m_rows
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return m_cols
            End Get
        End Property

        Public ReadOnly Property Styles As CellStyleCollection
            Get
                Return m_styles
            End Get
        End Property

        Public ReadOnly Property Tree As GridTree
            Get
                Return m_tree
            End Get
        End Property

        Friend Function RowIndex(r As Row) As Integer
            Return RowList.IndexOf(r)
        End Function

        ''' <summary>Cell value; an empty cell gives Nothing. A column past the last one is added on a write.</summary>
        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                CheckRow(row)
                If col < 0 Then Throw New ArgumentOutOfRangeException("col")
                Return RowList(row).GetCell(col)
            End Get
            Set(value As Object)
                CheckRow(row)
                If col < 0 Then Throw New ArgumentOutOfRangeException("col")
                EnsureCols(col + 1)
                RowList(row).SetCellRaw(col, ConvertForColumn(row, col, value))
                If m_sortCol = col Then m_sortCol = -1
                Repaint()
            End Set
        End Property

        Private Sub CheckRow(row As Integer)
            If row < 0 OrElse row >= RowList.Count Then Throw New ArgumentOutOfRangeException("row", "Invalid row index " & row)
        End Sub

        ''' <summary>
        ''' A value set in a column with a DataType is converted to it: "" becomes Nothing, a Boolean
        ''' column takes True/False or a number (not 0 = True); a value that does not convert is kept.
        ''' </summary>
        Private Function ConvertForColumn(row As Integer, col As Integer, value As Object) As Object
            If row = 0 OrElse col >= ColList.Count Then Return value
            Dim t As Type = ColList(col).DataType
            If t Is Nothing OrElse value Is Nothing OrElse TypeOf value Is DBNull OrElse value.GetType() Is t Then Return value
            If t Is GetType(String) Then Return value.ToString()
            If TypeOf value Is String AndAlso CStr(value).Trim() = "" Then Return Nothing
            If t Is GetType(Boolean) Then
                Dim b As Boolean, d As Double
                If TypeOf value Is String Then
                    If Boolean.TryParse(CStr(value).Trim(), b) Then Return b
                    If Double.TryParse(CStr(value), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d <> 0
                    Return value
                End If
                If IsNumber(value) Then Return Convert.ToDouble(value) <> 0
                Return value
            End If
            If TypeOf value Is String OrElse IsNumber(value) Then
                Try
                    Return Convert.ChangeType(value, t, CultureInfo.CurrentCulture)
                Catch
                    Return value
                End Try
            End If
            Return value
        End Function

        Private Function IsBoolCell(r As Integer, c As Integer) As Boolean
            If r < 1 OrElse c < 0 OrElse c >= ColList.Count Then Return False
            Return ColList(c).DataType Is GetType(Boolean) OrElse TypeOf RowList(r).GetCell(c) Is Boolean
        End Function

        Private Shared Function CheckBoxRect(cell As Rectangle) As Rectangle
            Return New Rectangle(cell.X + (cell.Width - 13) \ 2, cell.Y + (cell.Height - 13) \ 2, 13, 13)
        End Function

        ''' <summary>Flips a check box cell of an editable grid (click on the box, or space).</summary>
        Private Sub ToggleCheck(r As Integer, c As Integer)
            Dim v As Object = RowList(r).GetCell(c)
            RowList(r).SetCellRaw(c, Not (TypeOf v Is Boolean AndAlso CBool(v)))
            Repaint()
            RaiseEvent AfterEdit(Me, New RowColEventArgs(r, c))
        End Sub

        Friend Sub EnsureCols(n As Integer)
            If ColList.Count < n Then SetColCount(n)
        End Sub

        Friend Sub SetColCount(n As Integer)
            If n < 0 Then Throw New ArgumentOutOfRangeException("Count")
            CancelEditing()
            While ColList.Count < n
                ColList.Add(New Column(Me))
            End While
            If ColList.Count > n Then
                ColList.RemoveRange(n, ColList.Count - n)
                For Each r In RowList
                    If r.Cells.Count > n Then r.Cells.RemoveRange(n, r.Cells.Count - n)
                    If r.CellStyles IsNot Nothing AndAlso r.CellStyles.Count > n Then r.CellStyles.RemoveRange(n, r.CellStyles.Count - n)
                Next
                If m_col >= n Then m_col = Math.Max(n - 1, 0)
                If m_colSel >= n Then m_colSel = Math.Max(n - 1, 0)
                If m_sortCol >= n Then m_sortCol = -1
            End If
            StructureChanged()
        End Sub

        Friend Sub SetRowCount(n As Integer)
            If n < 0 Then Throw New ArgumentOutOfRangeException("Count")
            CancelEditing()
            While RowList.Count < n
                RowList.Add(New Row(Me))
            End While
            If RowList.Count > n Then RowList.RemoveRange(n, RowList.Count - n)
            If m_row >= n Then m_row = n - 1
            If m_rowSel >= n Then m_rowSel = m_row
            StructureChanged()
        End Sub

        Friend Sub RemoveRows(index As Integer, n As Integer)
            CheckRow(index)
            CancelEditing()
            n = Math.Min(n, RowList.Count - index)
            RowList.RemoveRange(index, n)
            If m_row >= index + n Then
                m_row -= n
            ElseIf m_row >= index Then
                m_row = Math.Min(index, RowList.Count - 1)
            End If
            If m_row >= RowList.Count Then m_row = RowList.Count - 1
            m_rowSel = m_row
            StructureChanged()
        End Sub

        ''' <summary>Appends a row whose cells are the tab-separated parts of item, from column 0.</summary>
        Public Sub AddItem(item As String)
            AddItem(item, RowList.Count)
        End Sub

        ''' <summary>Inserts a row at index; the cursor stays on the row it was on.</summary>
        Public Sub AddItem(item As String, index As Integer)
            If index < 0 OrElse index > RowList.Count Then Throw New ArgumentOutOfRangeException("index")
            CancelEditing()
            Dim parts() As String = If(item, "").Split(ControlChars.Tab)
            Dim used As Integer = parts.Length
            While used > 0 AndAlso parts(used - 1) = ""
                used -= 1
            End While
            EnsureCols(used)
            Dim r As New Row(Me)
            RowList.Insert(index, r)
            For i As Integer = 0 To Math.Min(parts.Length, ColList.Count) - 1
                r.SetCellRaw(i, ConvertForColumn(index, i, parts(i)))
            Next
            If m_row >= index Then m_row += 1
            If m_rowSel >= index Then m_rowSel += 1
            StructureChanged()
        End Sub

        Public Sub RemoveItem(row As Integer)
            RemoveRows(row, 1)
        End Sub

        ''' <summary>
        ''' First row from rowStart whose cell in col equals (fullMatch) or starts with text; with wrap the
        ''' search goes on from the top. -1 when nothing matches.
        ''' </summary>
        Public Function FindRow(text As String, rowStart As Integer, col As Integer, caseSensitive As Boolean, fullMatch As Boolean, wrap As Boolean) As Integer
            Dim cmp As StringComparison = If(caseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Return Find(rowStart, wrap, Function(v As Object)
                                            Dim s As String = CellText(v, col)
                                            If fullMatch Then Return String.Equals(s, If(text, ""), cmp)
                                            Return s.StartsWith(If(text, ""), cmp)
                                        End Function, col)
        End Function

        ''' <summary>First row from rowStart whose cell in col holds value (compared as text); -1 when none.</summary>
        Public Function FindRow(value As Object, rowStart As Integer, col As Integer, wrap As Boolean) As Integer
            Dim target As String = CellText(value, col)
            Return Find(rowStart, wrap, Function(v As Object) String.Equals(CellText(v, col), target, StringComparison.Ordinal), col)
        End Function

        Private Function Find(rowStart As Integer, wrap As Boolean, match As Func(Of Object, Boolean), col As Integer) As Integer
            If col < 0 Then Return -1
            Dim start As Integer = Math.Max(rowStart, 0)
            For r As Integer = start To RowList.Count - 1
                If match(RowList(r).GetCell(col)) Then Return r
            Next
            If wrap Then
                For r As Integer = 1 To Math.Min(start, RowList.Count) - 1
                    If match(RowList(r).GetCell(col)) Then Return r
                Next
            End If
            Return -1
        End Function

        Public Function GetCellRange(row As Integer, col As Integer) As CellRange
            Return New CellRange(Me, row, col, row, col)
        End Function

        Public Function GetCellRange(row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer) As CellRange
            Return New CellRange(Me, row1, col1, row2, col2)
        End Function
#End Region

#Region "Selection"
        ''' <summary>Cursor row: 0 (the header row) when no data row is chosen, -1 when set so.</summary>
        Public Property Row As Integer
            Get
                Return m_row
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= RowList.Count Then Throw New ArgumentOutOfRangeException("Row", "Invalid row index " & value)
                FinishEditing()
                m_row = value
                m_rowSel = value
                Repaint()
            End Set
        End Property

        ''' <summary>Cursor column.</summary>
        Public Property Col As Integer
            Get
                Return m_col
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= Math.Max(ColList.Count, 1) Then Throw New ArgumentOutOfRangeException("Col", "Invalid column index " & value)
                FinishEditing()
                m_col = value
                m_colSel = value
                m_colRangeActive = True
                Repaint()
            End Set
        End Property

        ''' <summary>The selected block, shaped by SelectionMode (whole rows, one cell or whole columns).</summary>
        Public ReadOnly Property Selection As CellRange
            Get
                Dim lastCol As Integer = Math.Max(ColList.Count - 1, 0)
                Select Case m_selectionMode
                    Case SelectionModeEnum.Row
                        Return New CellRange(Me, m_row, 0, m_rowSel, lastCol)
                    Case SelectionModeEnum.ColumnRange
                        Return New CellRange(Me, Math.Min(1, RowList.Count - 1), m_col, RowList.Count - 1, m_colSel)
                    Case Else
                        Return New CellRange(Me, m_row, m_col, m_row, m_col)
                End Select
            End Get
        End Property

        Private Function IsSelected(r As Integer, c As Integer) As Boolean
            Select Case m_selectionMode
                Case SelectionModeEnum.Row
                    If m_row < 1 Then Return False
                    Return r >= Math.Min(m_row, m_rowSel) AndAlso r <= Math.Max(m_row, m_rowSel)
                Case SelectionModeEnum.ColumnRange
                    If Not m_colRangeActive Then Return False
                    Return c >= Math.Min(m_col, m_colSel) AndAlso c <= Math.Max(m_col, m_colSel)
                Case Else
                    Return r = m_row AndAlso c = m_col AndAlso r > 0
            End Select
        End Function
        Private m_colRangeActive As Boolean

        ''' <summary>Row under the mouse (0 = header row, -1 = none).</summary>
        Public ReadOnly Property MouseRow As Integer
            Get
                Return HitTest(m_mouse.X, m_mouse.Y).Row
            End Get
        End Property

        ''' <summary>Column under the mouse (-1 = none).</summary>
        Public ReadOnly Property MouseCol As Integer
            Get
                Return HitTest(m_mouse.X, m_mouse.Y).Col
            End Get
        End Property

        Public Overloads Sub [Select](row As Integer, col As Integer)
            [Select](row, col, True)
        End Sub

        ''' <summary>Moves the cursor to (row, col); show scrolls it into view.</summary>
        Public Overloads Sub [Select](row As Integer, col As Integer, show As Boolean)
            Me.Row = row
            If col >= 0 AndAlso col < ColList.Count Then Me.Col = col
            If show Then ShowCell(row, col)
        End Sub

        ''' <summary>Scrolls so that the cell is on screen.</summary>
        Public Sub ShowCell(row As Integer, col As Integer)
            EnsureLayout()
            Dim pos As Integer = m_vis.BinarySearch(row)
            If pos >= 0 Then
                Dim page As Integer = RowsPerPage()
                If pos < m_top Then
                    m_top = pos
                ElseIf pos >= m_top + page Then
                    m_top = pos - page + 1
                End If
            End If
            If col >= 0 AndAlso col < m_colX.Length Then
                Dim w As Integer = DataWidth()
                If m_colX(col) < m_xOff Then
                    m_xOff = m_colX(col)
                ElseIf m_colX(col) + m_colW(col) > m_xOff + w Then
                    m_xOff = Math.Max(0, Math.Min(m_colX(col), m_colX(col) + m_colW(col) - w))
                End If
            End If
            UpdateScrollBars()
            Repaint()
        End Sub
#End Region

#Region "Sizing, sorting, clipboard"
        ''' <summary>Sets each column's width to its widest text (header included).</summary>
        Public Sub AutoSizeCols()
            EnsureLayout()
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                For c As Integer = 0 To ColList.Count - 1
                    Dim seen As New HashSet(Of String)
                    Dim w As Integer = 0
                    For r As Integer = 0 To RowList.Count - 1
                        Dim s As String = CellText(RowList(r).GetCell(c), c)
                        Dim extra As Integer = 0
                        If m_hasTree AndAlso r > 0 AndAlso c = m_tree.Column Then extra = (m_level(r) - m_minLevel + 1) * Indent
                        If s = "" OrElse (extra = 0 AndAlso Not seen.Add(s)) Then
                            w = Math.Max(w, extra)
                            Continue For
                        End If
                        Dim f As Font = If(r = 0, Font, CellFont(r, c))
                        For Each line In s.Split(ControlChars.Lf)
                            w = Math.Max(w, CInt(Math.Ceiling(g.MeasureString(line.TrimEnd(ControlChars.Cr), f).Width)) + extra)
                        Next
                    Next
                    If m_showSortPosition <> 0 Then w = Math.Max(w, HeaderTextWidth(g, c) + 12)
                    ColList(c).m_width = w + 8
                Next
            End Using
            StructureChanged()
        End Sub

        Private Function HeaderTextWidth(g As Graphics, c As Integer) As Integer
            If RowList.Count = 0 Then Return 0
            Return CInt(Math.Ceiling(g.MeasureString(CellText(RowList(0).GetCell(c), c), Font).Width))
        End Function

        ''' <summary>Makes rows tall enough for their lines of text.</summary>
        Public Sub AutoSizeRows()
            Dim lineH As Integer = Font.Height
            For Each r In RowList
                Dim lines As Integer = 1
                For Each v In r.Cells
                    If v IsNot Nothing Then lines = Math.Max(lines, v.ToString().Split(ControlChars.Lf).Length)
                Next
                r.m_height = If(lines > 1, Math.Max(m_rows.DefaultSize, lines * lineH + 4), -1)
            Next
            StructureChanged()
        End Sub

        ''' <summary>Sorts the data rows on column col; the cursor stays on its row.</summary>
        Public Sub Sort(order As SortFlags, col As Integer)
            If RowList.Count < 3 OrElse col < 0 Then Return
            CancelEditing()
            Dim cur As Row = If(m_row > 0, RowList(m_row), Nothing)
            Dim data As List(Of Row) = RowList.GetRange(1, RowList.Count - 1)
            Dim keyed As New List(Of KeyValuePair(Of Integer, Row))
            For i As Integer = 0 To data.Count - 1
                keyed.Add(New KeyValuePair(Of Integer, Row)(i, data(i)))
            Next
            Dim sign As Integer = If((order And SortFlags.Descending) <> 0, -1, 1)
            keyed.Sort(Function(a, b)
                           Dim r As Integer = CompareValues(a.Value.GetCell(col), b.Value.GetCell(col)) * sign
                           If r = 0 Then r = a.Key.CompareTo(b.Key)
                           Return r
                       End Function)
            For i As Integer = 0 To keyed.Count - 1
                RowList(i + 1) = keyed(i).Value
            Next
            If cur IsNot Nothing Then m_row = RowList.IndexOf(cur) : m_rowSel = m_row
            m_sortCol = col
            m_sortOrder = If(sign < 0, SortFlags.Descending, SortFlags.Ascending)
            StructureChanged()
        End Sub

        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim ea As Boolean = a Is Nothing OrElse TypeOf a Is DBNull OrElse (TypeOf a Is String AndAlso CStr(a) = "")
            Dim eb As Boolean = b Is Nothing OrElse TypeOf b Is DBNull OrElse (TypeOf b Is String AndAlso CStr(b) = "")
            If ea OrElse eb Then Return If(ea, 0, 1) - If(eb, 0, 1)
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDouble(a).CompareTo(Convert.ToDouble(b))
            If TypeOf a Is DateTime AndAlso TypeOf b Is DateTime Then Return DirectCast(a, DateTime).CompareTo(DirectCast(b, DateTime))
            Return String.Compare(a.ToString(), b.ToString(), CultureInfo.CurrentCulture, CompareOptions.IgnoreCase)
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>Puts the selected cells on the clipboard as tab-separated text, one line a row.</summary>
        Public Sub Copy()
            Dim sel As CellRange = Selection
            If sel.r1 < 0 Then Return
            Dim sb As New System.Text.StringBuilder()
            For r As Integer = Math.Max(sel.r1, 0) To Math.Min(sel.r2, RowList.Count - 1)
                If Not RowShown(r) Then Continue For
                Dim first As Boolean = True
                For c As Integer = Math.Max(sel.c1, 0) To Math.Min(sel.c2, ColList.Count - 1)
                    If Not ColList(c).Visible Then Continue For
                    If Not first Then sb.Append(ControlChars.Tab)
                    sb.Append(CellText(RowList(r).GetCell(c), c))
                    first = False
                Next
                sb.Append(ControlChars.CrLf)
            Next
            If sb.Length > 0 Then Clipboard.SetText(sb.ToString())
        End Sub

        Private Function RowShown(r As Integer) As Boolean
            EnsureLayout()
            Return r = 0 OrElse m_vis.BinarySearch(r) >= 0
        End Function
#End Region

#Region "Printing"
        ''' <summary>Prints the grid's rows (header repeated on each page), through a preview when asked.</summary>
        Public Sub PrintGrid(docName As String, flags As PrintGridFlags)
            FinishEditing()
            EnsureLayout()
            Using doc As New PrintDocument()
                doc.DocumentName = If(docName, "")
                m_printTitle = If(docName, "")
                AddHandler doc.BeginPrint, Sub(s, e) m_printRow = 0
                AddHandler doc.PrintPage, AddressOf PrintPage
                ' Only the ShowPreviewDialog flag is read in this stub, so other PrintGridFlags
                ' such as ShowPrintDialog are ignored; C1FlexGrid acts on them. Columns wider than
                ' the page margins are always shrunk to fit here, while C1FlexGrid does that only
                ' when FitToPageWidth is given.
                If (flags And PrintGridFlags.ShowPreviewDialog) <> 0 Then
                    Using dlg As New PrintPreviewDialog()
                        dlg.Document = doc
                        dlg.Text = m_printTitle
                        dlg.ShowDialog(FindForm())
                    End Using
                Else
                    doc.Print()
                End If
            End Using
        End Sub

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            Dim g As Graphics = e.Graphics
            Dim area As Rectangle = e.MarginBounds
            Dim y As Single = area.Top
            Using tf As New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold)
                g.DrawString(m_printTitle, tf, Brushes.Black, area.Left, y)
                y += tf.GetHeight(g) + 6
            End Using
            Dim total As Integer = 0
            For c As Integer = 0 To ColList.Count - 1
                If ColList(c).Visible Then total += ColList(c).Width
            Next
            Dim scale As Single = If(total > area.Width, CSng(area.Width / total), 1.0F)
            Dim rowH As Single = Math.Max(Font.GetHeight(g) + 4, m_rows.DefaultSize * 0.8F) * scale
            Using pf As New Font(Font.FontFamily, Font.Size * scale), hf As New Font(Font.FontFamily, Font.Size * scale, FontStyle.Bold),
                  sf As New StringFormat(StringFormatFlags.NoWrap)
                sf.Trimming = StringTrimming.EllipsisCharacter
                sf.LineAlignment = StringAlignment.Center
                If RowList.Count > 0 Then
                    PrintRow(g, 0, area.Left, y, rowH, scale, hf, sf)
                    y += rowH
                End If
                While m_printRow < m_vis.Count AndAlso y + rowH <= area.Bottom
                    PrintRow(g, m_vis(m_printRow), area.Left, y, rowH, scale, pf, sf)
                    y += rowH
                    m_printRow += 1
                End While
            End Using
            e.HasMorePages = m_printRow < m_vis.Count
        End Sub

        Private Sub PrintRow(g As Graphics, r As Integer, left As Single, y As Single, h As Single, scale As Single, f As Font, sf As StringFormat)
            Dim x As Single = left
            For c As Integer = 0 To ColList.Count - 1
                If Not ColList(c).Visible Then Continue For
                Dim w As Single = ColList(c).Width * scale
                Dim rc As New RectangleF(x, y, w, h)
                If r = 0 Then g.FillRectangle(Brushes.Gainsboro, rc)
                g.DrawRectangle(Pens.Gray, x, y, w, h)
                sf.Alignment = CellAlignment(r, c)
                g.DrawString(CellText(RowList(r).GetCell(c), c), f, Brushes.Black, New RectangleF(x + 2, y, w - 4, h), sf)
                x += w
            Next
        End Sub
#End Region

#Region "Editing"
        ''' <summary>The open cell editor (Nothing when no cell is being edited).</summary>
        Public ReadOnly Property Editor As Control
            Get
                Return m_editor
            End Get
        End Property

        ''' <summary>The drop-down list used to edit cells of columns with a "a|b|c" ComboList.</summary>
        Public ReadOnly Property ComboBoxEditor As ComboBox
            Get
                If m_comboEditor Is Nothing Then
                    m_comboEditor = New ComboBox()
                    m_comboEditor.Visible = False
                    m_comboEditor.MaxDropDownItems = 12
                    AddHandler m_comboEditor.DropDownClosed, AddressOf OnComboClosed
                    AddHandler m_comboEditor.KeyDown, AddressOf OnEditorKeyDown
                    AddHandler m_comboEditor.LostFocus, AddressOf OnEditorLostFocus
                    Controls.Add(m_comboEditor)
                End If
                Return m_comboEditor
            End Get
        End Property

        Private Function CanEdit(r As Integer, c As Integer) As Boolean
            Return AllowEditing AndAlso Enabled AndAlso r > 0 AndAlso r < RowList.Count AndAlso c >= 0 AndAlso c < ColList.Count AndAlso
                   ColList(c).AllowEditing AndAlso ColList(c).Visible
        End Function

        Private Function HasDropList(c As Integer) As Boolean
            Return ColList(c).ComboList.Contains("|")
        End Function

        Private Function HasCellButton(c As Integer) As Boolean
            Return c >= 0 AndAlso c < ColList.Count AndAlso ColList(c).ComboList = "..."
        End Function

        Private Sub StartEditing(r As Integer, c As Integer, typed As String, dropDown As Boolean)
            If Not CanEdit(r, c) OrElse IsBoolCell(r, c) OrElse (m_editor IsNot Nothing AndAlso m_editRow = r AndAlso m_editCol = c) Then Return
            FinishEditing()
            If m_editor IsNot Nothing Then Return
            ShowCell(r, c)
            Dim rc As Rectangle = CellRect(r, c)
            If rc.IsEmpty Then Return
            m_editRow = r : m_editCol = c
            Dim es As CellStyle = m_styles.Peek(CellStyleEnum.Editor)
            Dim value As String = CellText(RowList(r).GetCell(c), c)
            If HasDropList(c) Then
                Dim cb As ComboBox = ComboBoxEditor
                Dim list As String = ColList(c).ComboList
                cb.DropDownStyle = If(list.StartsWith("|"), ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                cb.Items.Clear()
                For Each it In If(list.StartsWith("|"), list.Substring(1), list).Split("|"c)
                    cb.Items.Add(it)
                Next
                cb.SelectedIndex = cb.Items.IndexOf(value)
                If cb.DropDownStyle = ComboBoxStyle.DropDown AndAlso cb.SelectedIndex < 0 Then cb.Text = value
                cb.Font = CellFont(r, c)
                cb.SetBounds(rc.X, rc.Y, rc.Width, rc.Height)
                m_editor = cb
            Else
                If m_textEditor Is Nothing Then
                    m_textEditor = New TextBox()
                    m_textEditor.BorderStyle = BorderStyle.FixedSingle
                    m_textEditor.Visible = False
                    AddHandler m_textEditor.KeyDown, AddressOf OnEditorKeyDown
                    AddHandler m_textEditor.LostFocus, AddressOf OnEditorLostFocus
                    Controls.Add(m_textEditor)
                End If
                Dim tb As TextBox = m_textEditor
                tb.Font = CellFont(r, c)
                tb.Text = If(typed, value)
                tb.SetBounds(rc.X, rc.Y, rc.Width, rc.Height)
                tb.TextAlign = If(CellAlignment(r, c) = StringAlignment.Far, HorizontalAlignment.Right,
                                  If(CellAlignment(r, c) = StringAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
                m_editor = tb
            End If
            m_editor.BackColor = If(es IsNot Nothing AndAlso Not es.BackColor.IsEmpty, es.BackColor, SystemColors.Window)
            m_editor.ForeColor = If(es IsNot Nothing AndAlso Not es.ForeColor.IsEmpty, es.ForeColor, SystemColors.WindowText)
            m_editor.Visible = True
            m_editor.BringToFront()
            m_editor.Focus()
            If TypeOf m_editor Is TextBox Then
                Dim tb As TextBox = DirectCast(m_editor, TextBox)
                If typed IsNot Nothing Then tb.SelectionStart = tb.TextLength Else tb.SelectAll()
            ElseIf dropDown Then
                DirectCast(m_editor, ComboBox).DroppedDown = True
            End If
        End Sub

        ''' <summary>Ends the open edit: ValidateEdit, then the editor's text goes into the cell and AfterEdit follows.</summary>
        Public Sub FinishEditing()
            If m_editor Is Nothing OrElse m_committing Then Return
            m_committing = True
            Try
                Dim r As Integer = m_editRow, c As Integer = m_editCol
                Dim ve As New ValidateEditEventArgs(r, c)
                RaiseEvent ValidateEdit(Me, ve)
                If ve.Cancel Then
                    m_editor.Focus()
                    Return
                End If
                Dim text As String = m_editor.Text
                CloseEditor()
                If r < RowList.Count AndAlso c < ColList.Count Then
                    RowList(r).SetCellRaw(c, ConvertForColumn(r, c, text))
                    Repaint()
                    RaiseEvent AfterEdit(Me, New RowColEventArgs(r, c))
                End If
            Finally
                m_committing = False
            End Try
        End Sub

        Private Sub CancelEditing()
            If m_editor IsNot Nothing AndAlso Not m_committing Then CloseEditor()
        End Sub

        Private Sub CloseEditor()
            Dim ed As Control = m_editor
            m_editor = Nothing
            m_editRow = -1 : m_editCol = -1
            If ed IsNot Nothing Then
                Dim hadFocus As Boolean = ed.ContainsFocus
                ed.Visible = False
                If hadFocus Then Focus()
            End If
        End Sub

        Private Sub OnEditorKeyDown(sender As Object, e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    FinishEditing()
                Case Keys.Escape
                    e.Handled = True
                    CloseEditor()
                Case Keys.Up, Keys.Down
                    If TypeOf sender Is TextBox Then
                        e.Handled = True
                        Dim r As Integer = m_editRow
                        FinishEditing()
                        If m_editor Is Nothing Then MoveCursor(If(e.KeyCode = Keys.Up, -1, 1), 0, False)
                    End If
            End Select
        End Sub

        Private Sub OnEditorLostFocus(sender As Object, e As EventArgs)
            If sender IsNot m_editor Then Return
            If TypeOf sender Is ComboBox Then
                ' the drop-down list may take the focus while open: look again once it has settled
                BeginInvoke(New MethodInvoker(Sub()
                                                  Dim cb As ComboBox = DirectCast(sender, ComboBox)
                                                  If m_editor Is cb AndAlso Not cb.DroppedDown AndAlso Not cb.ContainsFocus Then FinishEditing()
                                              End Sub))
            Else
                FinishEditing()
            End If
        End Sub

        Private Sub OnComboClosed(sender As Object, e As EventArgs)
            If m_editor IsNot m_comboEditor Then Return
            RaiseEvent ComboCloseUp(Me, New RowColEventArgs(m_editRow, m_editCol))
            FinishEditing()
        End Sub
#End Region

#Region "Layout"
        Friend Sub Repaint()
            If m_redraw AndAlso Not m_inInit Then Invalidate()
        End Sub

        ''' <summary>Rows, columns or the outline changed: the layout is redone at the next paint.</summary>
        Friend Sub StructureChanged()
            m_dirty = True
            If m_redraw AndAlso Not m_inInit Then Invalidate()
        End Sub

        Private Sub EnsureLayout()
            If Not m_dirty Then Return
            m_dirty = False
            Dim n As Integer = RowList.Count
            m_vis.Clear()
            ReDim m_level(n - 1)
            ReDim m_hasKids(n - 1)
            ReDim m_hasNext(n - 1)
            ReDim m_lineMask(n - 1)
            m_hasTree = False
            m_minLevel = Integer.MaxValue
            For i As Integer = 1 To n - 1
                If RowList(i).m_node IsNot Nothing Then m_hasTree = True : m_minLevel = Math.Min(m_minLevel, RowList(i).m_node.Level)
            Next
            If Not m_hasTree Then m_minLevel = 0
            ' levels (a plain row sits one below the node above it), children and later siblings
            Dim lastLevel As Integer = m_minLevel - 1
            For i As Integer = 1 To n - 1
                Dim nd As Node = RowList(i).m_node
                m_level(i) = If(nd IsNot Nothing, nd.Level, lastLevel + 1)
                If nd IsNot Nothing Then lastLevel = nd.Level
            Next
            For i As Integer = 1 To n - 2
                m_hasKids(i) = RowList(i).m_node IsNot Nothing AndAlso m_level(i + 1) > m_level(i)
            Next
            If m_hasTree Then
                Dim seen(63) As Boolean
                For i As Integer = n - 1 To 1 Step -1
                    Dim l As Integer = Clamp(m_level(i) - m_minLevel)
                    m_hasNext(i) = seen(l)
                    seen(l) = True
                    For k As Integer = l + 1 To 63
                        seen(k) = False
                    Next
                Next
                Dim cont As Long = 0
                For i As Integer = 1 To n - 1
                    Dim l As Integer = Clamp(m_level(i) - m_minLevel)
                    cont = cont And ((1L << l) - 1)
                    m_lineMask(i) = cont
                    If m_hasNext(i) Then cont = cont Or (1L << l)
                Next
            End If
            ' displayed rows: hidden rows and rows under a collapsed node are left out
            Dim hiding As Boolean = False
            Dim hideLevel As Integer = 0
            For i As Integer = 1 To n - 1
                Dim nd As Node = RowList(i).m_node
                If hiding Then
                    If nd IsNot Nothing AndAlso nd.Level <= hideLevel Then hiding = False Else Continue For
                End If
                If RowList(i).m_visible Then m_vis.Add(i)
                If nd IsNot Nothing AndAlso nd.Collapsed AndAlso m_hasKids(i) Then hiding = True : hideLevel = nd.Level
            Next
            ' columns
            Dim cc As Integer = ColList.Count
            ReDim m_colX(cc - 1)
            ReDim m_colW(cc - 1)
            Dim x As Integer = 0
            Dim lastVisible As Integer = -1
            For c As Integer = 0 To cc - 1
                m_colX(c) = x
                m_colW(c) = If(ColList(c).Visible, ColList(c).Width, 0)
                x += m_colW(c)
                If ColList(c).Visible Then lastVisible = c
            Next
            m_totalWidth = x
            m_naturalWidth = x
            If m_extendLastCol AndAlso lastVisible >= 0 Then
                Dim avail As Integer = ClientSize.Width - If(m_vScroll.Visible, m_vScroll.Width, 0)
                If x < avail Then m_colW(lastVisible) += avail - x : m_totalWidth = avail
            End If
        End Sub

        Private Shared Function Clamp(l As Integer) As Integer
            Return Math.Max(0, Math.Min(62, l))
        End Function

        Private Function HeaderHeight() As Integer
            Return If(RowList.Count > 0, RowList(0).HeightDisplay, 0)
        End Function

        Private Function DataWidth() As Integer
            Return ClientSize.Width - If(m_vScroll.Visible, m_vScroll.Width, 0)
        End Function

        Private Function DataHeight() As Integer
            Return ClientSize.Height - HeaderHeight() - If(m_hScroll.Visible, m_hScroll.Height, 0)
        End Function

        Private Function RowsPerPage() As Integer
            Return Math.Max(1, DataHeight() \ Math.Max(1, m_rows.DefaultSize))
        End Function

        Private Sub UpdateScrollBars()
            EnsureLayout()
            Dim sbW As Integer = SystemInformation.VerticalScrollBarWidth
            Dim sbH As Integer = SystemInformation.HorizontalScrollBarHeight
            Dim needV As Boolean = False, needH As Boolean = False
            For pass As Integer = 0 To 1
                Dim w As Integer = ClientSize.Width - If(needV, sbW, 0)
                Dim h As Integer = ClientSize.Height - HeaderHeight() - If(needH, sbH, 0)
                needV = m_vis.Count > Math.Max(1, h \ Math.Max(1, m_rows.DefaultSize))
                needH = m_naturalWidth > w
            Next
            If m_vScroll.Visible <> needV Then m_vScroll.Visible = needV : m_dirty = True : EnsureLayout()
            m_hScroll.Visible = needH
            m_vScroll.SetBounds(ClientSize.Width - sbW, 0, sbW, Math.Max(0, ClientSize.Height - If(needH, sbH, 0)))
            m_hScroll.SetBounds(0, ClientSize.Height - sbH, Math.Max(0, ClientSize.Width - If(needV, sbW, 0)), sbH)
            Dim page As Integer = RowsPerPage()
            m_top = Math.Max(0, Math.Min(m_top, m_vis.Count - page))
            If Not needV Then m_top = 0
            m_xOff = Math.Max(0, Math.Min(m_xOff, m_totalWidth - DataWidth()))
            If Not needH Then m_xOff = 0
            m_updatingBars = True
            Try
                If needV Then
                    m_vScroll.Minimum = 0
                    m_vScroll.Value = 0
                    m_vScroll.Maximum = Math.Max(0, m_vis.Count - 1)
                    m_vScroll.LargeChange = page
                    m_vScroll.SmallChange = 1
                    m_vScroll.Value = Math.Min(m_top, m_vScroll.Maximum)
                End If
                If needH Then
                    m_hScroll.Minimum = 0
                    m_hScroll.Value = 0
                    m_hScroll.Maximum = Math.Max(0, m_totalWidth - 1)
                    m_hScroll.LargeChange = Math.Max(1, DataWidth())
                    m_hScroll.SmallChange = 20
                    m_hScroll.Value = Math.Min(m_xOff, m_hScroll.Maximum)
                End If
            Finally
                m_updatingBars = False
            End Try
        End Sub
        Private m_updatingBars As Boolean

        Private Sub OnScrollChanged(sender As Object, e As EventArgs)
            If m_updatingBars Then Return
            CancelEditing()
            m_top = m_vScroll.Value
            m_xOff = m_hScroll.Value
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            m_dirty = True
            UpdateScrollBars()
        End Sub

        Private Function CellRect(r As Integer, c As Integer) As Rectangle
            EnsureLayout()
            If c < 0 OrElse c >= m_colX.Length Then Return Rectangle.Empty
            Dim x As Integer = m_colX(c) - m_xOff
            If r = 0 Then Return New Rectangle(x, 0, m_colW(c), HeaderHeight())
            Dim pos As Integer = m_vis.BinarySearch(r)
            If pos < m_top Then Return Rectangle.Empty
            Dim y As Integer = HeaderHeight()
            For p As Integer = m_top To pos - 1
                y += RowList(m_vis(p)).HeightDisplay
                If y > ClientSize.Height Then Return Rectangle.Empty
            Next
            Return New Rectangle(x, y, m_colW(c), RowList(r).HeightDisplay)
        End Function

        Private Structure Hit
            Public Row As Integer
            Public Col As Integer
            Public Cell As Rectangle
        End Structure

        Private Function HitTest(x As Integer, y As Integer) As Hit
            Dim h As New Hit With {.Row = -1, .Col = -1}
            If x < 0 OrElse y < 0 OrElse x >= DataWidth() OrElse y >= ClientSize.Height - If(m_hScroll.Visible, m_hScroll.Height, 0) Then Return h
            EnsureLayout()
            For c As Integer = 0 To m_colX.Length - 1
                If m_colW(c) > 0 AndAlso x + m_xOff >= m_colX(c) AndAlso x + m_xOff < m_colX(c) + m_colW(c) Then h.Col = c : Exit For
            Next
            If h.Col < 0 Then Return h
            Dim top As Integer = HeaderHeight()
            If y < top Then
                If RowList.Count > 0 Then h.Row = 0 : h.Cell = New Rectangle(m_colX(h.Col) - m_xOff, 0, m_colW(h.Col), top)
                Return h
            End If
            Dim yy As Integer = top
            For p As Integer = m_top To m_vis.Count - 1
                Dim rh As Integer = RowList(m_vis(p)).HeightDisplay
                If y < yy + rh Then
                    h.Row = m_vis(p)
                    h.Cell = New Rectangle(m_colX(h.Col) - m_xOff, yy, m_colW(h.Col), rh)
                    Return h
                End If
                yy += rh
            Next
            h.Col = -1
            Return h
        End Function
#End Region

#Region "Painting"
        Friend Function CellText(v As Object, c As Integer) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If c >= 0 AndAlso c < ColList.Count Then
                Dim fmt As String = ColList(c).Format
                If Not String.IsNullOrEmpty(fmt) AndAlso TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(fmt, CultureInfo.CurrentCulture)
            End If
            Return v.ToString()
        End Function

        Private Function CellFont(r As Integer, c As Integer) As Font
            Dim s As CellStyle = RowList(r).GetStyle(c)
            If s IsNot Nothing AndAlso s.Font IsNot Nothing Then Return s.Font
            Dim n As CellStyle = m_styles.Peek(CellStyleEnum.Normal)
            If n IsNot Nothing AndAlso n.Font IsNot Nothing Then Return n.Font
            Return Font
        End Function

        Private Function CellAlignment(r As Integer, c As Integer) As StringAlignment
            Select Case ColList(c).TextAlign
                Case TextAlignEnum.LeftCenter : Return StringAlignment.Near
                Case TextAlignEnum.CenterCenter : Return StringAlignment.Center
                Case TextAlignEnum.RightCenter : Return StringAlignment.Far
            End Select
            If r = 0 Then Return StringAlignment.Near
            Dim v As Object = RowList(r).GetCell(c)
            Return If(v IsNot Nothing AndAlso (IsNumber(v) OrElse TypeOf v Is DateTime), StringAlignment.Far, StringAlignment.Near)
        End Function

        Private Function HeaderBack() As Color
            If m_visualStyle = VisualStyle.Office2010Blue Then Return Color.FromArgb(223, 233, 245)
            If m_visualStyle = VisualStyle.Office2010Silver Then Return Color.FromArgb(234, 236, 239)
            Return SystemColors.Control
        End Function

        Private Function GridLineColor() As Color
            If m_visualStyle = VisualStyle.Office2010Blue Then Return Color.FromArgb(171, 193, 222)
            If m_visualStyle = VisualStyle.Office2010Silver Then Return Color.FromArgb(197, 200, 206)
            Return Color.FromArgb(208, 208, 208)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not m_redraw Then Return
            If m_dirty Then UpdateScrollBars()
            Dim g As Graphics = e.Graphics
            Dim empty As Color = m_styles.EmptyArea.BackColor
            If empty.IsEmpty OrElse empty.A < 255 Then empty = If(Parent IsNot Nothing, Parent.BackColor, SystemColors.Control)
            g.Clear(empty)
            Dim dataW As Integer = DataWidth()
            Dim bottom As Integer = ClientSize.Height - If(m_hScroll.Visible, m_hScroll.Height, 0)
            g.SetClip(New Rectangle(0, 0, dataW, bottom))
            Dim normal As CellStyle = m_styles.Peek(CellStyleEnum.Normal)
            Dim hl As CellStyle = m_styles.Peek(CellStyleEnum.Highlight)
            Dim normBack As Color = If(normal IsNot Nothing AndAlso Not normal.BackColor.IsEmpty, normal.BackColor, SystemColors.Window)
            Dim normFore As Color = If(normal IsNot Nothing AndAlso Not normal.ForeColor.IsEmpty, normal.ForeColor, SystemColors.WindowText)
            Dim selBack As Color = If(hl IsNot Nothing AndAlso Not hl.BackColor.IsEmpty, hl.BackColor,
                                      If(m_visualStyle <> 0, Color.FromArgb(255, 219, 140), SystemColors.Highlight))
            Dim selFore As Color = If(hl IsNot Nothing AndAlso Not hl.ForeColor.IsEmpty, hl.ForeColor,
                                      If(m_visualStyle <> 0, Color.Black, SystemColors.HighlightText))
            Using sf As New StringFormat(StringFormatFlags.NoWrap), linePen As New Pen(GridLineColor())
                sf.Trimming = StringTrimming.EllipsisCharacter
                sf.LineAlignment = StringAlignment.Center
                ' data rows
                Dim y As Integer = HeaderHeight()
                Dim p As Integer = m_top
                While p < m_vis.Count AndAlso y < bottom
                    Dim r As Integer = m_vis(p)
                    Dim rh As Integer = RowList(r).HeightDisplay
                    For c As Integer = 0 To ColList.Count - 1
                        Dim w As Integer = m_colW(c)
                        If w <= 0 Then Continue For
                        Dim x As Integer = m_colX(c) - m_xOff
                        If x > dataW OrElse x + w < 0 Then Continue For
                        Dim rc As New Rectangle(x, y, w, rh)
                        Dim st As CellStyle = RowList(r).GetStyle(c)
                        Dim back As Color = If(st IsNot Nothing AndAlso Not st.BackColor.IsEmpty, st.BackColor, normBack)
                        Dim fore As Color = If(st IsNot Nothing AndAlso Not st.ForeColor.IsEmpty, st.ForeColor, normFore)
                        If IsSelected(r, c) Then back = selBack : fore = selFore
                        Using b As New SolidBrush(back)
                            g.FillRectangle(b, rc)
                        End Using
                        Dim textRc As New Rectangle(rc.X + 2, rc.Y, rc.Width - 4, rc.Height)
                        If m_hasTree AndAlso c = m_tree.Column Then
                            Dim shift As Integer = DrawTree(g, r, rc, fore)
                            textRc = New Rectangle(rc.X + shift, rc.Y, Math.Max(0, rc.Width - shift - 2), rc.Height)
                        End If
                        If HasCellButton(c) AndAlso r = m_row AndAlso Enabled Then
                            Dim br As New Rectangle(rc.Right - ButtonWidth, rc.Y + 1, ButtonWidth - 1, rc.Height - 2)
                            ControlPaint.DrawButton(g, br, ButtonState.Normal)
                            TextRenderer.DrawText(g, "...", Font, br, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                            textRc.Width = Math.Max(0, textRc.Width - ButtonWidth)
                        End If
                        If IsBoolCell(r, c) Then
                            Dim v As Object = RowList(r).GetCell(c)
                            If v Is Nothing OrElse TypeOf v Is Boolean Then
                                ControlPaint.DrawCheckBox(g, CheckBoxRect(rc), If(TypeOf v Is Boolean AndAlso CBool(v), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                                textRc = Rectangle.Empty
                            End If
                        End If
                        If Not textRc.IsEmpty Then
                            sf.Alignment = CellAlignment(r, c)
                            If rh > m_rows.DefaultSize Then sf.FormatFlags = 0 Else sf.FormatFlags = StringFormatFlags.NoWrap
                            Using b As New SolidBrush(fore)
                                g.DrawString(CellText(RowList(r).GetCell(c), c), CellFont(r, c), b, textRc, sf)
                            End Using
                        End If
                        g.DrawLine(linePen, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                        g.DrawLine(linePen, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
                    Next
                    If m_selectionMode = SelectionModeEnum.Row AndAlso r = m_row AndAlso Focused Then
                        ControlPaint.DrawFocusRectangle(g, New Rectangle(-m_xOff, y, m_totalWidth, rh))
                    End If
                    y += rh
                    p += 1
                End While
                ' header row
                If RowList.Count > 0 Then
                    Dim hh As Integer = HeaderHeight()
                    sf.FormatFlags = StringFormatFlags.NoWrap
                    For c As Integer = 0 To ColList.Count - 1
                        Dim w As Integer = m_colW(c)
                        If w <= 0 Then Continue For
                        Dim rc As New Rectangle(m_colX(c) - m_xOff, 0, w, hh)
                        Dim st As CellStyle = RowList(0).GetStyle(c)
                        Dim back As Color = If(st IsNot Nothing AndAlso Not st.BackColor.IsEmpty, st.BackColor, HeaderBack())
                        If m_selectionMode = SelectionModeEnum.ColumnRange AndAlso IsSelected(0, c) Then back = ControlPaint.Dark(back, 0.05F)
                        If m_themed = ShowThemedHeadersEnum.All AndAlso m_visualStyle <> 0 Then
                            Using lb As New LinearGradientBrush(rc, ControlPaint.LightLight(back), back, LinearGradientMode.Vertical)
                                g.FillRectangle(lb, rc)
                            End Using
                        Else
                            Using b As New SolidBrush(back)
                                g.FillRectangle(b, rc)
                            End Using
                        End If
                        Dim textRc As New Rectangle(rc.X + 3, rc.Y, rc.Width - 6, rc.Height)
                        If c = m_sortCol AndAlso m_showSortPosition <> 0 Then
                            Dim cx As Integer = rc.Right - 9, cy As Integer = rc.Y + rc.Height \ 2
                            Dim tri() As Point = If(m_sortOrder = SortFlags.Ascending,
                                New Point() {New Point(cx - 4, cy + 2), New Point(cx + 4, cy + 2), New Point(cx, cy - 3)},
                                New Point() {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 3)})
                            g.FillPolygon(Brushes.DimGray, tri)
                            textRc.Width = Math.Max(0, textRc.Width - 12)
                        End If
                        sf.Alignment = StringAlignment.Near
                        Using b As New SolidBrush(If(st IsNot Nothing AndAlso Not st.ForeColor.IsEmpty, st.ForeColor, SystemColors.ControlText))
                            g.DrawString(CellText(RowList(0).GetCell(c), c), If(st IsNot Nothing AndAlso st.Font IsNot Nothing, st.Font, Font), b, textRc, sf)
                        End Using
                        Using hp As New Pen(ControlPaint.Dark(back, 0.1F))
                            g.DrawLine(hp, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                            g.DrawLine(hp, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
                        End Using
                    Next
                End If
            End Using
            g.ResetClip()
            If m_vScroll.Visible AndAlso m_hScroll.Visible Then
                g.FillRectangle(SystemBrushes.Control, New Rectangle(dataW, bottom, ClientSize.Width - dataW, ClientSize.Height - bottom))
            End If
            ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>Draws the outline lines and the +/- box of row r; returns the text offset.</summary>
        Private Function DrawTree(g As Graphics, r As Integer, rc As Rectangle, fore As Color) As Integer
            Dim l As Integer = Clamp(m_level(r) - m_minLevel)
            Dim midY As Integer = rc.Y + rc.Height \ 2
            Using pen As New Pen(m_tree.LineColor)
                pen.DashStyle = m_tree.LineStyle
                If (m_tree.Style And TreeStyleFlags.Lines) <> 0 Then
                    For k As Integer = 0 To l - 1
                        If (m_lineMask(r) And (1L << k)) <> 0 Then
                            Dim lx As Integer = rc.X + k * Indent + Indent \ 2
                            g.DrawLine(pen, lx, rc.Top, lx, rc.Bottom)
                        End If
                    Next
                    Dim ox As Integer = rc.X + l * Indent + Indent \ 2
                    If l > 0 Then
                        Dim px As Integer = rc.X + (l - 1) * Indent + Indent \ 2
                        g.DrawLine(pen, px, rc.Top, px, If(m_hasNext(r), rc.Bottom, midY))
                        g.DrawLine(pen, px, midY, ox, midY)
                    End If
                End If
                If m_hasKids(r) AndAlso (m_tree.Style And TreeStyleFlags.Symbols) <> 0 Then
                    Dim bx As Integer = rc.X + l * Indent + Indent \ 2 - 4
                    Dim box As New Rectangle(bx, midY - 4, 8, 8)
                    g.FillRectangle(Brushes.White, box)
                    g.DrawRectangle(Pens.Gray, box)
                    Using fp As New Pen(fore)
                        g.DrawLine(Pens.Black, box.X + 2, midY, box.Right - 2, midY)
                        If RowList(r).m_node.Collapsed Then g.DrawLine(Pens.Black, box.X + box.Width \ 2, box.Y + 2, box.X + box.Width \ 2, box.Bottom - 2)
                    End Using
                End If
            End Using
            Return (l + 1) * Indent + 2
        End Function

        Private Function InTreeBox(r As Integer, c As Integer, cell As Rectangle, x As Integer) As Boolean
            If Not m_hasTree OrElse c <> m_tree.Column OrElse r < 1 OrElse Not m_hasKids(r) Then Return False
            Dim l As Integer = Clamp(m_level(r) - m_minLevel)
            Dim bx As Integer = cell.X + l * Indent
            Return x >= bx AndAlso x < bx + Indent
        End Function
#End Region

#Region "Mouse and keyboard"
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            m_mouse = e.Location
            If m_editor IsNot Nothing Then FinishEditing()
            If Not Focused Then Focus()
            Dim h As Hit = HitTest(e.X, e.Y)
            m_sortDown = -1
            Dim buttonClick As Boolean = False
            Dim comboClick As Boolean = False
            Dim toggle As Boolean = False
            If e.Button = MouseButtons.Left AndAlso h.Col >= 0 Then
                Dim shift As Boolean = (ModifierKeys And Keys.Shift) <> 0
                If h.Row = 0 Then
                    If m_selectionMode = SelectionModeEnum.ColumnRange Then
                        m_colRangeActive = True
                        If Not shift Then m_col = h.Col
                        m_colSel = h.Col
                        m_dragging = True
                    ElseIf AllowSorting <> AllowSortingEnum.None Then
                        m_sortDown = h.Col
                    End If
                ElseIf h.Row > 0 Then
                    Dim wasCursor As Boolean = h.Row = m_row AndAlso h.Col = m_col
                    buttonClick = wasCursor AndAlso HasCellButton(h.Col) AndAlso e.X >= h.Cell.Right - ButtonWidth
                    comboClick = wasCursor AndAlso HasDropList(h.Col) AndAlso CanEdit(h.Row, h.Col)
                    If IsBoolCell(h.Row, h.Col) AndAlso CanEdit(h.Row, h.Col) AndAlso CheckBoxRect(h.Cell).Contains(e.Location) Then
                        toggle = True
                        comboClick = False
                    End If
                    If InTreeBox(h.Row, h.Col, h.Cell, e.X) Then
                        Dim nd As Node = RowList(h.Row).m_node
                        nd.Collapsed = Not nd.Collapsed
                    End If
                    If shift AndAlso m_row > 0 AndAlso m_selectionMode <> SelectionModeEnum.Cell Then
                        m_rowSel = h.Row : m_colSel = h.Col
                    Else
                        m_row = h.Row : m_col = h.Col
                        m_rowSel = h.Row : m_colSel = h.Col
                    End If
                    If m_selectionMode = SelectionModeEnum.ColumnRange Then m_colRangeActive = True
                    m_dragging = m_selectionMode <> SelectionModeEnum.Cell
                    Repaint()
                End If
            End If
            MyBase.OnMouseDown(e)
            If buttonClick Then RaiseEvent CellButtonClick(Me, New RowColEventArgs(h.Row, h.Col))
            If comboClick Then StartEditing(h.Row, h.Col, Nothing, True)
            If toggle Then ToggleCheck(h.Row, h.Col)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            m_mouse = e.Location
            If m_dragging AndAlso e.Button = MouseButtons.Left Then
                Dim h As Hit = HitTest(e.X, e.Y)
                If h.Col >= 0 AndAlso (h.Row > 0 OrElse m_selectionMode = SelectionModeEnum.ColumnRange) Then
                    If h.Row > 0 AndAlso m_selectionMode = SelectionModeEnum.Row Then m_rowSel = h.Row
                    m_colSel = h.Col
                    Repaint()
                End If
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            m_mouse = e.Location
            m_dragging = False
            If m_sortDown >= 0 AndAlso e.Button = MouseButtons.Left Then
                Dim h As Hit = HitTest(e.X, e.Y)
                If h.Row = 0 AndAlso h.Col = m_sortDown Then
                    Dim order As SortFlags = If(m_sortCol = h.Col AndAlso m_sortOrder = SortFlags.Ascending, SortFlags.Descending, SortFlags.Ascending)
                    Sort(order, h.Col)
                    RaiseEvent AfterSort(Me, New SortColEventArgs(h.Col, order))
                End If
            End If
            m_sortDown = -1
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            Dim h As Hit = HitTest(m_mouse.X, m_mouse.Y)
            If h.Row > 0 AndAlso h.Row = m_row AndAlso h.Col = m_col AndAlso Not HasCellButton(h.Col) AndAlso
               Not InTreeBox(h.Row, h.Col, h.Cell, m_mouse.X) Then StartEditing(h.Row, h.Col, Nothing, True)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            CancelEditing()
            m_top = Math.Max(0, m_top - Math.Sign(e.Delta) * 3)
            UpdateScrollBars()
            Invalidate()
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
                Case Keys.Enter
                    Return KeyActionEnter <> KeyActionEnum.None OrElse AllowEditing
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse m_editor IsNot Nothing Then Return
            Dim ext As Boolean = e.Shift AndAlso m_selectionMode <> SelectionModeEnum.Cell
            Select Case e.KeyCode
                Case Keys.Up : MoveCursor(-1, 0, ext)
                Case Keys.Down : MoveCursor(1, 0, ext)
                Case Keys.PageUp : MoveCursor(-RowsPerPage(), 0, ext)
                Case Keys.PageDown : MoveCursor(RowsPerPage(), 0, ext)
                Case Keys.Left : MoveCursor(0, -1, ext)
                Case Keys.Right : MoveCursor(0, 1, ext)
                Case Keys.Home : If e.Control Then MoveCursor(-m_vis.Count, 0, ext) Else MoveCursor(0, -ColList.Count, ext)
                Case Keys.End : If e.Control Then MoveCursor(m_vis.Count, 0, ext) Else MoveCursor(0, ColList.Count, ext)
                Case Keys.F2 : StartEditing(m_row, m_col, Nothing, True)
                Case Keys.Delete
                    If AllowDelete AndAlso m_row > 0 AndAlso m_selectionMode = SelectionModeEnum.Row Then
                        RemoveRows(Math.Min(m_row, m_rowSel), Math.Abs(m_row - m_rowSel) + 1)
                    End If
                Case Else
                    Return
            End Select
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse m_editor IsNot Nothing Then Return
            If e.KeyChar = ControlChars.Cr Then
                ' Enter moves down after the program's KeyPress handlers saw the row it was pressed on
                If KeyActionEnter <> KeyActionEnum.None Then MoveCursor(1, 0, False)
                Return
            End If
            If Char.IsControl(e.KeyChar) Then Return
            If IsBoolCell(m_row, m_col) AndAlso CanEdit(m_row, m_col) AndAlso AutoSearch = AutoSearchEnum.None Then
                e.Handled = True
                If e.KeyChar = " "c Then ToggleCheck(m_row, m_col)
                Return
            End If
            ' typing searches the column when AutoSearch is on, otherwise it edits the cell
            If AutoSearch = AutoSearchEnum.None AndAlso CanEdit(m_row, m_col) AndAlso Not HasCellButton(m_col) Then
                e.Handled = True
                StartEditing(m_row, m_col, If(HasDropList(m_col), Nothing, e.KeyChar.ToString()), HasDropList(m_col))
            ElseIf AutoSearch <> AutoSearchEnum.None AndAlso m_col >= 0 AndAlso m_col < ColList.Count Then
                e.Handled = True
                If (DateTime.Now - m_searchTime).TotalMilliseconds > 1500 Then m_search = ""
                m_searchTime = DateTime.Now
                m_search &= e.KeyChar
                Dim start As Integer = If(AutoSearch = AutoSearchEnum.FromCursor AndAlso m_row > 0, m_row, 1)
                Dim found As Integer = FindRow(m_search, start, m_col, False, False, True)
                If found > 0 Then
                    m_row = found : m_rowSel = found
                    ShowCell(found, m_col)
                End If
            End If
        End Sub

        Private Sub MoveCursor(dr As Integer, dc As Integer, extend As Boolean)
            EnsureLayout()
            Dim r As Integer = If(extend, m_rowSel, m_row)
            Dim c As Integer = If(extend, m_colSel, m_col)
            If dr <> 0 AndAlso m_vis.Count > 0 Then
                Dim pos As Integer = m_vis.BinarySearch(Math.Max(r, 0))
                If pos < 0 Then pos = Math.Max(0, (Not pos) - If(dr > 0, 1, 0))
                If r < 1 Then pos = If(dr > 0, -1, 0)
                pos = Math.Max(0, Math.Min(m_vis.Count - 1, pos + dr))
                r = m_vis(pos)
            End If
            If dc <> 0 AndAlso ColList.Count > 0 Then
                Dim nc As Integer = c
                Dim stepC As Integer = Math.Sign(dc)
                For i As Integer = 1 To Math.Abs(dc)
                    Dim t As Integer = nc + stepC
                    While t >= 0 AndAlso t < ColList.Count AndAlso Not ColList(t).Visible
                        t += stepC
                    End While
                    If t < 0 OrElse t >= ColList.Count Then Exit For
                    nc = t
                Next
                c = nc
            End If
            If extend Then
                m_rowSel = r : m_colSel = c
            Else
                m_row = r : m_col = c : m_rowSel = r : m_colSel = c
            End If
            ShowCell(r, c)
        End Sub
#End Region

    End Class

End Namespace

' Stand-in for ComponentOne's C1FlexGrid (namespace C1.Win.C1FlexGrid): the row, column, style,
' range and outline objects reached through the grid. Each object keeps its own data; the grid
' (C1FlexGrid.vb) draws them.
Imports System.Drawing.Drawing2D

Namespace C1.Win.C1FlexGrid

    ''' <summary>One grid row: its cells, the cells' styles and its outline node.</summary>
    Public Class Row
        Friend ReadOnly Grid As C1FlexGrid
        Friend ReadOnly Cells As New List(Of Object)
        Friend CellStyles As List(Of CellStyle)
        Friend m_node As Node
        Friend m_visible As Boolean = True
        Friend m_height As Integer = -1

        Friend Sub New(grid As C1FlexGrid)
            Me.Grid = grid
        End Sub

        Friend Function GetCell(col As Integer) As Object
            If col < 0 OrElse col >= Cells.Count Then Return Nothing
            Return Cells(col)
        End Function

        Friend Sub SetCellRaw(col As Integer, value As Object)
            While Cells.Count <= col
                Cells.Add(Nothing)
            End While
            Cells(col) = value
        End Sub

        Friend Function GetStyle(col As Integer) As CellStyle
            If CellStyles Is Nothing OrElse col < 0 OrElse col >= CellStyles.Count Then Return Nothing
            Return CellStyles(col)
        End Function

        Friend Sub SetStyle(col As Integer, style As CellStyle)
            If CellStyles Is Nothing Then CellStyles = New List(Of CellStyle)
            While CellStyles.Count <= col
                CellStyles.Add(Nothing)
            End While
            CellStyles(col) = style
        End Sub

        ''' <summary>Cell value of this row in column col.</summary>
        Public Property Item(col As Integer) As Object
            Get
                Return GetCell(col)
            End Get
            Set(value As Object)
                Grid.Item(Grid.RowIndex(Me), col) = value
            End Set
        End Property

        ''' <summary>True makes the row an outline node (see Node).</summary>
        Public Property IsNode As Boolean
            Get
                Return m_node IsNot Nothing
            End Get
            Set(value As Boolean)
                If value AndAlso m_node Is Nothing Then
                    m_node = New Node(Me)
                ElseIf Not value Then
                    m_node = Nothing
                End If
                Grid.StructureChanged()
            End Set
        End Property

        ''' <summary>The row's outline node, Nothing when the row is not a node.</summary>
        Public ReadOnly Property Node As Node
            Get
                Return m_node
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                Grid.StructureChanged()
            End Set
        End Property

        ''' <summary>Height of the row on screen, in pixels.</summary>
        Public ReadOnly Property HeightDisplay As Integer
            Get
                If m_height >= 0 Then Return m_height
                Return Grid.Rows.DefaultSize
            End Get
        End Property
    End Class

    ''' <summary>Outline node of a row. The rows below it with a deeper level are its children.</summary>
    Public Class Node
        Friend ReadOnly Row As Row
        Private m_level As Integer
        Private m_collapsed As Boolean

        Friend Sub New(row As Row)
            Me.Row = row
        End Sub

        Public Property Level As Integer
            Get
                Return m_level
            End Get
            Set(value As Integer)
                m_level = value
                Row.Grid.StructureChanged()
            End Set
        End Property

        Public Property Collapsed As Boolean
            Get
                Return m_collapsed
            End Get
            Set(value As Boolean)
                m_collapsed = value
                Row.Grid.StructureChanged()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return Not m_collapsed
            End Get
            Set(value As Boolean)
                Collapsed = Not value
            End Set
        End Property

        Friend Sub SetCollapsedQuiet(value As Boolean)
            m_collapsed = value
        End Sub

        ''' <summary>The value of the node row's cell in the tree column.</summary>
        Public ReadOnly Property Data As Object
            Get
                Return Row.GetCell(Row.Grid.Tree.Column)
            End Get
        End Property

        ''' <summary>Parent: the nearest node above with a lower level (Nothing for a top node).</summary>
        Public Function GetNode(nodeType As NodeTypeEnum) As Node
            Dim rows = Row.Grid.RowList
            Dim i As Integer = rows.IndexOf(Row) - 1
            While i >= 0
                Dim n = rows(i).m_node
                If n IsNot Nothing AndAlso n.m_level < m_level Then Return n
                i -= 1
            End While
            Return Nothing
        End Function

        ''' <summary>Number of rows below this node that belong to it.</summary>
        Friend Function ChildRowCount() As Integer
            Dim rows = Row.Grid.RowList
            Dim i As Integer = rows.IndexOf(Row) + 1
            Dim n As Integer = 0
            While i < rows.Count
                Dim nd = rows(i).m_node
                If nd IsNot Nothing AndAlso nd.m_level <= m_level Then Exit While
                n += 1 : i += 1
            End While
            Return n
        End Function

        ''' <summary>Removes the node row together with its child rows.</summary>
        Public Sub RemoveNode()
            Dim idx As Integer = Row.Grid.RowIndex(Row)
            Row.Grid.RemoveRows(idx, ChildRowCount() + 1)
        End Sub
    End Class

    ''' <summary>The grid's rows; row 0 is the fixed header row.</summary>
    Public Class RowCollection
        Private ReadOnly m_grid As C1FlexGrid
        Private m_defaultSize As Integer = 19

        Friend Sub New(grid As C1FlexGrid)
            m_grid = grid
        End Sub

        ''' <summary>Setting it adds empty rows or removes rows from the end (1 keeps only the header).</summary>
        Public Property Count As Integer
            Get
                Return m_grid.RowList.Count
            End Get
            Set(value As Integer)
                m_grid.SetRowCount(value)
            End Set
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return m_grid.RowList(index)
            End Get
        End Property

        ''' <summary>Height in pixels of rows whose height was not set.</summary>
        Public Property DefaultSize As Integer
            Get
                Return m_defaultSize
            End Get
            Set(value As Integer)
                m_defaultSize = value
                m_grid.StructureChanged()
            End Set
        End Property
    End Class

    ''' <summary>One grid column. Its caption is the header row's cell.</summary>
    Public Class Column
        Friend ReadOnly Grid As C1FlexGrid
        Friend m_width As Integer = -1
        Private m_textAlign As TextAlignEnum = TextAlignEnum.GeneralCenter
        Private m_visible As Boolean = True
        Private m_comboList As String = ""

        Friend Sub New(grid As C1FlexGrid)
            Me.Grid = grid
        End Sub

        Friend ReadOnly Property Index As Integer
            Get
                Return Grid.ColList.IndexOf(Me)
            End Get
        End Property

        Public Property Caption As String
            Set(value As String)
                If Grid.RowList.Count > 0 Then Grid.Item(0, Index) = value
            End Set
            Get
                If Grid.RowList.Count = 0 Then Return ""
                Return CStr(Grid.Item(0, Index))
            End Get
        End Property

        ''' <summary>Width in pixels (from ColumnInfo or AutoSizeCols).</summary>
        Public ReadOnly Property Width As Integer
            Get
                If m_width >= 0 Then Return m_width
                Return C1FlexGrid.DefaultColWidth
            End Get
        End Property

        Public Property TextAlign As TextAlignEnum
            Get
                Return m_textAlign
            End Get
            Set(value As TextAlignEnum)
                m_textAlign = value
                Grid.Repaint()
            End Set
        End Property

        ''' <summary>Type the cell values are converted to when set (see C1FlexGrid.Item).</summary>
        Public Property DataType As Type

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                Grid.StructureChanged()
            End Set
        End Property

        ''' <summary>"..." gives the current cell a button (CellButtonClick); "a|b|c" edits the cell with a drop-down list.</summary>
        Public Property ComboList As String
            Get
                Return m_comboList
            End Get
            Set(value As String)
                m_comboList = If(value, "")
                Grid.Repaint()
            End Set
        End Property

        Public Property AllowEditing As Boolean = True

        ''' <summary>.NET format string used to show the cell values.</summary>
        Public Property Format As String = ""

        Public Property Name As String = ""
    End Class

    ''' <summary>The grid's columns; setting Count creates or removes columns.</summary>
    Public Class ColumnCollection
        Private ReadOnly m_grid As C1FlexGrid

        Friend Sub New(grid As C1FlexGrid)
            m_grid = grid
        End Sub

        Public Property Count As Integer
            Get
                Return m_grid.ColList.Count
            End Get
            Set(value As Integer)
                m_grid.SetColCount(value)
            End Set
        End Property

        ''' <summary>Column by index; a higher index than Count - 1 adds the missing columns.</summary>
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                m_grid.EnsureCols(index + 1)
                Return m_grid.ColList(index)
            End Get
        End Property

        ''' <summary>Column by Name (Nothing when no column has it).</summary>
        Default Public ReadOnly Property Item(name As String) As Column
            Get
                For Each c In m_grid.ColList
                    If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>Colours and font of cells. Unset members (Empty/Nothing) fall back to the Normal style.</summary>
    Public Class CellStyle
        Private ReadOnly m_grid As C1FlexGrid
        Private m_name As String
        Private m_fore As Color = Color.Empty
        Private m_back As Color = Color.Empty
        Private m_font As Font

        Friend Sub New(grid As C1FlexGrid, name As String)
            m_grid = grid
            m_name = name
        End Sub

        Public Property Name As String
            Get
                Return m_name
            End Get
            Set(value As String)
                m_name = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return m_fore
            End Get
            Set(value As Color)
                m_fore = value
                m_grid.Repaint()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return m_back
            End Get
            Set(value As Color)
                m_back = value
                m_grid.Repaint()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return m_font
            End Get
            Set(value As Font)
                m_font = value
                m_grid.Repaint()
            End Set
        End Property

        Friend Function CopyNamed(name As String) As CellStyle
            Dim s As New CellStyle(m_grid, name)
            s.m_fore = m_fore : s.m_back = m_back : s.m_font = m_font
            Return s
        End Function
    End Class

    ''' <summary>The grid's styles: built-in ones by CellStyleEnum (made on first use) and named ones.</summary>
    Public Class CellStyleCollection
        Private ReadOnly m_grid As C1FlexGrid
        Private ReadOnly m_byKey As New Dictionary(Of Integer, CellStyle)
        Private ReadOnly m_named As New List(Of CellStyle)
        Private ReadOnly m_emptyArea As CellStyle
        Private ReadOnly m_frozen As CellStyle
        Friend ReadOnly Fixed As CellStyle

        Friend Sub New(grid As C1FlexGrid)
            m_grid = grid
            m_emptyArea = New CellStyle(grid, "EmptyArea")
            m_frozen = New CellStyle(grid, "Frozen")
            Fixed = New CellStyle(grid, "Fixed")
        End Sub

        Default Public ReadOnly Property Item(key As CellStyleEnum) As CellStyle
            Get
                Dim s As CellStyle = Nothing
                If Not m_byKey.TryGetValue(CInt(key), s) Then
                    Dim name As String = If([Enum].IsDefined(GetType(CellStyleEnum), key), key.ToString(), "Custom" & CInt(key))
                    s = New CellStyle(m_grid, name)
                    m_byKey(CInt(key)) = s
                End If
                Return s
            End Get
        End Property

        ''' <summary>Adds a new named style.</summary>
        Public Function Add(name As String) As CellStyle
            Dim s As New CellStyle(m_grid, name)
            m_named.Add(s)
            Return s
        End Function

        Public ReadOnly Property Normal As CellStyle
            Get
                Return Item(CellStyleEnum.Normal)
            End Get
        End Property

        ''' <summary>Style of the area right of and below the cells.</summary>
        Public ReadOnly Property EmptyArea As CellStyle
            Get
                Return m_emptyArea
            End Get
        End Property

        Public ReadOnly Property Frozen As CellStyle
            Get
                Return m_frozen
            End Get
        End Property

        Friend Function Peek(key As CellStyleEnum) As CellStyle
            Dim s As CellStyle = Nothing
            m_byKey.TryGetValue(CInt(key), s)
            Return s
        End Function
    End Class

    ''' <summary>A block of cells, rows r1..r2 and columns c1..c2.</summary>
    Public Class CellRange
        Private ReadOnly m_grid As C1FlexGrid
        Friend ReadOnly r1, r2 As Integer
        Private ReadOnly m_c1, m_c2 As Integer

        Friend Sub New(grid As C1FlexGrid, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            m_grid = grid
            r1 = Math.Min(row1, row2) : r2 = Math.Max(row1, row2)
            m_c1 = Math.Min(col1, col2) : m_c2 = Math.Max(col1, col2)
        End Sub

        ''' <summary>First column of the range.</summary>
        Public ReadOnly Property c1 As Integer
            Get
                Return m_c1
            End Get
        End Property

        ''' <summary>Last column of the range.</summary>
        Public ReadOnly Property c2 As Integer
            Get
                Return m_c2
            End Get
        End Property

        ''' <summary>Style of the range's first cell; setting it styles every cell of the range.</summary>
        Public Property Style As CellStyle
            Get
                If r1 < 0 OrElse r1 >= m_grid.RowList.Count Then Return Nothing
                Return m_grid.RowList(r1).GetStyle(m_c1)
            End Get
            Set(value As CellStyle)
                If value Is m_grid.Styles.Peek(CellStyleEnum.Normal) Then value = Nothing
                Dim last As Integer = Math.Min(r2, m_grid.RowList.Count - 1)
                For r As Integer = Math.Max(r1, 0) To last
                    For c As Integer = Math.Max(m_c1, 0) To m_c2
                        m_grid.RowList(r).SetStyle(c, value)
                    Next
                Next
                m_grid.Repaint()
            End Set
        End Property

        ''' <summary>A new style for this range alone, copied from the range's current style.</summary>
        Public ReadOnly Property StyleNew As CellStyle
            Get
                Dim cur As CellStyle = Style
                Dim s As CellStyle = If(cur IsNot Nothing, cur.CopyNamed("Range"), New CellStyle(m_grid, "Range"))
                Style = s
                Return s
            End Get
        End Property
    End Class

    ''' <summary>Outline settings: the tree column, its lines and Show(level).</summary>
    Public Class GridTree
        Private ReadOnly m_grid As C1FlexGrid
        Private m_column As Integer
        Private m_style As TreeStyleFlags = TreeStyleFlags.Simple
        Private m_lineColor As Color = Color.Gray
        Private m_lineStyle As DashStyle = DashStyle.Dot

        Friend Sub New(grid As C1FlexGrid)
            m_grid = grid
        End Sub

        Public Property Column As Integer
            Get
                Return m_column
            End Get
            Set(value As Integer)
                m_column = value
                m_grid.Repaint()
            End Set
        End Property

        Public Property Style As TreeStyleFlags
            Get
                Return m_style
            End Get
            Set(value As TreeStyleFlags)
                m_style = value
                m_grid.Repaint()
            End Set
        End Property

        Public Property LineColor As Color
            Get
                Return m_lineColor
            End Get
            Set(value As Color)
                m_lineColor = value
                m_grid.Repaint()
            End Set
        End Property

        Public Property LineStyle As DashStyle
            Get
                Return m_lineStyle
            End Get
            Set(value As DashStyle)
                m_lineStyle = value
                m_grid.Repaint()
            End Set
        End Property

        ''' <summary>Expands the nodes above level and collapses those at level or deeper.</summary>
        Public Sub Show(level As Integer)
            For Each r In m_grid.RowList
                If r.m_node IsNot Nothing Then r.m_node.SetCollapsedQuiet(r.m_node.Level >= level)
            Next
            m_grid.StructureChanged()
        End Sub
    End Class

End Namespace

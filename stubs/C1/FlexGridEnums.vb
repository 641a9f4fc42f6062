' Stand-in for ComponentOne's C1FlexGrid (namespace C1.Win.C1FlexGrid): the enums and event
' arguments that the program's code names. Written from the callers; values are this stand-in's own.
Namespace C1.Win.C1FlexGrid

    Public Enum AllowDraggingEnum
        None = 0
    End Enum

    ''' <summary>Header clicks sort unless None (SingleColumn is the default state).</summary>
    Public Enum AllowSortingEnum
        SingleColumn = 0
        None = 1
    End Enum

    Public Enum AutoSearchEnum
        None = 0
        FromTop = 1
        FromCursor = 2
    End Enum

    ''' <summary>Keys of the built-in styles; 20 is the first custom style, as the code assumes.</summary>
    Public Enum CellStyleEnum
        Normal = 0
        Highlight = 3
        Editor = 5
        Locked = 14
        FirstCustomStyle = 20
    End Enum

    Public Enum DragModeEnum
        Automatic = 1
    End Enum

    Public Enum DropModeEnum
        Automatic = 1
    End Enum

    ''' <summary>What Enter does outside the editor: MoveDown (default) or None.</summary>
    Public Enum KeyActionEnum
        MoveDown = 0
        None = 1
    End Enum

    Public Enum NodeTypeEnum
        Parent = 1
    End Enum

    <Flags()>
    Public Enum PrintGridFlags
        ShowPreviewDialog = 1
    End Enum

    Public Enum SelectionModeEnum
        Cell = 0
        Row = 1
        ColumnRange = 2
    End Enum

    Public Enum ShowSortPositionEnum
        TextAndSeq = 1
    End Enum

    Public Enum ShowThemedHeadersEnum
        None = 0
        All = 1
    End Enum

    <Flags()>
    Public Enum SortFlags
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum TextAlignEnum
        LeftCenter = 0
        CenterCenter = 1
        RightCenter = 2
        GeneralCenter = 3
    End Enum

    <Flags()>
    Public Enum TreeStyleFlags
        Lines = 1
        Symbols = 2
        Simple = 3
    End Enum

    Public Enum VisualStyle
        Office2010Blue = 1
        Office2010Silver = 2
    End Enum

    ''' <summary>Cell of an edit, cell-button or drop-down event (the code reads Col).</summary>
    Public Class RowColEventArgs
        Inherits EventArgs
        Private ReadOnly m_col As Integer
        Public Sub New(row As Integer, col As Integer)
            m_col = col
        End Sub
        Public ReadOnly Property Col As Integer
            Get
                Return m_col
            End Get
        End Property
    End Class

    Public Class ValidateEditEventArgs
        Inherits RowColEventArgs
        Public Sub New(row As Integer, col As Integer)
            MyBase.New(row, col)
        End Sub
        Public Property Cancel As Boolean
    End Class

    Public Class SortColEventArgs
        Inherits EventArgs
        Private ReadOnly m_col As Integer
        Private ReadOnly m_order As SortFlags
        Public Sub New(col As Integer, order As SortFlags)
            m_col = col : m_order = order
        End Sub
        Public ReadOnly Property Col As Integer
            Get
                Return m_col
            End Get
        End Property
        Public ReadOnly Property Order As SortFlags
            Get
                Return m_order
            End Get
        End Property
    End Class

End Namespace

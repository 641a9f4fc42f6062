' Stand-in for ComponentOne's C1Combo (C1.Win.C1List.C1Combo): a multi-column drop-down combo built on
' the WinForms ComboBox. Items are added in AddItem mode (columns split on AddItemSeparator); the
' drop-down shows the caption, the column titles and the columns; the edit box shows column 0.
' Only the members the program calls are here.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Reflection

Namespace C1.Win.C1List

    Public Enum ComboStyleEnum
        DropdownCombo = 0
    End Enum

    Public Enum DataModeEnum
        AddItem = 1
    End Enum

    ''' <summary>Accepted; the list always drops below the combo here.</summary>
    Public Enum DropdownPositionEnum
        Top_Left = 0
    End Enum

    Public Enum GradientModeEnum
        None = 0
        Vertical = 2
    End Enum

    Public Enum LineStyleEnum
        None = 0
    End Enum

    Public Enum MatchEntryEnum
        Extended = 2
    End Enum

    ''' <summary>Colours of a part of the drop-down list (heading, rows, selected row).</summary>
    Public Class Style
        Private ReadOnly m_owner As C1Combo
        Private m_back As Color = Color.Empty
        Private m_back2 As Color = Color.Empty
        Private m_gradient As GradientModeEnum

        Friend Sub New(owner As C1Combo)
            m_owner = owner
        End Sub

        Public Property BackColor As Color
            Get
                Return m_back
            End Get
            Set(value As Color)
                m_back = value
                m_owner.Invalidate()
            End Set
        End Property

        ''' <summary>End colour of the gradient.</summary>
        Public Property BackColor2 As Color
            Get
                Return m_back2
            End Get
            Set(value As Color)
                m_back2 = value
                m_owner.Invalidate()
            End Set
        End Property

        Public Property GradientMode As GradientModeEnum
            Get
                Return m_gradient
            End Get
            Set(value As GradientModeEnum)
                m_gradient = value
                m_owner.Invalidate()
            End Set
        End Property

        Friend Sub Fill(g As Graphics, rc As Rectangle, fallback As Color)
            Dim b1 As Color = If(m_back.IsEmpty, fallback, m_back)
            If m_gradient = GradientModeEnum.Vertical AndAlso Not m_back2.IsEmpty AndAlso rc.Height > 0 AndAlso rc.Width > 0 Then
                Using lb As New LinearGradientBrush(rc, b1, m_back2, LinearGradientMode.Vertical)
                    g.FillRectangle(lb, rc)
                End Using
            Else
                Using b As New SolidBrush(b1)
                    g.FillRectangle(b, rc)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>Lines between the rows of the list.</summary>
    Public Class RowDivider
        Public Property Style As LineStyleEnum
    End Class

    ''' <summary>One row of the list; the edit box shows its first column.</summary>
    Friend Class ComboRow
        Friend ReadOnly Cells() As String
        Friend Sub New(cells() As String)
            Me.Cells = cells
        End Sub
        Public Overrides Function ToString() As String
            Return If(Cells.Length > 0, Cells(0), "")
        End Function
    End Class

    Public Class C1Combo
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly m_heading As Style
        Private ReadOnly m_style As Style
        Private ReadOnly m_selected As Style
        Private ReadOnly m_styles As New Dictionary(Of String, Style)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly m_divider As New RowDivider()
        Private ReadOnly m_images As New List(Of Image)
        Private m_titles() As String = {}
        Private m_caption As String = ""

        ''' <summary>Raised when the drop-down list closes.</summary>
        Public Event Close(sender As Object, e As EventArgs)

        Public Sub New()
            m_heading = New Style(Me)
            m_style = New Style(Me)
            m_selected = New Style(Me)
            DropDownStyle = ComboBoxStyle.DropDown
            DrawMode = DrawMode.OwnerDrawVariable
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

#Region "Settings kept as given (designer)"
        Public Property AddItemSeparator As Char = ";"c
        ''' <summary>
        ''' Stored only: in this stub the caption and title lines take the row height (the font
        ''' height plus 2, or ItemHeight if larger), whereas C1Combo sizes those lines from
        ''' CaptionHeight and ColumnCaptionHeight.
        ''' </summary>
        Public Property CaptionHeight As Integer
        ''' <summary>
        ''' Stored only: this stub does not convert the case of typed text, unlike C1Combo, which
        ''' applies the chosen casing to the editor as a TextBox does.
        ''' </summary>
        Public Property CharacterCasing As CharacterCasing
        Public Property ColumnCaptionHeight As Integer
        Public Property ColumnFooterHeight As Integer
        Public Property ContentHeight As Integer
        Public Property DeadAreaBackColor As Color
        Public Property EditorHeight As Integer
        Public Property MatchEntryTimeout As Long
        ''' <summary>Serialized layout from the designer: accepted, not needed.</summary>
        Public Property PropBag As String
        Public Property RowSubDividerColor As Color
        Public Property ScrollTrack As Boolean
        Public Property DropdownPosition As DropdownPositionEnum
        ''' <summary>
        ''' Stored only: this stub does no incremental matching while the user types, which C1Combo
        ''' does in Extended mode; here typed text is matched to an item only on leaving the
        ''' control.
        ''' </summary>
        Public Property MatchEntry As MatchEntryEnum
        Public Property DataMode As DataModeEnum
        Public Property AddItemCols As Integer
        Public Property ColumnHeaders As Boolean
        ''' <summary>True: on leaving, text that is in no row gives way to the chosen row.</summary>
        Public Property LimitToList As Boolean
        Public Property ExtendRightColumn As Boolean
        ''' <summary>True: on leaving, typed text picks the first item it begins.</summary>
        Public Property AutoCompletion As Boolean
        ''' <summary>Width of each column in the drop-down (0 = share DropDownWidth).</summary>
        Public Property ColumnWidth As Integer

        Public ReadOnly Property Images As List(Of Image)
            Get
                Return m_images
            End Get
        End Property

        Public ReadOnly Property RowDivider As RowDivider
            Get
                Return m_divider
            End Get
        End Property

        Public Property EditorBackColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public Property EditorForeColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property EditorFont As Font
            Get
                Return Font
            End Get
            Set(value As Font)
                If value IsNot Nothing Then Font = value
            End Set
        End Property

        Public Property MouseCursor As Cursor
            Get
                Return Cursor
            End Get
            Set(value As Cursor)
                Cursor = value
            End Set
        End Property

        ''' <summary>
        ''' The getter always gives DropdownCombo and the setter ignores its value in this stub,
        ''' whereas C1Combo switches between its combo styles, such as a drop-down list that accepts
        ''' no typed text.
        ''' </summary>
        Public Property ComboStyle As ComboStyleEnum
            Get
                Return ComboStyleEnum.DropdownCombo
            End Get
            Set(value As ComboStyleEnum)
                DropDownStyle = ComboBoxStyle.DropDown
            End Set
        End Property

        ''' <summary>Title shown at the top of the drop-down list.</summary>
        Public Property Caption As String
            Get
                Return m_caption
            End Get
            Set(value As String)
                m_caption = If(value, "")
                RefreshItems()
            End Set
        End Property

        Public ReadOnly Property HeadingStyle As Style
            Get
                Return m_heading
            End Get
        End Property

        Public ReadOnly Property Style As Style
            Get
                Return m_style
            End Get
        End Property

        Public ReadOnly Property SelectedStyle As Style
            Get
                Return m_selected
            End Get
        End Property

        ''' <summary>Named styles; "HighlightRow" colours the row under the mouse.</summary>
        Public ReadOnly Property Styles(name As String) As Style
            Get
                Dim s As Style = Nothing
                If Not m_styles.TryGetValue(name, s) Then
                    s = New Style(Me)
                    m_styles(name) = s
                End If
                Return s
            End Get
        End Property
#End Region

#Region "Items"
        Public Sub ClearItems()
            Items.Clear()
        End Sub

        ''' <summary>Column titles, separated by semicolons.</summary>
        Public Sub AddItemTitles(titles As String)
            m_titles = If(titles, "").Split(";"c)
            RefreshItems()
        End Sub

        ''' <summary>Adds a row; its columns are the parts of item split on AddItemSeparator.</summary>
        Public Sub AddItem(item As String)
            Items.Add(New ComboRow(If(item, "").Split(AddItemSeparator)))
        End Sub

        Public Sub RemoveItem(index As Integer)
            Items.RemoveAt(index)
        End Sub

        Public ReadOnly Property ListCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ''' <summary>Text of column col of row row ("" past the row's columns).</summary>
        Public Overloads Function GetItemText(row As Integer, col As Integer) As String
            Dim r As ComboRow = TryCast(Items(row), ComboRow)
            If r Is Nothing Then Return If(col = 0, Items(row).ToString(), "")
            Return If(col >= 0 AndAlso col < r.Cells.Length, r.Cells(col), "")
        End Function

        ''' <summary>Setting the text of an item (column 0) selects that item; other text selects none.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim idx As Integer = FindItem(value, True)
                If idx >= 0 Then
                    If SelectedIndex <> idx Then SelectedIndex = idx
                    MyBase.Text = value
                Else
                    If SelectedIndex <> -1 Then SelectedIndex = -1
                    MyBase.Text = value
                End If
            End Set
        End Property

        Private Function FindItem(text As String, exact As Boolean) As Integer
            If text Is Nothing Then Return -1
            For i As Integer = 0 To Items.Count - 1
                Dim s As String = Items(i).ToString()
                If exact Then
                    If String.Equals(s, text, StringComparison.Ordinal) Then Return i
                ElseIf s.StartsWith(text, StringComparison.CurrentCultureIgnoreCase) Then
                    Return i
                End If
            Next
            Return -1
        End Function

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            ' Typed text picks its item before the program reads SelectedIndex.
            Dim t As String = MyBase.Text
            If t <> "" AndAlso (SelectedIndex < 0 OrElse Items(SelectedIndex).ToString() <> t) Then
                Dim idx As Integer = FindItem(t, True)
                If idx < 0 Then
                    For i As Integer = 0 To Items.Count - 1
                        If String.Equals(Items(i).ToString(), t, StringComparison.CurrentCultureIgnoreCase) Then idx = i : Exit For
                    Next
                End If
                If idx < 0 AndAlso AutoCompletion Then idx = FindItem(t, False)
                If idx >= 0 Then
                    SelectedIndex = idx
                ElseIf LimitToList AndAlso SelectedIndex >= 0 Then
                    ' text that is in no row gives way to the chosen row
                    MyBase.Text = Items(SelectedIndex).ToString()
                ElseIf SelectedIndex >= 0 Then
                    SelectedIndex = -1
                    MyBase.Text = t
                End If
            End If
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            ' Mono makes a list of no more than MaxDropDownItems rows one ItemHeight a row tall, leaving out the
            ' heading band drawn above row 0 (its last rows fell off): the list is made as tall as its rows.
            Dim lb As Control = TryCast(GetType(ComboBox).GetField("listbox_ctrl", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(Me), Control)
            If lb IsNot Nothing AndAlso Items.Count <= MaxDropDownItems Then
                Dim h As Integer = 0
                For i As Integer = 0 To Items.Count - 1
                    h += GetItemHeight(i)
                Next
                lb.Height += h - lb.ClientSize.Height
                lb.GetType().GetField("textarea_drawable", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(lb, New Rectangle(0, 0, lb.ClientSize.Width, h))
                lb.GetType().GetMethod("UpdateLastVisibleItem").Invoke(lb, Nothing)
                lb.Invalidate()
            End If
            MyBase.OnDropDown(e)
        End Sub

        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent Close(Me, e)
        End Sub
#End Region

#Region "Drawing the list"
        Private Function ColCount() As Integer
            Dim n As Integer = Math.Max(AddItemCols, m_titles.Length)
            For Each o In Items
                Dim r As ComboRow = TryCast(o, ComboRow)
                If r IsNot Nothing Then n = Math.Max(n, r.Cells.Length)
            Next
            Return Math.Max(n, 1)
        End Function

        Private Function HeaderLines() As Integer
            Dim n As Integer = 0
            If m_caption <> "" Then n += 1
            If ColumnHeaders AndAlso m_titles.Length > 0 AndAlso String.Join("", m_titles) <> "" Then n += 1
            Return n
        End Function

        Protected Overrides Sub OnMeasureItem(e As MeasureItemEventArgs)
            MyBase.OnMeasureItem(e)
            Dim h As Integer = Math.Max(Font.Height + 2, ItemHeight)
            e.ItemHeight = If(e.Index = 0, h * (1 + HeaderLines()), h)
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index < 0 OrElse e.Index >= Items.Count Then
                e.DrawBackground()
                Return
            End If
            Dim g As Graphics = e.Graphics
            Dim rc As Rectangle = e.Bounds
            Dim inList As Boolean = (e.State And DrawItemState.ComboBoxEdit) = 0
            Dim lineH As Integer = Math.Max(Font.Height + 2, ItemHeight)
            Dim n As Integer = ColCount()
            Dim colW As Integer = If(ColumnWidth > 0, ColumnWidth, Math.Max(1, rc.Width \ n))
            If e.Index = 0 AndAlso inList AndAlso rc.Height > lineH Then
                ' heading band above the first row: caption, then column titles
                Dim band As New Rectangle(rc.X, rc.Y, rc.Width, rc.Height - lineH)
                m_heading.Fill(g, band, SystemColors.Control)
                Dim y As Integer = band.Y
                If m_caption <> "" Then
                    TextRenderer.DrawText(g, m_caption, Font, New Rectangle(band.X, y, band.Width, lineH), SystemColors.ControlText,
                                          TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    y += lineH
                End If
                If y < band.Bottom Then
                    For c As Integer = 0 To m_titles.Length - 1
                        TextRenderer.DrawText(g, m_titles(c), Font, New Rectangle(band.X + c * colW + 2, y, colW - 4, lineH), SystemColors.ControlText,
                                              TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    Next
                End If
                g.DrawLine(SystemPens.ControlDark, band.Left, band.Bottom - 1, band.Right, band.Bottom - 1)
                rc = New Rectangle(rc.X, band.Bottom, rc.Width, lineH)
            End If
            Dim selected As Boolean = (e.State And DrawItemState.Selected) <> 0
            Dim fore As Color = ForeColor
            If selected Then
                Dim hl As Style = Nothing
                m_styles.TryGetValue("HighlightRow", hl)
                Dim back As Color = If(hl IsNot Nothing AndAlso Not hl.BackColor.IsEmpty, hl.BackColor,
                                       If(Not m_selected.BackColor.IsEmpty, m_selected.BackColor, SystemColors.Highlight))
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, rc)
                End Using
                fore = SystemColors.HighlightText
            Else
                m_style.Fill(g, rc, BackColor)
            End If
            Dim row As ComboRow = TryCast(Items(e.Index), ComboRow)
            Dim cells() As String = If(row IsNot Nothing, row.Cells, New String() {Items(e.Index).ToString()})
            If Not inList Then
                TextRenderer.DrawText(g, If(cells.Length > 0, cells(0), ""), Font, rc, fore, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
                Return
            End If
            For c As Integer = 0 To cells.Length - 1
                Dim w As Integer = If(c = cells.Length - 1 AndAlso ExtendRightColumn, Math.Max(colW, rc.Width - c * colW), colW)
                TextRenderer.DrawText(g, cells(c), Font, New Rectangle(rc.X + c * colW + 2, rc.Y, w - 4, rc.Height), fore,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
#End Region

    End Class

End Namespace

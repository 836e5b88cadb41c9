' Stand-in for GrapeCity MultiRow (written from the callers in 002): the grid control.
' Rows are copies of the template's row stacked under the column headers. Only the rows in view
' are painted, and one editor (a TextBox or a ComboBox) is laid over the current cell while it is
' edited, so a grid of 999 rows stays quick.
' Events come in this order: CellEnter, CellBeginEdit, CellValidating, (DataError), CellEndEdit, CellLeave.

Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports GrapeCity.Win.MultiRow.InputMan

Namespace GrapeCity.Win.MultiRow

    Public Class GcMultiRow
        Inherits Control
        Implements ISupportInitialize

        Private _template As Template
        Private _rowCount As Integer
        Private ReadOnly _rowList As New List(Of Row)
        Private _tabOrder As New List(Of Integer)
        Private _curRow As Integer = -1
        Private _curCell As Integer = -1
        Private _editing As Boolean
        ' True between the CellEnter and the CellLeave of the current cell.
        Private _cellFocused As Boolean
        ' Above 0 while the current cell is being left: BeginEdit then does nothing.
        Private _inLeave As Integer
        Private _scrollY As Integer
        Private ReadOnly _body As Body
        Private ReadOnly _vScroll As New VScrollBar()
        Private ReadOnly _textEditor As New TextBox()
        Private ReadOnly _comboEditor As New ComboBox()

        Public Event CellEnter As EventHandler(Of CellEventArgs)
        Public Event CellLeave As EventHandler(Of CellEventArgs)
        Public Event CellBeginEdit As EventHandler(Of CellBeginEditEventArgs)
        Public Event CellValidating As EventHandler(Of CellValidatingEventArgs)
        Public Event CellEndEdit As EventHandler(Of CellEndEditEventArgs)
        Public Event DataError As EventHandler(Of DataErrorEventArgs)

        Public ReadOnly Property ShortcutKeyManager As New ShortcutKeyManager()
        Public ReadOnly Property Rows As RowCollection
        Public Property EditMode As EditMode = EditMode.EditOnKeystrokeOrShortcutKey
        ''' <summary>True: the current cell is marked only while the grid has the focus.</summary>
        Public Property HideSelection As Boolean
        ''' <summary>
        ''' AllowUserToAddRows, AllowUserToAutoFitColumns, AllowUserToDeleteRows, AllowUserToResize,
        ''' AllowUserToZoom and MultiSelect are only stored in this stub and change nothing. In
        ''' MultiRow they take effect: for example, AllowUserToAddRows shows an extra blank row for
        ''' new input, and MultiSelect lets the user select more than one cell. Here the row count
        ''' comes only from RowCount, and there is only ever one current cell.
        ''' </summary>
        Public Property AllowUserToAddRows As Boolean
        Public Property AllowUserToAutoFitColumns As Boolean
        Public Property AllowUserToDeleteRows As Boolean
        Public Property AllowUserToResize As Boolean
        Public Property AllowUserToZoom As Boolean
        Public Property MultiSelect As Boolean
        Public Property SplitMode As SplitMode
        ''' <summary>
        ''' SplitMode and HorizontalScrollBarMode are stored but ignored by this stub. The stub also
        ''' never scrolls sideways, so cells wider than the body are cut off. MultiRow can scroll
        ''' horizontally.
        ''' </summary>
        Public Property HorizontalScrollBarMode As ScrollBarMode

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            Rows = New RowCollection(Me)
            _body = New Body(Me)
            _vScroll.SmallChange = 20
            AddHandler _vScroll.ValueChanged, AddressOf VScroll_ValueChanged
            _textEditor.BorderStyle = Windows.Forms.BorderStyle.None
            _textEditor.Visible = False
            AddHandler _textEditor.KeyDown, AddressOf TextEditor_KeyDown
            AddHandler _textEditor.KeyPress, AddressOf TextEditor_KeyPress
            AddHandler _textEditor.TextChanged, AddressOf TextEditor_TextChanged
            AddHandler _textEditor.MouseWheel, AddressOf Body_MouseWheel
            _comboEditor.DropDownStyle = ComboBoxStyle.DropDownList
            _comboEditor.FlatStyle = Windows.Forms.FlatStyle.Flat
            _comboEditor.Visible = False
            _body.Controls.Add(_textEditor)
            _body.Controls.Add(_comboEditor)
            Controls.Add(_body)
            Controls.Add(_vScroll)
            BackColor = SystemColors.Window
        End Sub

#Region "Template and rows"

        Public Property Template As Template
            Get
                Return _template
            End Get
            Set(value As Template)
                _template = value
                _rowList.Clear()
                _editing = False
                HideEditors()
                _tabOrder = New List(Of Integer)
                If value IsNot Nothing Then
                    _tabOrder = value.Row.Cells.Where(Function(c) c.Selectable AndAlso c.TabStop AndAlso c.EditorKind <> EditorKind.None).
                        OrderBy(Function(c) c.TabIndex).ThenBy(Function(c) c.CellIndex).Select(Function(c) c.CellIndex).ToList()
                End If
                SetRowCount(_rowCount)
                _curRow = -1 : _curCell = -1
                If _rowList.Count > 0 AndAlso _tabOrder.Count > 0 Then _curRow = 0 : _curCell = _tabOrder(0)
                _scrollY = 0
                LayoutParts()
                Invalidate(True)
            End Set
        End Property

        Public Property RowCount As Integer
            Get
                Return If(_template Is Nothing, _rowCount, _rowList.Count)
            End Get
            Set(value As Integer)
                _rowCount = value
                SetRowCount(value)
                If _curRow >= _rowList.Count Then _curRow = _rowList.Count - 1
                LayoutParts()
                _body.Invalidate()
            End Set
        End Property

        Private Sub SetRowCount(count As Integer)
            If _template Is Nothing Then Return
            Do While _rowList.Count > count
                _rowList.RemoveAt(_rowList.Count - 1)
            Loop
            Do While _rowList.Count < count
                _rowList.Add(_template.Row.CreateRow(Me, _rowList.Count))
            Loop
        End Sub

        ''' <summary>
        ''' This collection is read-only over the grid's row list, and rows change only through
        ''' RowCount or Template. MultiRow's Rows collection also lets callers add, insert and
        ''' remove rows directly.
        ''' </summary>
        Public Class RowCollection
            Inherits ReadOnlyCollection(Of Row)

            Private ReadOnly _grid As GcMultiRow

            Friend Sub New(grid As GcMultiRow)
                MyBase.New(grid._rowList)
                _grid = grid
            End Sub

            ''' <summary>Visible always; Displayed when in view; Selected for the current row.</summary>
            Public Function GetRowState(rowIndex As Integer) As DataGridViewElementStates
                Dim s = DataGridViewElementStates.Visible
                If _grid.RowInView(rowIndex) Then s = s Or DataGridViewElementStates.Displayed
                If rowIndex = _grid._curRow Then s = s Or DataGridViewElementStates.Selected
                Return s
            End Function
        End Class

        Default Public ReadOnly Property Item(rowIndex As Integer, cellIndex As Integer) As Cell
            Get
                Return _rowList(rowIndex).Cells(cellIndex)
            End Get
        End Property

        Default Public ReadOnly Property Item(rowIndex As Integer, cellName As String) As Cell
            Get
                Return _rowList(rowIndex).Cells(cellName)
            End Get
        End Property

        Public Sub SetValue(rowIndex As Integer, cellIndex As Integer, value As Object)
            Item(rowIndex, cellIndex).Value = value
        End Sub

        Public Sub SetValue(rowIndex As Integer, cellName As String, value As Object)
            Item(rowIndex, cellName).Value = value
        End Sub

        Public Function GetValue(rowIndex As Integer, cellIndex As Integer) As Object
            Return Item(rowIndex, cellIndex).Value
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            LayoutParts()
        End Sub

#End Region

#Region "Current cell"

        Private ReadOnly Property CurrentCell As Cell
            Get
                If _curRow < 0 OrElse _curRow >= _rowList.Count OrElse _curCell < 0 Then Return Nothing
                Return _rowList(_curRow).Cells(_curCell)
            End Get
        End Property

        Public ReadOnly Property CurrentRow As Row
            Get
                Return If(_curRow >= 0 AndAlso _curRow < _rowList.Count, _rowList(_curRow), Nothing)
            End Get
        End Property

        Public Property CurrentCellPosition As CellPosition
            Get
                Return New CellPosition(_curRow, _curCell)
            End Get
            Set(value As CellPosition)
                If value.RowIndex < 0 OrElse value.RowIndex >= _rowList.Count OrElse
                   value.CellIndex < 0 OrElse value.CellIndex >= _template.Row.Cells.Count Then
                    Throw New ArgumentOutOfRangeException(NameOf(value))
                End If
                MoveTo(value.RowIndex, value.CellIndex)
            End Set
        End Property

        ''' <summary>Makes (row, cell) current: ends editing of the old cell, CellLeave, CellEnter.
        ''' False when the old cell keeps the focus (CellValidating cancelled or DataError).</summary>
        Private Function MoveTo(row As Integer, cell As Integer) As Boolean
            If row = _curRow AndAlso cell = _curCell Then Return True
            If CurrentCell IsNot Nothing Then
                _inLeave += 1
                Try
                    If Not CommitCurrent() Then Return False
                    If _cellFocused Then RaiseEvent CellLeave(Me, New CellEventArgs(CurrentCell))
                Finally
                    _inLeave -= 1
                End Try
                InvalidateCell(CurrentCell)
            End If
            _curRow = row
            _curCell = cell
            EnsureVisible(CurrentCell)
            InvalidateCell(CurrentCell)
            If _cellFocused Then EnterCell()
            Return True
        End Function

        ''' <summary>CellEnter; with EditProgrammatically the grid then opens the editor of the cell it
        ''' entered, unless a CellEnter handler already did (or moved on).</summary>
        Private Sub EnterCell()
            RaiseEvent CellEnter(Me, New CellEventArgs(CurrentCell))
            If EditMode = EditMode.EditProgrammatically AndAlso _cellFocused AndAlso Not _editing Then BeginEditCore(False, Nothing, False)
        End Sub

        ''' <summary>Ends editing of the current cell, or only validates it when it is not edited.</summary>
        Private Function CommitCurrent() As Boolean
            If _editing Then Return EndEditCore(False)
            If Not _cellFocused OrElse CurrentCell Is Nothing Then Return True
            Dim cell = CurrentCell
            Dim shown = cell.FormattedValue
            If TypeOf cell Is GcNumberCell AndAlso "".Equals(shown) Then shown = Nothing
            Dim e As New CellValidatingEventArgs(cell, shown)
            RaiseEvent CellValidating(Me, e)
            Return Not e.Cancel
        End Function

        Friend Function MoveInTabOrder(forward As Boolean, thenControl As Boolean) As Boolean
            If _tabOrder.Count = 0 OrElse _curRow < 0 Then Return False
            Dim p = _tabOrder.IndexOf(_curCell) + If(forward, 1, -1)
            Dim r = _curRow
            If p >= _tabOrder.Count Then r += 1 : p = 0
            If p < 0 Then r -= 1 : p = _tabOrder.Count - 1
            If r < 0 OrElse r >= _rowList.Count Then
                If Not thenControl Then Return True
                ' Leave the grid: the cell is committed first, so a refusal keeps the focus here.
                _inLeave += 1
                Try
                    If Not CommitCurrent() Then Return True
                    If _cellFocused Then RaiseEvent CellLeave(Me, New CellEventArgs(CurrentCell))
                    _cellFocused = False
                Finally
                    _inLeave -= 1
                End Try
                InvalidateCell(CurrentCell)
                Dim f = FindForm()
                If f IsNot Nothing Then f.SelectNextControl(Me, forward, True, True, True)
                Return True
            End If
            MoveTo(r, _tabOrder(p))
            Return True
        End Function

        ''' <summary>Nearest selectable cell above or below, in this row or the next one.</summary>
        Friend Function MoveVertical(direction As Integer) As Boolean
            Dim cur = CurrentCell
            If cur Is Nothing Then Return False
            Dim rowH = _template.Row.Height
            Dim bestRow = -1, bestCell = -1, bestScore = Long.MaxValue
            For Each r In {_curRow, _curRow + direction}
                If r < 0 OrElse r >= _rowList.Count Then Continue For
                For Each idx In _tabOrder
                    Dim c = _template.Row.Cells(idx)
                    Dim top = c.Location.Y + (r - _curRow) * rowH
                    Dim dy = If(direction > 0, top - (cur.Location.Y + cur.Size.Height), cur.Location.Y - (top + c.Size.Height))
                    If dy < 0 Then Continue For
                    Dim dx = Math.Abs((c.Location.X + c.Size.Width \ 2) - (cur.Location.X + cur.Size.Width \ 2))
                    Dim score = CLng(dy) * 100000L + dx
                    If score < bestScore Then bestScore = score : bestRow = r : bestCell = idx
                Next
            Next
            If bestRow >= 0 Then MoveTo(bestRow, bestCell)
            Return True
        End Function

#End Region

#Region "Editing"

        ''' <summary>Opens the editor on the current cell (not while that cell is being left).</summary>
        Public Function BeginEdit(selectAll As Boolean) As Boolean
            Return BeginEditCore(selectAll, Nothing, False)
        End Function

        Friend Function BeginEditByKey() As Boolean
            If _editing Then Return False
            Return BeginEditCore(True, Nothing, True)
        End Function

        Private Function BeginEditCore(selectAll As Boolean, typed As String, dropDown As Boolean) As Boolean
            If _inLeave > 0 Then Return False
            If _editing Then Return True
            Dim cell = CurrentCell
            If cell Is Nothing OrElse cell.ReadOnly Then Return False
            If cell.EditorKind <> EditorKind.Text AndAlso cell.EditorKind <> EditorKind.Combo Then Return False
            EnsureVisible(cell)
            Dim e As New CellBeginEditEventArgs(cell)
            RaiseEvent CellBeginEdit(Me, e)
            If e.Cancel OrElse cell IsNot CurrentCell OrElse _editing Then Return _editing
            _editing = True
            ShowEditor(cell, selectAll, typed, dropDown)
            InvalidateCell(cell)
            Return True
        End Function

        Friend Function CancelEditing() As Boolean
            If Not _editing Then Return False
            Return EndEditCore(True)
        End Function

        ''' <summary>CellValidating, then the typed text becomes the value (or DataError), then CellEndEdit.</summary>
        Private Function EndEditCore(cancel As Boolean) As Boolean
            If Not _editing Then Return True
            Dim cell = CurrentCell
            If Not cancel Then
                Dim text = EditingText
                Dim typed As Object = text
                If TypeOf cell Is GcNumberCell AndAlso text.Trim() = "" Then typed = Nothing
                Dim ve As New CellValidatingEventArgs(cell, typed)
                RaiseEvent CellValidating(Me, ve)
                If ve.Cancel Then
                    FocusEditor()
                    Return False
                End If
                If Not _editing OrElse cell IsNot CurrentCell Then Return True
                Dim newValue As Object
                Try
                    newValue = cell.ParseEditText(text)
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is OverflowException
                    RaiseEvent DataError(Me, New DataErrorEventArgs(cell, ex))
                    ' A handler that cancelled the edit has ended it; otherwise the cell stays in edit.
                    If _editing AndAlso cell Is CurrentCell Then
                        FocusEditor()
                        Return False
                    End If
                    Return True
                End Try
                cell.Value = newValue
            End If
            _editing = False
            HideEditors()
            InvalidateCell(cell)
            RaiseEvent CellEndEdit(Me, New CellEndEditEventArgs(cell))
            Return True
        End Function

        Friend Function IsEditingCell(cell As Cell) As Boolean
            Return _editing AndAlso cell Is CurrentCell
        End Function

        Friend ReadOnly Property EditingText As String
            Get
                If _comboEditor.Visible Then Return If(_comboEditor.SelectedItem, "").ToString()
                Return _textEditor.Text
            End Get
        End Property

        Private Sub ShowEditor(cell As Cell, selectAll As Boolean, typed As String, dropDown As Boolean)
            Dim st = cell.InheritedStyle
            Dim back = If(Not st.EditingBackColor.IsEmpty, st.EditingBackColor, If(st.BackColor.IsEmpty, SystemColors.Window, st.BackColor))
            If cell.EditorKind = EditorKind.Combo Then
                Dim combo = CType(cell, ComboBoxCell)
                _comboEditor.Items.Clear()
                _comboEditor.Items.AddRange(combo.Items.Select(Function(o) If(o, "")).ToArray())
                _comboEditor.Font = If(st.Font, Font)
                _comboEditor.BackColor = back
                _comboEditor.SelectedIndex = combo.Items.FindIndex(Function(o) Equals(o, cell.Value) OrElse
                                                                      (cell.Value IsNot Nothing AndAlso String.Equals(If(o, "").ToString(), cell.Value.ToString())))
                PlaceEditor()
                _comboEditor.Visible = True
                _comboEditor.Focus()
                If dropDown Then _comboEditor.DroppedDown = True
                Return
            End If
            Dim input = CType(cell, InputManCellBase)
            Dim textCell = TryCast(cell, GcTextBoxCell)
            _textEditor.AutoCompleteMode = AutoCompleteMode.None
            If textCell IsNot Nothing AndAlso textCell.AutoCompleteMode <> AutoCompleteMode.None Then
                _textEditor.AutoCompleteCustomSource = textCell.AutoCompleteCustomSource
                _textEditor.AutoCompleteSource = textCell.AutoCompleteSource
                _textEditor.AutoCompleteMode = textCell.AutoCompleteMode
            End If
            _textEditor.MaxLength = If(textCell IsNot Nothing AndAlso textCell.MaxLengthUnit = Editors.LengthUnit.Character, textCell.MaxLength, 32767)
            _textEditor.Font = If(st.Font, Font)
            _textEditor.BackColor = back
            _textEditor.ImeMode = st.ImeMode
            _textEditor.TextAlign = If(st.TextAlign = MultiRowContentAlignment.MiddleRight, HorizontalAlignment.Right,
                                       If(st.TextAlign = MultiRowContentAlignment.MiddleCenter, HorizontalAlignment.Center, HorizontalAlignment.Left))
            _textEditor.Text = If(typed, cell.EditText())
            PlaceEditor()
            _textEditor.Visible = True
            _textEditor.Focus()
            If typed Is Nothing AndAlso (selectAll OrElse input.HighlightText) Then
                _textEditor.SelectAll()
            Else
                _textEditor.SelectionStart = _textEditor.TextLength
            End If
        End Sub

        ''' <summary>Puts the visible editor over the current cell, centred in its height.</summary>
        Private Sub PlaceEditor()
            Dim cell = CurrentCell
            If cell Is Nothing Then Return
            Dim r = CellBounds(cell)
            If _comboEditor.Visible OrElse (_editing AndAlso cell.EditorKind = EditorKind.Combo) Then
                _comboEditor.SetBounds(r.Left, r.Top + Math.Max(0, (r.Height - _comboEditor.Height) \ 2), r.Width, 0, BoundsSpecified.X Or BoundsSpecified.Y Or BoundsSpecified.Width)
            Else
                Dim h = _textEditor.PreferredHeight
                _textEditor.SetBounds(r.Left + 3, r.Top + Math.Max(1, (r.Height - h) \ 2), Math.Max(1, r.Width - 6), Math.Min(h, r.Height - 2))
            End If
        End Sub

        Private Sub FocusEditor()
            If _comboEditor.Visible Then _comboEditor.Focus() Else If _textEditor.Visible Then _textEditor.Focus()
        End Sub

        Private Sub HideEditors()
            ' The focus stays in the grid while the editor goes away, unless it is already leaving.
            If _textEditor.ContainsFocus OrElse _comboEditor.ContainsFocus Then Focus()
            _textEditor.Visible = False
            _comboEditor.Visible = False
        End Sub

        Private Sub TextEditor_KeyDown(sender As Object, e As KeyEventArgs)
            Dim c = TryCast(CurrentCell, InputManCellBase)
            If c Is Nothing OrElse e.Modifiers <> Keys.None Then Return
            Dim n = TryCast(c, GcNumberCell)
            If n IsNot Nothing AndAlso n.Spin.AllowSpin AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then
                n.SpinBy(_textEditor, If(e.KeyCode = Keys.Up, 1, -1))
                e.Handled = True
                Return
            End If
            If Not c.ExitOnArrowKey Then Return
            Dim atStart = _textEditor.SelectionStart = 0 AndAlso _textEditor.SelectionLength = 0
            Dim atEnd = _textEditor.SelectionStart = _textEditor.TextLength AndAlso _textEditor.SelectionLength = 0
            Select Case e.KeyCode
                Case Keys.Left : If atStart Then e.Handled = MoveInTabOrder(False, False)
                Case Keys.Right : If atEnd Then e.Handled = MoveInTabOrder(True, False)
                Case Keys.Up : e.Handled = MoveVertical(-1)
                Case Keys.Down : e.Handled = MoveVertical(1)
            End Select
            If e.Handled Then e.SuppressKeyPress = True
        End Sub

        Private Sub TextEditor_KeyPress(sender As Object, e As KeyPressEventArgs)
            Dim n = TryCast(CurrentCell, GcNumberCell)
            If _editing AndAlso n IsNot Nothing AndAlso Not n.AcceptsChar(e.KeyChar) Then e.Handled = True
        End Sub

        Private Sub TextEditor_TextChanged(sender As Object, e As EventArgs)
            ' Byte-counted MaxLength: the text is cut until it fits.
            Dim t = TryCast(CurrentCell, GcTextBoxCell)
            If Not _editing OrElse t Is Nothing OrElse t.MaxLengthUnit = Editors.LengthUnit.Character Then Return
            Dim fitted = t.Fit(_textEditor.Text)
            If fitted.Length <> _textEditor.TextLength Then
                Dim pos = Math.Min(_textEditor.SelectionStart, fitted.Length)
                _textEditor.Text = fitted
                _textEditor.SelectionStart = pos
            End If
        End Sub

        Private Sub ToggleCheck(cell As CheckBoxCell)
            If cell.ReadOnly Then Return
            Dim e As New CellBeginEditEventArgs(cell)
            RaiseEvent CellBeginEdit(Me, e)
            If e.Cancel Then Return
            cell.Value = Not cell.Checked
            RaiseEvent CellEndEdit(Me, New CellEndEditEventArgs(cell))
        End Sub

#End Region

#Region "Keys, mouse and focus"

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim cell = CurrentCell
            If _editing Then
                Dim input = TryCast(cell, InputManCellBase)
                Dim name As String = Nothing
                If input IsNot Nothing AndAlso input.ShortcutKeys.TryGetValue(keyData, name) AndAlso input.RunShortcut(name, _textEditor) Then Return True
                Select Case keyData And Keys.KeyCode
                    Case Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.Home, Keys.End
                        Return MyBase.ProcessCmdKey(msg, keyData)
                End Select
            ElseIf cell IsNot Nothing Then
                If keyData = Keys.Space AndAlso TypeOf cell Is CheckBoxCell Then
                    ToggleCheck(CType(cell, CheckBoxCell))
                    Return True
                End If
                If (keyData = (Keys.Alt Or Keys.Down) OrElse keyData = Keys.F4) AndAlso TypeOf cell Is ComboBoxCell Then
                    Return BeginEditCore(False, Nothing, True)
                End If
            End If
            Dim action = ShortcutKeyManager.Find(keyData)
            If action IsNot Nothing AndAlso action.Run(Me) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Dim cell = CurrentCell
            If e.Handled OrElse _editing OrElse cell Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return
            If cell.EditorKind = EditorKind.Text Then
                Dim n = TryCast(cell, GcNumberCell)
                If n IsNot Nothing AndAlso Not n.AcceptsChar(e.KeyChar) Then Return
                e.Handled = BeginEditCore(False, e.KeyChar.ToString(), False)
            ElseIf cell.EditorKind = EditorKind.Combo Then
                e.Handled = BeginEditCore(False, Nothing, True)
            End If
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            If Not _cellFocused AndAlso CurrentCell IsNot Nothing Then
                _cellFocused = True
                EnsureVisible(CurrentCell)
                InvalidateCell(CurrentCell)
                EnterCell()
            End If
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If _cellFocused AndAlso CurrentCell IsNot Nothing Then
                _inLeave += 1
                Try
                    If Not CommitCurrent() Then
                        ' The cell refused its value: the focus comes back to it.
                        BeginInvoke(New MethodInvoker(Sub()
                                                          If _editing Then FocusEditor() Else Focus()
                                                      End Sub))
                    Else
                        RaiseEvent CellLeave(Me, New CellEventArgs(CurrentCell))
                        _cellFocused = False
                    End If
                Finally
                    _inLeave -= 1
                End Try
                InvalidateCell(CurrentCell)
            End If
            MyBase.OnLeave(e)
        End Sub

        Private Sub Body_MouseDown(e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim hit = HitTest(e.Location)
            If Not ContainsFocus Then Focus()
            If hit.RowIndex < 0 Then Return
            Dim wasCurrent = hit.RowIndex = _curRow AndAlso hit.CellIndex = _curCell
            If Not MoveTo(hit.RowIndex, hit.CellIndex) Then Return
            If hit.RowIndex <> _curRow OrElse hit.CellIndex <> _curCell Then Return
            Dim cell = CurrentCell
            If TypeOf cell Is CheckBoxCell Then
                ToggleCheck(CType(cell, CheckBoxCell))
            ElseIf TypeOf cell Is ComboBoxCell OrElse (wasCurrent AndAlso e.Clicks = 1) Then
                BeginEditCore(False, Nothing, True)
            End If
        End Sub

        Private Sub Body_DoubleClick()
            If Not _editing Then BeginEditCore(False, Nothing, False)
        End Sub

        Private Sub Body_MouseWheel(sender As Object, e As MouseEventArgs)
            ScrollTo(_scrollY - Math.Sign(e.Delta) * Math.Min(3 * RowHeight, 120))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Body_MouseWheel(Me, e)
        End Sub

        Private Function HitTest(p As Point) As CellPosition
            If _template Is Nothing OrElse RowHeight <= 0 Then Return New CellPosition(-1, -1)
            Dim row = (p.Y + _scrollY) \ RowHeight
            If row < 0 OrElse row >= _rowList.Count Then Return New CellPosition(-1, -1)
            Dim y = p.Y + _scrollY - row * RowHeight
            For Each c As Cell In _template.Row.Cells
                If c.Selectable AndAlso c.EditorKind <> EditorKind.None AndAlso New Rectangle(c.Location, c.Size).Contains(p.X, y) Then
                    Return New CellPosition(row, c.CellIndex)
                End If
            Next
            Return New CellPosition(-1, -1)
        End Function

#End Region

#Region "Layout, scrolling and painting"

        ''' <summary>
        ''' Only the Vertical flag is honoured: LayoutParts adds a vertical scroll bar when it is
        ''' set. A Horizontal flag has no effect in this stub, whereas MultiRow shows a horizontal
        ''' scroll bar for content wider than the grid.
        ''' </summary>
        Public Property ScrollBars As ScrollBars
            Get
                Return _scrollBars
            End Get
            Set(value As ScrollBars)
                _scrollBars = value
                LayoutParts()
            End Set
        End Property
        Private _scrollBars As ScrollBars = ScrollBars.Vertical

        Public Property BorderStyle As BorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyle)
                _borderStyle = value
                LayoutParts()
                Invalidate()
            End Set
        End Property
        Private _borderStyle As BorderStyle = BorderStyle.FixedSingle

        Private ReadOnly Property RowHeight As Integer
            Get
                Return If(_template Is Nothing, 0, _template.Row.Height)
            End Get
        End Property

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return If(_template Is Nothing, 0, _template.ColumnHeaders.Sum(Function(s) s.Height))
            End Get
        End Property

        Private ReadOnly Property BorderWidth As Integer
            Get
                Return If(_borderStyle = BorderStyle.None, 0, 1)
            End Get
        End Property

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutParts()
        End Sub

        Private Sub LayoutParts()
            If _body Is Nothing Then Return
            Dim b = BorderWidth
            Dim sbw = If((_scrollBars And ScrollBars.Vertical) <> 0, SystemInformation.VerticalScrollBarWidth, 0)
            _vScroll.Visible = sbw > 0
            _vScroll.SetBounds(Width - b - sbw, b, sbw, Math.Max(0, Height - 2 * b))
            _body.SetBounds(b, b + HeaderHeight, Math.Max(0, Width - 2 * b - sbw), Math.Max(0, Height - 2 * b - HeaderHeight))
            Dim content = _rowList.Count * RowHeight
            Dim view = _body.Height
            If content > view AndAlso view > 0 Then
                _vScroll.Enabled = True
                _vScroll.LargeChange = view
                _vScroll.SmallChange = Math.Max(1, Math.Min(RowHeight, 40))
                _vScroll.Maximum = content - 1
            Else
                _vScroll.Enabled = False
            End If
            ScrollTo(_scrollY)
        End Sub

        Private ReadOnly Property MaxScroll As Integer
            Get
                Return Math.Max(0, _rowList.Count * RowHeight - _body.Height)
            End Get
        End Property

        Private Sub ScrollTo(y As Integer)
            y = Math.Max(0, Math.Min(MaxScroll, y))
            If _vScroll.Enabled AndAlso _vScroll.Value <> y Then _vScroll.Value = y
            If y <> _scrollY Then
                _scrollY = y
                If _editing Then PlaceEditor()
                _body.Invalidate()
            End If
        End Sub

        Private Sub VScroll_ValueChanged(sender As Object, e As EventArgs)
            ScrollTo(_vScroll.Value)
        End Sub

        Private Sub EnsureVisible(cell As Cell)
            If cell Is Nothing OrElse cell.RowIndex < 0 Then Return
            Dim top = cell.RowIndex * RowHeight + Math.Max(0, cell.Location.Y)
            Dim bottom = top + cell.Size.Height
            If top < _scrollY Then
                ScrollTo(top)
            ElseIf bottom > _scrollY + _body.Height Then
                ScrollTo(Math.Min(top, bottom - _body.Height))
            End If
        End Sub

        Friend Function RowInView(rowIndex As Integer) As Boolean
            Dim top = rowIndex * RowHeight - _scrollY
            Return top < _body.Height AndAlso top + RowHeight > 0
        End Function

        ''' <summary>The cell's rectangle in the body (the part below the column headers).</summary>
        Private Function CellBounds(cell As Cell) As Rectangle
            Return New Rectangle(cell.Location.X, cell.RowIndex * RowHeight - _scrollY + cell.Location.Y, cell.Size.Width, cell.Size.Height)
        End Function

        Friend Sub InvalidateCell(cell As Cell)
            If cell Is Nothing OrElse Not _body.IsHandleCreated OrElse cell.RowIndex < 0 Then Return
            Dim r = CellBounds(cell)
            r.Inflate(2, 2)
            If r.IntersectsWith(_body.ClientRectangle) Then _body.Invalidate(r)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            If _template IsNot Nothing Then
                Dim b = BorderWidth, y = b
                g.SetClip(New Rectangle(b, b, _body.Width, HeaderHeight))
                For Each s As ColumnHeaderSection In _template.ColumnHeaders
                    For Each c As Cell In s.Cells
                        Dim st = CellStyle.Merge(c.Style, _template.ColumnHeadersDefaultHeaderCellStyle)
                        c.Paint(g, New Rectangle(b + c.Location.X, y + c.Location.Y, c.Size.Width, c.Size.Height), st, ForeColor)
                    Next
                    y += s.Height
                Next
                g.ResetClip()
            End If
            If _borderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Private Sub PaintBody(g As Graphics, clip As Rectangle)
            If _template Is Nothing OrElse RowHeight <= 0 Then Return
            Dim first = Math.Max(0, (clip.Top + _scrollY) \ RowHeight)
            Dim last = Math.Min(_rowList.Count - 1, (clip.Bottom + _scrollY) \ RowHeight)
            Dim defaults = _template.RowsDefaultCellStyle
            For r = first To last
                Dim top = r * RowHeight - _scrollY
                For Each c As Cell In _rowList(r).Cells
                    Dim rect As New Rectangle(c.Location.X, top + c.Location.Y, c.Size.Width, c.Size.Height)
                    If Not rect.IntersectsWith(clip) Then Continue For
                    Dim st = CellStyle.Merge(c.Style, defaults)
                    If _editing AndAlso c Is CurrentCell AndAlso Not st.EditingBackColor.IsEmpty Then st.BackColor = st.EditingBackColor
                    c.Paint(g, rect, st, ForeColor)
                Next
            Next
            Dim cur = CurrentCell
            If cur IsNot Nothing AndAlso (_cellFocused OrElse Not HideSelection) Then
                Dim rect = CellBounds(cur)
                rect.Width -= 1 : rect.Height -= 1
                Using p As New Pen(SystemColors.Highlight, 2)
                    g.DrawRectangle(p, rect)
                End Using
            End If
        End Sub

        ''' <summary>The area under the column headers: paints the rows in view and holds the editors.</summary>
        Private NotInheritable Class Body
            Inherits Control

            Private ReadOnly _grid As GcMultiRow

            Public Sub New(grid As GcMultiRow)
                _grid = grid
                SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
                SetStyle(ControlStyles.Selectable, False)
                TabStop = False
            End Sub

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                e.Graphics.Clear(_grid.BackColor)
                _grid.PaintBody(e.Graphics, e.ClipRectangle)
            End Sub

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                MyBase.OnMouseDown(e)
                _grid.Body_MouseDown(e)
            End Sub

            Protected Overrides Sub OnDoubleClick(e As EventArgs)
                MyBase.OnDoubleClick(e)
                _grid.Body_DoubleClick()
            End Sub

            Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
                MyBase.OnMouseWheel(e)
                _grid.Body_MouseWheel(Me, e)
            End Sub
        End Class

#End Region

    End Class

End Namespace

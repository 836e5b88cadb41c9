' Stand-in for GrapeCity MultiRow (written from the callers in 002): cell positions, event arguments,
' the grid's actions and the key table that runs them.

Namespace GrapeCity.Win.MultiRow

    Public Structure CellPosition
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property CellIndex As Integer

        Public Sub New(rowIndex As Integer, cellIndex As Integer)
            Me.RowIndex = rowIndex
            Me.CellIndex = cellIndex
        End Sub
    End Structure

    Public Class CellEventArgs
        Inherits EventArgs

        Public ReadOnly Property Scope As CellScope
        Public ReadOnly Property SectionIndex As Integer
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property CellIndex As Integer
        Public ReadOnly Property CellName As String

        Public Sub New(rowIndex As Integer, cellIndex As Integer, cellName As String)
            Scope = CellScope.Row
            Me.RowIndex = rowIndex
            Me.CellIndex = cellIndex
            Me.CellName = cellName
        End Sub

        Friend Sub New(cell As Cell)
            Me.New(cell.RowIndex, cell.CellIndex, cell.Name)
        End Sub
    End Class

    Public Class CellBeginEditEventArgs
        Inherits CellEventArgs

        Public Property Cancel As Boolean

        Friend Sub New(cell As Cell)
            MyBase.New(cell)
        End Sub
    End Class

    Public Class CellEndEditEventArgs
        Inherits CellEventArgs

        Friend Sub New(cell As Cell)
            MyBase.New(cell)
        End Sub
    End Class

    Public Class CellValidatingEventArgs
        Inherits CellEventArgs

        ''' <summary>The text in the cell: what was typed while editing, else the shown value.</summary>
        Public ReadOnly Property FormattedValue As Object
        ''' <summary>True keeps the current cell (and its editor).</summary>
        Public Property Cancel As Boolean

        Friend Sub New(cell As Cell, formattedValue As Object)
            MyBase.New(cell)
            Me.FormattedValue = formattedValue
        End Sub
    End Class

    ''' <summary>Raised when the typed text cannot become the cell's value.</summary>
    Public Class DataErrorEventArgs
        Inherits CellEventArgs

        Public ReadOnly Property Exception As Exception

        Friend Sub New(cell As Cell, ex As Exception)
            MyBase.New(cell)
            Exception = ex
        End Sub
    End Class

    ''' <summary>Something the grid does on a key (see ShortcutKeyManager) or when called.</summary>
    Public NotInheritable Class MultiRowAction
        Private ReadOnly _run As Func(Of GcMultiRow, Boolean)

        Friend Sub New(run As Func(Of GcMultiRow, Boolean))
            _run = run
        End Sub

        Public Sub Execute(target As GcMultiRow)
            _run(target)
        End Sub

        ''' <summary>False when the action did not apply, so the key goes on to the form.</summary>
        Friend Function Run(target As GcMultiRow) As Boolean
            Return _run(target)
        End Function
    End Class

    Public NotInheritable Class SelectionActions
        Private Sub New()
        End Sub

        ''' <summary>Next cell in tab order, on to the next row; stays at the last cell.</summary>
        Public Shared ReadOnly MoveToNextCell As New MultiRowAction(Function(g) g.MoveInTabOrder(True, False))
        ''' <summary>Next cell; after the last cell the next control of the form.</summary>
        Public Shared ReadOnly MoveToNextCellThenControl As New MultiRowAction(Function(g) g.MoveInTabOrder(True, True))
        ''' <summary>Previous cell; before the first cell the previous control of the form.</summary>
        Public Shared ReadOnly MoveToPreviousCellThenControl As New MultiRowAction(Function(g) g.MoveInTabOrder(False, True))
        Friend Shared ReadOnly MoveToPreviousCell As New MultiRowAction(Function(g) g.MoveInTabOrder(False, False))
        Friend Shared ReadOnly MoveUp As New MultiRowAction(Function(g) g.MoveVertical(-1))
        Friend Shared ReadOnly MoveDown As New MultiRowAction(Function(g) g.MoveVertical(1))
    End Class

    Public NotInheritable Class EditingActions
        Private Sub New()
        End Sub

        ''' <summary>Ends editing and leaves the cell's value as it was before.</summary>
        Public Shared ReadOnly CancelEdit As New MultiRowAction(Function(g) g.CancelEditing())
        Friend Shared ReadOnly BeginEdit As New MultiRowAction(Function(g) g.BeginEditByKey())
    End Class

    ''' <summary>Keys of the grid and the actions they run.</summary>
    Public Class ShortcutKeyManager
        Private ReadOnly _map As New Dictionary(Of Keys, MultiRowAction)

        Friend Sub New()
            Register(SelectionActions.MoveToNextCell, Keys.Tab)
            Register(SelectionActions.MoveToPreviousCell, Keys.Tab Or Keys.Shift)
            Register(SelectionActions.MoveToNextCell, Keys.Enter)
            Register(SelectionActions.MoveToPreviousCell, Keys.Enter Or Keys.Shift)
            Register(SelectionActions.MoveToNextCell, Keys.Right)
            Register(SelectionActions.MoveToPreviousCell, Keys.Left)
            Register(SelectionActions.MoveUp, Keys.Up)
            Register(SelectionActions.MoveDown, Keys.Down)
            Register(EditingActions.BeginEdit, Keys.F2)
            Register(EditingActions.CancelEdit, Keys.Escape)
        End Sub

        Public Sub Register(action As MultiRowAction, keys As Keys)
            _map(keys) = action
        End Sub

        Public Sub Unregister(keys As Keys)
            _map.Remove(keys)
        End Sub

        Friend Function Find(keys As Keys) As MultiRowAction
            Dim a As MultiRowAction = Nothing
            _map.TryGetValue(keys, a)
            Return a
        End Function
    End Class

End Namespace

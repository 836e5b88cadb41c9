' Stand-in for GrapeCity MultiRow (written from the callers in 002): the template, its sections and rows.
' The template's Row holds the model cells; each grid row gets its own copies of them.

Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace GrapeCity.Win.MultiRow

    ''' <summary>Layout of one grid row and of the column headers above the rows.</summary>
    <ToolboxItem(True)>
    Public Class Template
        Inherits Component

        Public ReadOnly Property Row As New Row()
        Public ReadOnly Property ColumnHeaders As New ColumnHeaderSectionCollection()
        Public Property ColumnHeadersDefaultHeaderCellStyle As New CellStyle()
        Public Property RowsDefaultCellStyle As New CellStyle()
        Public Property Width As Integer
        Public Property Height As Integer
    End Class

    ''' <summary>A band of cells: the template's row, a grid row or a column header section.</summary>
    Public Class Section
        Public ReadOnly Property Cells As CellCollection
        Public Property Height As Integer
        Public Property Width As Integer
        Public Property Name As String = ""
        ''' <summary>Row number in the grid (for a template section, its place among its kind).</summary>
        Public Property Index As Integer
            Get
                Return _index
            End Get
            Friend Set(value As Integer)
                _index = value
            End Set
        End Property
        Private _index As Integer = -1

        Public Sub New()
            Cells = New CellCollection(Me)
        End Sub
    End Class

    Public Class Row
        Inherits Section

        ''' <summary>The grid that shows this row (Nothing for the template's row).</summary>
        Friend Property Owner As GcMultiRow

        ''' <summary>A grid row made from the template's row: same size, own copies of the cells.</summary>
        Friend Function CreateRow(owner As GcMultiRow, index As Integer) As Row
            Dim r As New Row() With {.Owner = owner, .Height = Height, .Width = Width, .Name = Name}
            r.Index = index
            For Each c As Cell In Cells
                r.Cells.Add(c.CloneForRow())
            Next
            Return r
        End Function
    End Class

    Public Class ColumnHeaderSection
        Inherits Section
    End Class

    ''' <summary>Cells in the order they were added; that order is each cell's CellIndex.</summary>
    Public Class CellCollection
        Inherits Collection(Of Cell)

        Private ReadOnly _section As Section

        Friend Sub New(section As Section)
            _section = section
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Cell
            Get
                For Each c As Cell In Me
                    If String.Equals(c.Name, name, StringComparison.Ordinal) Then Return c
                Next
                Throw New ArgumentException("No cell named " & name, NameOf(name))
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Cell)
            MyBase.InsertItem(index, item)
            For i As Integer = index To Count - 1
                Me(i).CellIndex = i
            Next
            item.Section = _section
        End Sub
    End Class

    Public Class ColumnHeaderSectionCollection
        Inherits Collection(Of ColumnHeaderSection)

        Public Sub AddRange(sections As ColumnHeaderSection())
            For Each s As ColumnHeaderSection In sections
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ColumnHeaderSection)
            MyBase.InsertItem(index, item)
            For i As Integer = index To Count - 1
                Me(i).Index = i
            Next
        End Sub
    End Class

End Namespace

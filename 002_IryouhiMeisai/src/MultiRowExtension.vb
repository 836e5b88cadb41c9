' Adds IsEqualCell, which treats two cell event arguments as equal when scope, section, row and
' cell index all match.
Imports GrapeCity.Win.MultiRow

Public Module MultiRowExtension
    ''' <summary>
    ''' CellEventArgsが一致するか確認する
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function IsEqualCell(a As CellEventArgs, b As CellEventArgs) As Boolean

        ' If either side is Nothing the result is False, even when both are.
        If a Is Nothing OrElse b Is Nothing Then
            Return False
        End If

        Return a.Scope = b.Scope AndAlso
               a.SectionIndex = b.SectionIndex AndAlso
               a.RowIndex = b.RowIndex AndAlso
               a.CellIndex = b.CellIndex
    End Function
End Module

''' <summary>
''' Contract for something that prints and reports how many print jobs it would send.
''' </summary>
Public Interface IPrintOutputter
    Inherits IDisposable

    ReadOnly Property UsingJobCount As Integer

    Sub Print()
End Interface

' Holds the orientation, paper size and colour choice for a print job and turns them into a
' validated PrintTicket for a given queue. CreateTicket applies the three settings to a copy of a
' base ticket, lets the queue merge and validate the result, and then hands it to the subclass's
' CreateAppendedTicket for any further settings.
Imports System.Printing

Namespace Wpf

Public MustInherit Class PrintSettings
    Private ReadOnly _orientation As PageOrientation
    Private ReadOnly _paperSize As PageMediaSizeName
    Private ReadOnly _color As ChromaTypes

    ''' <summary>
    ''' Receives the queue's validated ticket and returns the final one; it runs last in
    ''' CreateTicket.
    ''' </summary>
    Protected MustOverride Function CreateAppendedTicket(queue As PrintQueue, baseTicket As PrintTicket) As PrintTicket

    Public Shared Function ConvertOutputColor(chromaType As ChromaTypes, queue As PrintQueue) As OutputColor
        Select Case chromaType
            Case ChromaTypes.NonZero
                Return OutputColor.Color
            ' For Zero, the queue's capabilities decide: Grayscale if offered, else Monochrome,
            ' else Color as the last resort; any value other than the two members throws.
            Case ChromaTypes.Zero
                Dim styles = queue.GetPrintCapabilities().OutputColorCapability
                If styles.Any(Function(litem)
                                  Return litem = OutputColor.Grayscale
                              End Function) Then
                    Return OutputColor.Grayscale
                ElseIf styles.Any(Function(litem)
                                      Return litem = OutputColor.Monochrome
                                  End Function) Then
                    Return OutputColor.Monochrome
                Else
                    Return OutputColor.Color
                End If
            Case Else
                Throw New InvalidOperationException
        End Select
    End Function

    Public Sub New(orientation As PageOrientation, paperSize As PageMediaSizeName, color As ChromaTypes)
        _orientation = orientation
        _paperSize = paperSize
        _color = color
    End Sub

    Public ReadOnly Property Orientation() As PageOrientation
        Get
            Return _orientation
        End Get
    End Property

    Public ReadOnly Property PaperSize() As PageMediaSizeName
        Get
            Return _paperSize
        End Get
    End Property

    Public ReadOnly Property Color() As ChromaTypes
        Get
            Return _color
        End Get
    End Property

    Public Function CreateTicket(queue As PrintQueue, baseTicket As PrintTicket) As PrintTicket

        If baseTicket Is Nothing Then baseTicket = queue.DefaultPrintTicket
        ' Without an explicit base ticket the queue's default is used; if neither exists no ticket
        ' can be built.
        If baseTicket Is Nothing Then Throw New PrintQueueException

        ' The base is cloned so it stays unchanged as the first argument of the merge below.
        Dim ticket As PrintTicket = baseTicket.Clone()
        ticket.PageOrientation = Orientation
        ticket.PageMediaSize = New PageMediaSize(PaperSize)
        ticket.OutputColor = ConvertOutputColor(Color, queue)

        'マージ
        Dim DemandedPrintTicket As ValidationResult = queue.MergeAndValidatePrintTicket(baseTicket, ticket)
        Return CreateAppendedTicket(queue, DemandedPrintTicket.ValidatedPrintTicket)
    End Function
End Class

End Namespace

' Remembers a printer by name together with a DEVMODE byte buffer, and opens the matching queue
' only for the span of a callback. UsingQueue creates a LocalPrintServer, looks up the queue and
' disposes both when the callback returns, so the queue must not be kept after the callback ends.
' GetCustomTicket goes through the same path to turn the stored DEVMODE into a PrintTicket for
' that queue.
Imports System.Printing

Namespace Wpf

Public Class PrintQueueDesign

#Region "QueueDesign"

    Private ReadOnly _devMode As Byte()
    Private ReadOnly _printerName As String

    Public Sub New(name As String, devMode As Byte())
        _printerName = name
        ' The buffer is copied so later changes to the caller's array do not alter the ticket
        ' built from it.
        _devMode = DirectCast(devMode.Clone(), Byte())
    End Sub

    Public ReadOnly Property PrinterName As String
        Get
            Return Me._printerName
        End Get
    End Property

    Public Function UsingQueue(Of T)(callback As Func(Of PrintQueue, T)) As T
        Using server As New LocalPrintServer
            Using queue = FindPrintQueue(server, PrinterName)
                Return callback.Invoke(queue)
            End Using
        End Using
    End Function
    Public Sub UsingQueue(callback As Action(Of PrintQueue))
        Using server As New LocalPrintServer
            Using queue = FindPrintQueue(server, PrinterName)
                callback.Invoke(queue)
            End Using
        End Using
    End Sub

    Private Function FindPrintQueue(server As Printing.PrintServer, printerName As String) As Printing.PrintQueue
        ' Local and Connections queues are searched together first; every other queue type is then
        ' tried on its own, one group per enum value.
        Dim queueTypeGroups As New List(Of EnumeratedPrintQueueTypes())
        queueTypeGroups.Add({EnumeratedPrintQueueTypes.Local, EnumeratedPrintQueueTypes.Connections})
        queueTypeGroups.AddRange(
            (
            From type As EnumeratedPrintQueueTypes
                In [Enum].GetValues(GetType(EnumeratedPrintQueueTypes)).Cast(Of EnumeratedPrintQueueTypes)
                Where Not EnumeratedPrintQueueTypes.Local = type
                Where Not EnumeratedPrintQueueTypes.Connections = type
            Select {type}
            )
            )
        For Each types As EnumeratedPrintQueueTypes() In queueTypeGroups
            For Each queue In server.GetPrintQueues(types)
                If queue.FullName = printerName Then
                    Return queue
                End If
                ' Queues that do not match are disposed at once; the match is returned undisposed
                ' and the caller's Using owns it.
                queue.Dispose()
            Next
        Next

        ' When no queue's full name matches, the default queue is used instead.
        Return LocalPrintServer.GetDefaultPrintQueue()
    End Function

#End Region

    Public Function GetCustomTicket() As PrintTicket
        Return UsingQueue(Function(queue As PrintQueue)
                              Using converter As New Printing.Interop.PrintTicketConverter(queue.FullName, queue.ClientPrintSchemaVersion)
                                  Return converter.ConvertDevModeToPrintTicket(_devMode)
                              End Using
                          End Function)
    End Function
End Class

End Namespace

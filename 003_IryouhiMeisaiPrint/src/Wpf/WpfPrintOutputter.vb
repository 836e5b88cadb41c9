' Prints a document design as one XPS job: it builds a FixedDocument from the design's page
' designs, attaches print tickets and writes it to the design's printer queue. Print starts a
' dedicated STA thread with its own WPF dispatcher, runs the printing callback on it and blocks
' until that thread ends. The queue and tickets come from the design's PrintQueueDesign and
' PrintSettings, and the writer's ticket event picks a page, document or job ticket for each
' level.
Imports System.Printing

Imports System.Windows.Documents

Imports System.Windows.Documents.Serialization

Imports System.Printing.Interop

Imports System.Windows


Imports System.Windows.Threading

Namespace Wpf

Public Class WpfPrintOutputter
    Implements IPrintOutputter

#Region "Procedure"

    Public Sub Print() Implements IPrintOutputter.Print
        ' With no page designs there is no job, so no thread is started.
        If UsingJobCount = 0 Then Return

        Dim jobThreadException As Exception = Nothing
        Dim jobThread As New System.Threading.Thread(Sub()
                                                         ' Dispatcher.CurrentDispatcher here creates the new
                                                         ' thread's dispatcher; the printing work is queued
                                                         ' and runs once Dispatcher.Run starts pumping.
                                                         Dispatcher.CurrentDispatcher.BeginInvoke(
                            New Action(
                                                         Sub()
                                                             ' Shutdown is requested whether printing succeeds or
                                                             ' fails, so Dispatcher.Run returns and Join does not
                                                             ' wait forever.
                                                             Try
                                                                 PrintCallbackOnDispatchedThread()

                                                             Finally
                                                                 ' Shutdown the dispatcher
                                                                 Dispatcher.CurrentDispatcher _
                                                                 .BeginInvokeShutdown(DispatcherPriority.SystemIdle)
                                                             End Try

                                                         End Sub))

                                                         'Dispatcherを開始
                                                         Try
                                                             Dispatcher.Run()
                                                         Catch ex As Exception
                                                             ' An exception leaving Dispatcher.Run is kept here
                                                             ' and rethrown on the caller's thread after Join,
                                                             ' wrapped in an AggregateException.
                                                             jobThreadException = ex
                                                         End Try

                                                     End Sub)

        ' WPF document objects and XpsDocumentWriter need a single-threaded apartment, which must
        ' be set before Start.
        jobThread.SetApartmentState(System.Threading.ApartmentState.STA)
        jobThread.Start()
        jobThread.Join()

        If jobThreadException IsNot Nothing Then
            Throw New AggregateException(jobThreadException)
        End If
    End Sub

    Private Sub PrintCallbackOnDispatchedThread()

        DocumentDesign.PrintQueueDesign.UsingQueue(
            Sub(lqueue As PrintQueue)

                ' Create a Xps document
                Dim fixedDoc As New FixedDocument

                ' Load data
                'ここでデータを取得する。
                Dim devMode As PrintTicket = DocumentDesign.PrintQueueDesign.GetCustomTicket()

                ' Merge with devMode from print dialog.
                Dim pjtfp As PrintTicket = DocumentDesign.PrintSettings.CreateTicket(lqueue, devMode)

                ' Page order follows PageDesigns; the ticket handler below relies on this order
                ' when it maps a page sequence number to fixedDoc.Pages.
                For Each pagedesign In Me.DocumentDesign.PageDesigns
                    Dim pageContent As New PageContent()
                    pageContent.Child = pagedesign.CreatePage(lqueue, pjtfp)
                    fixedDoc.Pages.Add(pageContent)
                Next

                ' Update jobsettings
                lqueue.CurrentJobSettings.Description = DocumentDesign.Name

                ' Print the Xps document
                Dim writer As System.Windows.Xps.XpsDocumentWriter = PrintQueue.CreateXpsDocumentWriter(lqueue)

                ' Handle PrintTicket-changing events.
                AddHandler writer.WritingPrintTicketRequired, _
                        Sub(lsender As Object, _
                            largs As WritingPrintTicketRequiredEventArgs)

                            Select Case largs.CurrentPrintTicketLevel
                                ' Handle fixed-page-level print ticket override.
                                Case System.Windows.Xps.Serialization.PrintTicketLevel.FixedPagePrintTicket
                                    ' Sequence counts pages from 1, so page 1 reads index 0; a
                                    ' page whose child carries no PrintTicket yields Nothing.
                                    Dim pt As PrintTicket = _
                                        TryCast(fixedDoc.Pages(largs.Sequence - 1).Child.PrintTicket, _
                                              System.Printing.PrintTicket)
                                    largs.CurrentPrintTicket = pt

                                ' Handle document-level print ticket override.
                                Case System.Windows.Xps.Serialization.PrintTicketLevel.FixedDocumentPrintTicket
                                    ' The document level gets the ticket merged from the design's
                                    ' settings, while any other level, such as the job, gets the
                                    ' ticket built from the stored DEVMODE.
                                    largs.CurrentPrintTicket = pjtfp

                                Case Else
                                    largs.CurrentPrintTicket = devMode
                            End Select
                        End Sub
                writer.Write(fixedDoc)
            End Sub)
    End Sub
#End Region

#Region "Constructor"
    Public Sub New(docDesign As DocumentDesign)
        Me._docDesign = docDesign
    End Sub

    Private _docDesign As DocumentDesign
    Public ReadOnly Property DocumentDesign As DocumentDesign
        Get
            Return Me._docDesign
        End Get
    End Property

#End Region

#Region "IPrintOutputter"

    ''' <summary>
    ''' At most one job: 1 when the design has any page design, else 0.
    ''' </summary>
    Public ReadOnly Property UsingJobCount As Integer Implements IPrintOutputter.UsingJobCount
        Get
            If Me.DocumentDesign.PageDesigns.Any Then Return 1

            Return 0
        End Get
    End Property
#End Region

#Region "IDisposable 実装"

    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' The flag only records that Dispose ran; this class holds nothing else to release.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region
End Class

End Namespace

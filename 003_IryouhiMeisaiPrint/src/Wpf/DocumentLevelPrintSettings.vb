' Document-wide print settings that add a duplex choice to the shared PrintSettings base of
' orientation, paper size and colour, which default to portrait and ISO A4.
Imports System.Printing

Namespace Wpf

    Public Class DocumentLevelPrintSettings : Inherits PrintSettings

#Region "フィールド"

        Private ReadOnly _duplexing As Nullable(Of Duplexing)

#End Region

#Region "コンストラクタ"

        Public Sub New(ByVal color As ChromaTypes, ByVal duplexing As Nullable(Of Duplexing), Optional ByVal orientation As PageOrientation = PageOrientation.Portrait, Optional ByVal paperSize As PageMediaSizeName = PageMediaSizeName.ISOA4)
            MyBase.New(orientation, paperSize, color)
            _duplexing = duplexing
        End Sub

#End Region

        ''' <summary>
        ''' Clones the base ticket, sets only Duplexing on the clone and lets the queue merge and
        ''' validate the pair. The validated ticket may differ from the request when the printer
        ''' lacks that mode, and Nothing leaves the duplex choice unset.
        ''' </summary>
        Protected NotOverridable Overrides Function CreateAppendedTicket(queue As PrintQueue, baseTicket As PrintTicket) As PrintTicket

            Dim additional As PrintTicket = baseTicket.Clone
            additional.Duplexing = Duplexing

            Return queue.MergeAndValidatePrintTicket(baseTicket, additional).ValidatedPrintTicket
        End Function


        Public ReadOnly Property Duplexing As Nullable(Of Duplexing)
            Get
                Return _duplexing
            End Get
        End Property

    End Class

End Namespace

' Page-level print settings whose colour comes from a SheetLayoutDesign and is passed to the base
' with orientation and paper size, which default to portrait and ISO A4.
Imports System.Printing

Namespace Wpf

    Public Class PageLevelPrintSettings : Inherits PrintSettings

#Region "フィールド"

        Private _sheetLayout As SheetLayoutDesign

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' The constructor reads sheetLayout.ChromaType at once, so a Nothing layout throws here.
        ''' </summary>
        Public Sub New(ByVal sheetLayout As SheetLayoutDesign, Optional ByVal orientation As PageOrientation = PageOrientation.Portrait, Optional ByVal paperSize As PageMediaSizeName = PageMediaSizeName.ISOA4)
            MyBase.New(orientation, paperSize, sheetLayout.ChromaType)
            _sheetLayout = sheetLayout
        End Sub

#End Region

        Public ReadOnly Property SheetLayout As SheetLayoutDesign
            Get
                Return _sheetLayout
            End Get
        End Property

        ''' <summary>
        ''' Clones the base ticket, sets OutputColor from the layout's colour through
        ''' ConvertOutputColor for this queue, and returns the queue's merged and validated ticket.
        ''' </summary>
        Protected NotOverridable Overrides Function CreateAppendedTicket(queue As PrintQueue, baseTicket As PrintTicket) As PrintTicket

            Dim additional As PrintTicket = baseTicket.Clone
            additional.OutputColor = New Nullable(Of OutputColor)(ConvertOutputColor(SheetLayout.ChromaType, queue))

            Return queue.MergeAndValidatePrintTicket(baseTicket, additional).ValidatedPrintTicket
        End Function

    End Class

End Namespace

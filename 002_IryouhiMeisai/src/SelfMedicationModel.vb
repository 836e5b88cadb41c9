''' <summary>
''' Two print models hold the values for a self-medication sheet. The additional model carries only
''' the header, detail rows, subtotals and page number. The main model also carries the address, six
''' examination flags with their details, the issuer name, totals and deduction figures. Both hand
''' the layout factory unchanged to Print.Wpf.PrintModel.
''' </summary>
Public Class SelfMedicationAdditionalPrintModel
    Inherits Print.Wpf.PrintModel

    Public Sub New(createSheetLayoutCallback As Func(Of System.Windows.Media.Visual))
        MyBase.New(createSheetLayoutCallback)
    End Sub
    Public Property Year_Gengou As String
    Public Property Year As String
    Public Property User As String
    ''' <summary>
    ''' The list is created empty with the model and has no setter, so callers fill it in place
    ''' instead of assigning a new list.
    ''' </summary>
    Public ReadOnly Property Details As List(Of Row) = New List(Of Row)()
    ''' <summary>
    ''' Each model nests its own Row, so a row built for one model's list cannot go into the
    ''' other's, despite identical properties.
    ''' </summary>
    Public Class Row
        Public Property DPCPharmaciesPaymentName As String
        Public Property DPCMedicineName As String
        Public Property DPCPaidAmount As String
        Public Property DPCCompensationAmount As String
    End Class
    ''' <summary>
    ''' Amounts are stored as preformatted strings with no link to Details, so nothing here
    ''' recomputes them when rows change.
    ''' </summary>
    Public Property SubTotalA As String
    Public Property SubTotalB As String
    Public Property PageNumber As String
End Class
Public Class SelfMedicationPrintModel
    Inherits Print.Wpf.PrintModel

    Public Sub New(createSheetLayoutCallback As Func(Of System.Windows.Media.Visual))
        MyBase.New(createSheetLayoutCallback)
    End Sub
    Public Property Year_Gengou As String
    Public Property Year As String
    Public Property User As String
    Public Property Address As String
    ''' <summary>
    ''' Each flag is an independent Boolean, so any number of them can be true at once.
    ''' </summary>
    Public Property EPDHealthCheckup As Boolean
    Public Property EPDVaccination As Boolean
    Public Property EPDRegularMedicalExamination As Boolean
    Public Property EPDSpecificMedicalExamination As Boolean
    Public Property EPDCancerExamination As Boolean
    Public Property EPDOther As Boolean
    Public Property EPDOtherContents As String
    Public Property EPDIssuerName As String
    Public ReadOnly Property Details As List(Of Row) = New List(Of Row)()
    Public Class Row
        Public Property DPCPharmaciesPaymentName As String
        Public Property DPCMedicineName As String
        Public Property DPCPaidAmount As String
        Public Property DPCCompensationAmount As String
    End Class
    ''' <summary>
    ''' These totals, like the figures that follow, are plain strings that callers must compute and
    ''' format themselves.
    ''' </summary>
    Public Property DPCTotalAmountA As String
    Public Property DPCTotalAmountB As String
    Public Property SCDPaidMedicAmount As String
    Public Property SCDCompensationAmount As String
    Public Property SCDSubtractionAmount As String
    Public Property SCDMedicalExpenseDeduction As String
    Public Property SubTotalA As String
    Public Property SubTotalB As String
    Public Property PageNumber As String
End Class

' Holds the values for one page built by MedicalDetailsPageDesign: header text, a list of Row
' detail lines, and a block of totals and results. The constructor only forwards the layout
' callback to PrintModel, and every other property begins as Nothing, or False in rows, until the
' caller sets it. No value is computed here: sums, subtractions and the deduction are stored
' exactly as supplied, so keeping them consistent with the rows and with each other is the
' caller's job. All amounts are strings and are never parsed or formatted.
Option Explicit On
Option Strict On

''' <summary>
''' 医療費等の明細書用印刷用データクラス
''' </summary>
Public Class MedicalDetailsPrintModel : Inherits Print.Wpf.PrintModel

    ''' <summary>
    ''' Only the callback reaches PrintModel; no header, row or total is set here.
    ''' </summary>
    Sub New(ByVal createSheetLayoutCallback As Func(Of System.Windows.Media.Visual))
        MyBase.New(createSheetLayoutCallback)
    End Sub

    ''' <summary>
    ''' Year_Gengou and Year are separate strings; nothing combines them or checks that they agree.
    ''' </summary>
    Private _Year_Gengou As String
    Public Property Year_Gengou() As String
        Get
            Return _Year_Gengou
        End Get
        Set(ByVal value As String)
            _Year_Gengou = value
        End Set
    End Property

    Private _Year As String
    Public Property Year() As String
        Get
            Return _Year
        End Get
        Set(ByVal value As String)
            _Year = value
        End Set
    End Property

    ''' <summary>
    ''' Address and User are plain text with no length or format check.
    ''' </summary>
    Private _Address As String
    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            _Address = value
        End Set
    End Property

    Private _User As String
    Public Property User() As String
        Get
            Return _User
        End Get
        Set(ByVal value As String)
            _User = value
        End Set
    End Property

    ''' <summary>
    ''' The three MCN amounts are independent of the MCD values below and of Details; setting one
    ''' updates nothing else.
    ''' </summary>
    Private _MCNMedicAmount As String
    Public Property MCNMedicAmount() As String
        Get
            Return _MCNMedicAmount
        End Get
        Set(ByVal value As String)
            _MCNMedicAmount = value
        End Set
    End Property

    Private _MCNPaidMedicAmount As String
    Public Property MCNPaidMedicAmount() As String
        Get
            Return _MCNPaidMedicAmount
        End Get
        Set(ByVal value As String)
            _MCNPaidMedicAmount = value
        End Set
    End Property

    Private _MCNCompensationAmount As String
    Public Property MCNCompensationAmount() As String
        Get
            Return _MCNCompensationAmount
        End Get
        Set(ByVal value As String)
            _MCNCompensationAmount = value
        End Set
    End Property

    ''' <summary>
    ''' One detail line; the same shape as MedicalDetailsAdditionalPrintModel.Row but a distinct
    ''' type, so rows must be copied property by property to move between the two models.
    ''' </summary>
    Public Class Row
        Private _MCDMedicReceivedUser As String
        Public Property MCDMedicReceivedUser() As String
            Get
                Return _MCDMedicReceivedUser
            End Get
            Set(ByVal value As String)
                _MCDMedicReceivedUser = value
            End Set
        End Property

        Private _MCDHostpitalAndPharmaciesPaymentName As String
        Public Property MCDHostpitalAndPharmaciesPaymentName() As String
            Get
                Return _MCDHostpitalAndPharmaciesPaymentName
            End Get
            Set(ByVal value As String)
                _MCDHostpitalAndPharmaciesPaymentName = value
            End Set
        End Property

        ''' <summary>
        ''' The four Kbn flags default to False and are not mutually exclusive; any combination can
        ''' be set on a row.
        ''' </summary>
        Private _MCDKbnMedicalRreatment As Boolean
        Public Property MCDKbnMedicalRreatment() As Boolean
            Get
                Return _MCDKbnMedicalRreatment
            End Get
            Set(ByVal value As Boolean)
                _MCDKbnMedicalRreatment = value
            End Set
        End Property

        Private _MCDKbnCareInsuranceService As Boolean
        Public Property MCDKbnCareInsuranceService() As Boolean
            Get
                Return _MCDKbnCareInsuranceService
            End Get
            Set(ByVal value As Boolean)
                _MCDKbnCareInsuranceService = value
            End Set
        End Property

        Private _MCDKbnPurchaseMedicalSupplies As Boolean
        Public Property MCDKbnPurchaseMedicalSupplies() As Boolean
            Get
                Return _MCDKbnPurchaseMedicalSupplies
            End Get
            Set(ByVal value As Boolean)
                _MCDKbnPurchaseMedicalSupplies = value
            End Set
        End Property

        Private _MCDKbnOtherMedical As Boolean
        Public Property MCDKbnOtherMedical() As Boolean
            Get
                Return _MCDKbnOtherMedical
            End Get
            Set(ByVal value As Boolean)
                _MCDKbnOtherMedical = value
            End Set
        End Property

        ''' <summary>
        ''' Per-row amounts are text; the page-level MCDPaidMedicAmount and MCDCompensationAmount
        ''' further down are separate storage and not sums of these.
        ''' </summary>
        Private _MCDPaidMedicAmount As String
        Public Property MCDPaidMedicAmount() As String
            Get
                Return _MCDPaidMedicAmount
            End Get
            Set(ByVal value As String)
                _MCDPaidMedicAmount = value
            End Set
        End Property

        Private _MCDCompensationAmount As String
        Public Property MCDCompensationAmount() As String
            Get
                Return _MCDCompensationAmount
            End Get
            Set(ByVal value As String)
                _MCDCompensationAmount = value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' Initialised with the instance, so Details is never Nothing and is empty when no rows are
    ''' added; there is no setter, so callers Add to this list rather than assigning a new one.
    ''' </summary>
    Private _details As List(Of Row) = New List(Of Row)()
    Public ReadOnly Property Details() As List(Of Row)
        Get
            Return _details
        End Get
    End Property
    ''' <summary>
    ''' MCDSumMedicAmount and MCDSumCompensationAmount are assigned values, not totals of Details;
    ''' with two rows added and nothing assigned they remain Nothing.
    ''' </summary>
    Private _MCDSumMedicAmount As String
    Public Property MCDSumMedicAmount() As String
        Get
            Return _MCDSumMedicAmount
        End Get
        Set(ByVal value As String)
            _MCDSumMedicAmount = value
        End Set
    End Property
    Private _MCDSumCompensationAmount As String
    Public Property MCDSumCompensationAmount() As String
        Get
            Return _MCDSumCompensationAmount
        End Get
        Set(ByVal value As String)
            _MCDSumCompensationAmount = value
        End Set
    End Property
    ''' <summary>
    ''' The A and B sums are two independent strings; nothing links them to the row flags or to each
    ''' other.
    ''' </summary>
    Private _MCDKbnSumMedicAmountA As String
    Public Property MCDKbnSumMedicAmountA() As String
        Get
            Return _MCDKbnSumMedicAmountA
        End Get
        Set(ByVal value As String)
            _MCDKbnSumMedicAmountA = value
        End Set
    End Property
    Private _MCDKbnSumMedicAmountB As String
    Public Property MCDKbnSumMedicAmountB() As String
        Get
            Return _MCDKbnSumMedicAmountB
        End Get
        Set(ByVal value As String)
            _MCDKbnSumMedicAmountB = value
        End Set
    End Property
    ''' <summary>
    ''' These share names with Row properties but belong to the page, so setting them leaves every
    ''' row unchanged, and the reverse holds too.
    ''' </summary>
    Private _MCDPaidMedicAmount As String
    Public Property MCDPaidMedicAmount() As String
        Get
            Return _MCDPaidMedicAmount
        End Get
        Set(ByVal value As String)
            _MCDPaidMedicAmount = value
        End Set
    End Property
    Private _MCDCompensationAmount As String
    Public Property MCDCompensationAmount() As String
        Get
            Return _MCDCompensationAmount
        End Get
        Set(ByVal value As String)
            _MCDCompensationAmount = value
        End Set
    End Property
    ''' <summary>
    ''' MCDSubtractionAmount, the two total-income values and MCDWhicheverLessAmount are stored as
    ''' given; no comparison or subtraction happens here, so the caller must supply results already
    ''' worked out.
    ''' </summary>
    Private _MCDSubtractionAmount As String
    Public Property MCDSubtractionAmount() As String
        Get
            Return _MCDSubtractionAmount
        End Get
        Set(ByVal value As String)
            _MCDSubtractionAmount = value
        End Set
    End Property
    Private _MCDTotalIncomeAmount As String
    Public Property MCDTotalIncomeAmount() As String
        Get
            Return _MCDTotalIncomeAmount
        End Get
        Set(ByVal value As String)
            _MCDTotalIncomeAmount = value
        End Set
    End Property
    ''' <summary>
    ''' Assigning MCDTotalIncomeAmount does not derive MCDCalcTotalIncomeAmount, or the reverse.
    ''' </summary>
    Private _MCDCalcTotalIncomeAmount As String
    Public Property MCDCalcTotalIncomeAmount() As String
        Get
            Return _MCDCalcTotalIncomeAmount
        End Get
        Set(ByVal value As String)
            _MCDCalcTotalIncomeAmount = value
        End Set
    End Property
    Private _MCDWhicheverLessAmount As String
    Public Property MCDWhicheverLessAmount() As String
        Get
            Return _MCDWhicheverLessAmount
        End Get
        Set(ByVal value As String)
            _MCDWhicheverLessAmount = value
        End Set
    End Property
    ''' <summary>
    ''' MCDMedicalExpenseDeduction is likewise a supplied string, not calculated from the amounts
    ''' above.
    ''' </summary>
    Private _MCDMedicalExpenseDeduction As String
    Public Property MCDMedicalExpenseDeduction() As String
        Get
            Return _MCDMedicalExpenseDeduction
        End Get
        Set(ByVal value As String)
            _MCDMedicalExpenseDeduction = value
        End Set
    End Property
    ''' <summary>
    ''' PageNumber is free text; nothing here counts pages or splits Details across them.
    ''' </summary>
    Private _PageNumber As String
    Public Property PageNumber() As String
        Get
            Return _PageNumber
        End Get
        Set(ByVal value As String)
            _PageNumber = value
        End Set
    End Property

End Class

' Holds the data for one page built by MedicalDetailsAdditionalPageDesign: header text, a list of
' Row detail lines, two subtotals and a page number. The constructor only forwards the layout
' callback to PrintModel, so every other value stays Nothing, or False in rows, until the caller
' sets it. No property checks, parses or computes anything, so amounts stay as the strings
' supplied.
Option Explicit On
Option Strict On

''' <summary>
''' 医療費等の明細書(付表１)用印刷用データクラス
''' </summary>
Public Class MedicalDetailsAdditionalPrintModel : Inherits Print.Wpf.PrintModel

    ''' <summary>
    ''' The callback reaches PrintModel unchanged; no header, row or subtotal is set here.
    ''' </summary>
    Sub New(ByVal createSheetLayoutCallback As Func(Of System.Windows.Media.Visual))
        MyBase.New(createSheetLayoutCallback)
    End Sub
    ''' <summary>
    ''' Year_Gengou and Year are separate strings; nothing joins them or checks that they agree.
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
    ''' One detail line. It has the same shape as MedicalDetailsPrintModel.Row but is a distinct
    ''' type, so a row of one model cannot go into the other's Details without copying its values.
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
        ''' The four Boolean flags are independent and default to False; a row may have several set
        ''' or none.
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
        ''' Amounts are text, so digit grouping or blanks are left to the caller; nothing here
        ''' parses them.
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
    ''' Created with the instance, so Details is an empty list rather than Nothing when no rows are
    ''' added; with no setter, callers Add to this same list instead of replacing it.
    ''' </summary>
    Private _details As List(Of Row) = New List(Of Row)()
    Public ReadOnly Property Details() As List(Of Row)
        Get
            Return _details
        End Get
    End Property
    ''' <summary>
    ''' SubTotalA and SubTotalB are stored as given, not summed from Details, so they stay Nothing
    ''' until assigned even when rows exist.
    ''' </summary>
    Private _SubTotalA As String
    Public Property SubTotalA() As String
        Get
            Return _SubTotalA
        End Get
        Set(ByVal value As String)
            _SubTotalA = value
        End Set
    End Property
    Private _SubTotalB As String
    Public Property SubTotalB() As String
        Get
            Return _SubTotalB
        End Get
        Set(ByVal value As String)
            _SubTotalB = value
        End Set
    End Property
    ''' <summary>
    ''' PageNumber is free text; nothing counts pages or ties it to the number of rows.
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

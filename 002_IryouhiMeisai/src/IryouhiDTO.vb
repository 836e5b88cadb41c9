''' <summary>
''' Holds one record of values for a form-filling or reporting program: identity and contact
''' strings, Long totals, Integer flags or counts, many free-form strings, and seven lists of nested
''' row objects. The class does no calculation. Each property reads or writes one private field
''' declared at the bottom, and no property updates another. The list-valued properties differ from
''' the rest: their getters hand out the live list created with the object, and their setters append
''' the given items to it instead of replacing it. Every type here carries Serializable, so the
''' whole graph, lists included, can be serialized as one unit.
''' </summary>
<Serializable>
Public Class IryouhiDTO

    ''' <summary>
    ''' One row of the MedicDetails list. Its amounts are strings, while the outer totals with
    ''' similar names are Long. Any sum built from these rows has to be parsed and added by the
    ''' calling code, because nothing in this class totals the rows.
    ''' </summary>
    <Serializable>
    Public Class MedicRowData
        ''' <summary>
        ''' Plain auto-property that defaults to Nothing until assigned. No trimming or validation
        ''' is done.
        ''' </summary>
        Public Property MCDMedicReceivedUser As String
        Public Property MCDHostpitalAndPharmaciesPaymentName As String
        ''' <summary>
        ''' These four Integer members default to 0 when a row is created without them. The class
        ''' sets no range, so any Integer value is stored as given.
        ''' </summary>
        Public Property MCDKbnMedicalRreatment As Integer
        Public Property MCDKbnCareInsuranceService As Integer
        Public Property MCDKbnPurchaseMedicalSupplies As Integer
        Public Property MCDKbnOtherMedical As Integer
        ''' <summary>
        ''' Same name as the outer Long property MCDPaidMedicAmount, but this one is a String on the
        ''' row. Code inside the row type that uses the bare name gets this string, and the outer
        ''' value needs an IryouhiDTO reference.
        ''' </summary>
        Public Property MCDPaidMedicAmount As String
        ''' <summary>
        ''' String like the other amounts on this row. An empty string and Nothing are both possible
        ''' and are not told apart here.
        ''' </summary>
        Public Property MCDCompensationAmount As String
    End Class

    ''' <summary>
    ''' One row of the SelfMedicDetails list. All four members are strings, so consumers must parse
    ''' the two amount members before doing arithmetic.
    ''' </summary>
    <Serializable>
    Public Class SelfMedicRowData
        Public Property DPCPharmaciesPaymentName As String
        Public Property DPCMedicineName As String
        ''' <summary>
        ''' Stored as text. DPCTotalAmountA and DPCTotalAmountB on the outer class are separate Long
        ''' fields and are not recomputed when rows change.
        ''' </summary>
        Public Property DPCPaidAmount As String
        Public Property DPCCompensationAmount As String
    End Class

    ''' <summary>
    ''' One row of the MoneyReceipts list. Date1 and Price are both strings, so no date format or
    ''' numeric range is enforced when a row is filled.
    ''' </summary>
    <Serializable>
    Public Class MoneyReceiptRowData
        Public Property Date1 As String
        Public Property Price As String
    End Class

    ''' <summary>
    ''' Has exactly the same five String members as JoutoHiyouRowData, but it is a separate type. A
    ''' row of one kind cannot be added to the other's list without copying each member.
    ''' </summary>
    <Serializable>
    Public Class KounyuDaikinHiyouAddRowData
        Public Property Type As String
        Public Property Address As String
        Public Property Name As String
        ''' <summary>
        ''' Dates are kept as strings. Whatever format the filler uses is what consumers read back.
        ''' </summary>
        Public Property PaymentDate As String
        Public Property Price As String
    End Class

    ''' <summary>
    ''' Row type for the JoutoHiyou list. Its shape matches KounyuDaikinHiyouAddRowData member for
    ''' member, which the note on that type already covers.
    ''' </summary>
    <Serializable>
    Public Class JoutoHiyouRowData
        Public Property Type As String
        Public Property Address As String
        Public Property Name As String
        Public Property PaymentDate As String
        Public Property Price As String
    End Class

    ''' <summary>
    ''' Row type for the KaikaeShisan list. Its three date-like members (ContractDate, GetDate,
    ''' StartDateOfUse) are strings, so ordering between them is not checked.
    ''' </summary>
    <Serializable>
    Public Class KaikaeShisanRowData
        Public Property Address As String
        Public Property Type As String
        Public Property Volume As String
        Public Property Use As String
        Public Property ContractDate As String
        Public Property GetDate As String
        Public Property StartDateOfUse As String
    End Class

    ''' <summary>
    ''' Row type for the ShisanKounyuDaikin list. ShisanKounyuDaikinTotalAmount on the outer class
    ''' is a separate string and is not derived from these rows' Price values.
    ''' </summary>
    <Serializable>
    Public Class ShisanKounyuDaikinRowData
        Public Property CostDetails As String
        Public Property Address As String
        Public Property Name As String
        Public Property PaymentDate As String
        Public Property Price As String
    End Class

    ''' <summary>
    ''' Backed by _year, an Integer that reads 0 until assigned. There is no check on the value, so
    ''' negative or out-of-range years are stored unchanged.
    ''' </summary>
    Public Property Year() As Integer
        Get
            Return _year
        End Get
        Set(ByVal value As Integer)
            _year = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing until set, because String fields are not initialized. Callers formatting
    ''' output should expect Nothing rather than an empty string.
    ''' </summary>
    Public Property User() As String
        Get
            Return _user
        End Get
        Set(ByVal value As String)
            _user = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of JoutoShisanAddress, KounyuDaikinHiyouAddress and the Address members on the
    ''' row types. Setting one never fills the others.
    ''' </summary>
    Public Property Address() As String
        Get
            Return _address
        End Get
        Set(ByVal value As String)
            _address = value
        End Set
    End Property

    ''' <summary>
    ''' First of three Long and String pairs in the MCN group. The numeric value and its text form
    ''' are separate fields with no link. For example, setting MCNMedicAmount to 12000 leaves
    ''' MCNMedicAmountStr as Nothing until it is assigned separately.
    ''' </summary>
    Public Property MCNMedicAmount() As Long
        Get
            Return _mcnMedicAmount
        End Get
        Set(ByVal value As Long)
            _mcnMedicAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Text companion of MCNMedicAmount. Because nothing keeps the two in step, a caller that
    ''' updates one must update the other itself if both are read later.
    ''' </summary>
    Public Property MCNMedicAmountStr() As String
        Get
            Return _mcnMedicAmountStr
        End Get
        Set(ByVal value As String)
            _mcnMedicAmountStr = value
        End Set
    End Property

    ''' <summary>
    ''' Long with a separate String twin, MCNPaidMedicAmountStr. The pair is kept in step only by
    ''' whoever assigns them.
    ''' </summary>
    Public Property MCNPaidMedicAmount() As Long
        Get
            Return _mcnPaidMedicAmount
        End Get
        Set(ByVal value As Long)
            _mcnPaidMedicAmount = value
        End Set
    End Property

    Public Property MCNPaidMedicAmountStr() As String
        Get
            Return _mcnPaidMedicAmountStr
        End Get
        Set(ByVal value As String)
            _mcnPaidMedicAmountStr = value
        End Set
    End Property

    ''' <summary>
    ''' Another independent Long and String pair. The default of 0 for the Long cannot be told apart
    ''' from an explicitly stored 0.
    ''' </summary>
    Public Property MCNCompensationAmount() As Long
        Get
            Return _mcnCompensationAmount
        End Get
        Set(ByVal value As Long)
            _mcnCompensationAmount = value
        End Set
    End Property

    Public Property MCNCompensationAmountStr() As String
        Get
            Return _mcnCompensationAmountStr
        End Get
        Set(ByVal value As String)
            _mcnCompensationAmountStr = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the same List instance held in _medicDetails, not a copy. A caller doing
    ''' MedicDetails.Add or MedicDetails.Clear changes this object's data directly, and that is the
    ''' only way to remove rows.
    ''' </summary>
    Public Property MedicDetails() As List(Of MedicRowData)
        Get
            Return _medicDetails
        End Get
        Set(ByVal value As List(Of MedicRowData))
            ' The setter appends rather than replaces. If the list already holds 2 rows and a
            ' 3-row list is assigned, the count becomes 5. Passing Nothing throws
            ' NullReferenceException from the For Each. Assigning the property its own getter
            ' result changes the list while it is being enumerated, so List raises
            ' InvalidOperationException.
            For Each item In value
                ' Adds the row object itself, so the caller's list and this one share the same row
                ' instances. Changing a row through either list is visible through both.
                _medicDetails.Add(item)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, never summed from MedicDetails. A caller that edits the rows must recompute
    ''' and assign this value itself.
    ''' </summary>
    Public Property MCDSumMedicAmount() As Long
        Get
            Return _mcdSumMedicAmount
        End Get
        Set(ByVal value As Long)
            _mcdSumMedicAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Set independently of the row-level compensation strings. A stale value stays until it is
    ''' overwritten.
    ''' </summary>
    Public Property MCDSumCompensationAmount() As Long
        Get
            Return _mcdSumCompensationAmount
        End Get
        Set(ByVal value As Long)
            _mcdSumCompensationAmount = value
        End Set
    End Property

    ''' <summary>
    ''' The A and B sums are two unrelated Long fields. Nothing here requires them to add up to
    ''' MCDSumMedicAmount or to any other total.
    ''' </summary>
    Public Property MCDKbnSumMedicAmountA() As Long
        Get
            Return _mcdKbnSumMedicAmountA
        End Get
        Set(ByVal value As Long)
            _mcdKbnSumMedicAmountA = value
        End Set
    End Property

    Public Property MCDKbnSumMedicAmountB() As Long
        Get
            Return _mcdKbnSumMedicAmountB
        End Get
        Set(ByVal value As Long)
            _mcdKbnSumMedicAmountB = value
        End Set
    End Property

    ''' <summary>
    ''' Outer Long value with the same name as the row-level String member on MedicRowData. The two
    ''' are never synchronized.
    ''' </summary>
    Public Property MCDPaidMedicAmount() As Long
        Get
            Return _mcdPaidMedicAmount
        End Get
        Set(ByVal value As Long)
            _mcdPaidMedicAmount = value
        End Set
    End Property

    Public Property MCDCompensationAmount() As Long
        Get
            Return _mcdCompensationAmount
        End Get
        Set(ByVal value As Long)
            _mcdCompensationAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Only stores a value. Any subtraction that produces it happens outside this class.
    ''' </summary>
    Public Property MCDSubtractionAmount() As Long
        Get
            Return _mcdSubtractionAmount
        End Get
        Set(ByVal value As Long)
            _mcdSubtractionAmount = value
        End Set
    End Property

    ''' <summary>
    ''' One of three income slots: this Long, MCDTotalIncomeAmountStr, and MCDCalcTotalIncomeAmount.
    ''' Each is written separately, so they can disagree if a caller updates only one.
    ''' </summary>
    Public Property MCDTotalIncomeAmount() As Long
        Get
            Return _mcdTotalIncomeAmount
        End Get
        Set(ByVal value As Long)
            _mcdTotalIncomeAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Text form kept separately from MCDTotalIncomeAmount. It returns Nothing until assigned.
    ''' </summary>
    Public Property MCDTotalIncomeAmountStr() As String
        Get
            Return _mcdTotalIncomeAmountStr
        End Get
        Set(ByVal value As String)
            _mcdTotalIncomeAmountStr = value
        End Set
    End Property

    ''' <summary>
    ''' Separate Long field from MCDTotalIncomeAmount. Assigning either one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Property MCDCalcTotalIncomeAmount() As Long
        Get
            Return _mcdCalcTotalIncomeAmount
        End Get
        Set(ByVal value As Long)
            _mcdCalcTotalIncomeAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Holds whatever the caller computed. No comparison or minimum is taken here, even though the
    ''' value may depend on MCDTotalIncomeAmount or MCDCalcTotalIncomeAmount.
    ''' </summary>
    Public Property MCDWhicheverLessAmount() As Long
        Get
            Return _mcdWhicheverLessAmount
        End Get
        Set(ByVal value As Long)
            _mcdWhicheverLessAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Final Long for the MCD group. It is not derived from MCDPaidMedicAmount,
    ''' MCDCompensationAmount or MCDSubtractionAmount inside this class.
    ''' </summary>
    Public Property MCDMedicalExpenseDeduction() As Long
        Get
            Return _mcdMedicalExpenseDeduction
        End Get
        Set(ByVal value As Long)
            _mcdMedicalExpenseDeduction = value
        End Set
    End Property

    ''' <summary>
    ''' First of six Integer members in the EPD group. Each defaults to 0 and accepts any Integer,
    ''' so whether they act as flags or counts is decided by the code that fills them.
    ''' </summary>
    Public Property EPDHealthCheckup() As Integer
        Get
            Return _epdHealthCheckup
        End Get
        Set(ByVal value As Integer)
            _epdHealthCheckup = value
        End Set
    End Property

    Public Property EPDVaccination() As Integer
        Get
            Return _epdVaccination
        End Get
        Set(ByVal value As Integer)
            _epdVaccination = value
        End Set
    End Property

    Public Property EPDRegularMedicalExamination() As Integer
        Get
            Return _epdRegularMedicalExamination
        End Get
        Set(ByVal value As Integer)
            _epdRegularMedicalExamination = value
        End Set
    End Property

    Public Property EPDSpecificMedicalExamination() As Integer
        Get
            Return _epdSpecificMedicalExamination
        End Get
        Set(ByVal value As Integer)
            _epdSpecificMedicalExamination = value
        End Set
    End Property

    Public Property EPDCancerExamination() As Integer
        Get
            Return _epdCancerExamination
        End Get
        Set(ByVal value As Integer)
            _epdCancerExamination = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of EPDOtherContents. A nonzero EPDOther with EPDOtherContents left as Nothing is
    ''' accepted.
    ''' </summary>
    Public Property EPDOther() As Integer
        Get
            Return _epdOther
        End Get
        Set(ByVal value As Integer)
            _epdOther = value
        End Set
    End Property

    ''' <summary>
    ''' Free text kept apart from the Integer EPDOther. It returns Nothing until set.
    ''' </summary>
    Public Property EPDOtherContents() As String
        Get
            Return _epdOtherContents
        End Get
        Set(ByVal value As String)
            _epdOtherContents = value
        End Set
    End Property

    ''' <summary>
    ''' Plain string that defaults to Nothing.
    ''' </summary>
    Public Property EPDIssuerName() As String
        Get
            Return _epdIssuerName
        End Get
        Set(ByVal value As String)
            _epdIssuerName = value
        End Set
    End Property

    ''' <summary>
    ''' Same live-list getter as MedicDetails, backed by _selfMedicDetails. Clearing or removing
    ''' rows must go through the returned list.
    ''' </summary>
    Public Property SelfMedicDetails() As List(Of SelfMedicRowData)
        Get
            Return _selfMedicDetails
        End Get
        Set(ByVal value As List(Of SelfMedicRowData))
            ' Appends each row rather than replacing the list. Assigning a 1-row list twice leaves
            ' 2 references to that same row. Assigning Nothing throws NullReferenceException from
            ' the For Each.
            For Each item In value
                _selfMedicDetails.Add(item)
            Next
        End Set
    End Property

    ''' <summary>
    ''' The A and B totals are plain Long fields. They are not recalculated from SelfMedicDetails
    ''' rows or their DPCPaidAmount strings.
    ''' </summary>
    Public Property DPCTotalAmountA() As Long
        Get
            Return _dpcTotalAmountA
        End Get
        Set(ByVal value As Long)
            _dpcTotalAmountA = value
        End Set
    End Property

    Public Property DPCTotalAmountB() As Long
        Get
            Return _dpcTotalAmountB
        End Get
        Set(ByVal value As Long)
            _dpcTotalAmountB = value
        End Set
    End Property

    ''' <summary>
    ''' The SCD group mirrors several MCD names but uses its own fields. Writing SCDPaidMedicAmount
    ''' does not touch MCDPaidMedicAmount.
    ''' </summary>
    Public Property SCDPaidMedicAmount() As Long
        Get
            Return _scdPaidMedicAmount
        End Get
        Set(ByVal value As Long)
            _scdPaidMedicAmount = value
        End Set
    End Property

    Public Property SCDCompensationAmount() As Long
        Get
            Return _scdCompensationAmount
        End Get
        Set(ByVal value As Long)
            _scdCompensationAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Stored only. No arithmetic links it to SCDPaidMedicAmount or SCDCompensationAmount.
    ''' </summary>
    Public Property SCDSubtractionAmount() As Long
        Get
            Return _scdSubtractionAmount
        End Get
        Set(ByVal value As Long)
            _scdSubtractionAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Held independently of MCDMedicalExpenseDeduction, so a consumer choosing between the two has
    ''' to decide which one to read.
    ''' </summary>
    Public Property SCDMedicalExpenseDeduction() As Long
        Get
            Return _scdMedicalExpenseDeduction
        End Get
        Set(ByVal value As Long)
            _scdMedicalExpenseDeduction = value
        End Set
    End Property

    ''' <summary>
    ''' These contact strings (Furigana, Telephone, Occupation and the TaxAccountant pair) are
    ''' unformatted text with Nothing as the default.
    ''' </summary>
    Public Property Furigana() As String
        Get
            Return _furigana
        End Get
        Set(ByVal value As String)
            _furigana = value
        End Set
    End Property

    Public Property Telephone() As String
        Get
            Return _telephone
        End Get
        Set(ByVal value As String)
            _telephone = value
        End Set
    End Property

    Public Property Occupation() As String
        Get
            Return _occupation
        End Get
        Set(ByVal value As String)
            _occupation = value
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from TaxAccountantTelephone.
    ''' </summary>
    Public Property TaxAccountant() As String
        Get
            Return _taxAccountant
        End Get
        Set(ByVal value As String)
            _taxAccountant = value
        End Set
    End Property

    Public Property TaxAccountantTelephone() As String
        Get
            Return _taxAccountantTelephone
        End Get
        Set(ByVal value As String)
            _taxAccountantTelephone = value
        End Set
    End Property

    ''' <summary>
    ''' Start of the JoutoShisan group of strings. Dates in this group (contact, delivery,
    ''' registration, receivables) are kept as text, so they are not parsed or validated.
    ''' </summary>
    Public Property JoutoShisanName() As String
        Get
            Return _joutoShisanName
        End Get
        Set(ByVal value As String)
            _joutoShisanName = value
        End Set
    End Property

    Public Property JoutoShisanType() As String
        Get
            Return _joutoShisanType
        End Get
        Set(ByVal value As String)
            _joutoShisanType = value
        End Set
    End Property

    Public Property JoutoShisanUseStatus() As String
        Get
            Return _joutoShisanUseStatus
        End Get
        Set(ByVal value As String)
            _joutoShisanUseStatus = value
        End Set
    End Property

    Public Property JoutoShisanVolume() As String
        Get
            Return _joutoShisanVolume
        End Get
        Set(ByVal value As String)
            _joutoShisanVolume = value
        End Set
    End Property

    Public Property JoutoShisanLocation() As String
        Get
            Return _joutoShisanLocation
        End Get
        Set(ByVal value As String)
            _joutoShisanLocation = value
        End Set
    End Property

    Public Property JoutoShisanAddress() As String
        Get
            Return _joutoShisanAddress
        End Get
        Set(ByVal value As String)
            _joutoShisanAddress = value
        End Set
    End Property

    Public Property JoutoShisanKainushiName() As String
        Get
            Return _joutoShisanKainushiName
        End Get
        Set(ByVal value As String)
            _joutoShisanKainushiName = value
        End Set
    End Property

    Public Property JoutoShisanOccupation() As String
        Get
            Return _joutoShisanOccupation
        End Get
        Set(ByVal value As String)
            _joutoShisanOccupation = value
        End Set
    End Property

    ''' <summary>
    ''' Date stored as a string. Its ordering relative to JoutoShisanDeliveryDate is not checked.
    ''' </summary>
    Public Property JoutoShisanContactDate() As String
        Get
            Return _joutoShisanContactDate
        End Get
        Set(ByVal value As String)
            _joutoShisanContactDate = value
        End Set
    End Property

    Public Property JoutoShisanDeliveryDate() As String
        Get
            Return _joutoShisanDeliveryDate
        End Get
        Set(ByVal value As String)
            _joutoShisanDeliveryDate = value
        End Set
    End Property

    Public Property JoutoShisanRegistDate() As String
        Get
            Return _joutoShisanRegistDate
        End Get
        Set(ByVal value As String)
            _joutoShisanRegistDate = value
        End Set
    End Property

    ''' <summary>
    ''' SailReason1 to SailReason5 are five independent Integer fields. Each defaults to 0, and the
    ''' class puts no limit on how many of them may be nonzero.
    ''' </summary>
    Public Property JoutoShisanSailReason1() As Integer
        Get
            Return _joutoShisanSailReason1
        End Get
        Set(ByVal value As Integer)
            _joutoShisanSailReason1 = value
        End Set
    End Property

    Public Property JoutoShisanSailReason2() As Integer
        Get
            Return _joutoShisanSailReason2
        End Get
        Set(ByVal value As Integer)
            _joutoShisanSailReason2 = value
        End Set
    End Property

    Public Property JoutoShisanSailReason3() As Integer
        Get
            Return _joutoShisanSailReason3
        End Get
        Set(ByVal value As Integer)
            _joutoShisanSailReason3 = value
        End Set
    End Property

    Public Property JoutoShisanSailReason4() As Integer
        Get
            Return _joutoShisanSailReason4
        End Get
        Set(ByVal value As Integer)
            _joutoShisanSailReason4 = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from JoutoShisanSailReason5Str. Either one can be set without the other.
    ''' </summary>
    Public Property JoutoShisanSailReason5() As Integer
        Get
            Return _joutoShisanSailReason5
        End Get
        Set(ByVal value As Integer)
            _joutoShisanSailReason5 = value
        End Set
    End Property

    ''' <summary>
    ''' Text companion of JoutoShisanSailReason5. It is only assigned directly and is not cleared
    ''' when SailReason5 changes.
    ''' </summary>
    Public Property JoutoShisanSailReason5Str() As String
        Get
            Return _joutoShisanSailReason5Str
        End Get
        Set(ByVal value As String)
            _joutoShisanSailReason5Str = value
        End Set
    End Property

    ''' <summary>
    ''' Live-list getter over _moneyReceipts. Rows added through the returned list are kept just
    ''' like rows passed to the setter.
    ''' </summary>
    Public Property MoneyReceipts() As List(Of MoneyReceiptRowData)
        Get
            Return _moneyReceipts
        End Get
        Set(ByVal value As List(Of MoneyReceiptRowData))
            ' Appends, so repeated assignments build up rows. Each MoneyReceiptRowData is stored
            ' by reference, not copied.
            For Each item In value
                _moneyReceipts.Add(item)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Receivables date and money are single string slots, separate from the per-row dates and
    ''' prices in MoneyReceipts.
    ''' </summary>
    Public Property JoutoShisanReceivablesDate() As String
        Get
            Return _joutoShisanReceivablesDate
        End Get
        Set(ByVal value As String)
            _joutoShisanReceivablesDate = value
        End Set
    End Property

    Public Property JoutoShisanReceivablesMoney() As String
        Get
            Return _joutoShisanReceivablesMoney
        End Get
        Set(ByVal value As String)
            _joutoShisanReceivablesMoney = value
        End Set
    End Property

    ''' <summary>
    ''' String, not numeric. Comparing or adding it to other amounts requires parsing by the caller.
    ''' </summary>
    Public Property JoutoShisanTransferPrice() As String
        Get
            Return _joutoShisanTransferPrice
        End Get
        Set(ByVal value As String)
            _joutoShisanTransferPrice = value
        End Set
    End Property

    ''' <summary>
    ''' Four single-entry KounyuDaikinHiyou strings that sit beside the KounyuDaikinHiyouAdd list.
    ''' The class does not merge the two.
    ''' </summary>
    Public Property KounyuDaikinHiyouAddress() As String
        Get
            Return _kounyuDaikinHiyouAddress
        End Get
        Set(ByVal value As String)
            _kounyuDaikinHiyouAddress = value
        End Set
    End Property

    Public Property KounyuDaikinHiyouName() As String
        Get
            Return _kounyuDaikinHiyouName
        End Get
        Set(ByVal value As String)
            _kounyuDaikinHiyouName = value
        End Set
    End Property

    Public Property KounyuDaikinHiyouDate() As String
        Get
            Return _kounyuDaikinHiyouDate
        End Get
        Set(ByVal value As String)
            _kounyuDaikinHiyouDate = value
        End Set
    End Property

    ''' <summary>
    ''' Text amount. It is not included in KounyuDaikinHiyouSubTotal by anything in this class.
    ''' </summary>
    Public Property KounyuDaikinHiyouPrice() As String
        Get
            Return _kounyuDaikinHiyouPrice
        End Get
        Set(ByVal value As String)
            _kounyuDaikinHiyouPrice = value
        End Set
    End Property

    ''' <summary>
    ''' Live list of extra rows, backed by _kounyuDaikinHiyouAdd. The getter never returns Nothing
    ''' on a constructed object, because the field is created with the object.
    ''' </summary>
    Public Property KounyuDaikinHiyouAdd() As List(Of KounyuDaikinHiyouAddRowData)
        Get
            Return _kounyuDaikinHiyouAdd
        End Get
        Set(value As List(Of KounyuDaikinHiyouAddRowData))
            ' Same append-only setter as the other lists. Assigning a 4-row list to a property
            ' already holding 1 row leaves 5. Nothing passed in throws NullReferenceException.
            For Each item In value
                _kounyuDaikinHiyouAdd.Add(item)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Caller-supplied subtotal string. It is not summed from the single-entry price or the
    ''' KounyuDaikinHiyouAdd rows.
    ''' </summary>
    Public Property KounyuDaikinHiyouSubTotal() As String
        Get
            Return _kounyuDaikinHiyouSubTotal
        End Get
        Set(ByVal value As String)
            _kounyuDaikinHiyouSubTotal = value
        End Set
    End Property

    ''' <summary>
    ''' Shutokuhi group: four independent strings (price, amortization, upper, lower). No relation
    ''' between them is computed or checked here.
    ''' </summary>
    Public Property KounyuDaikinShutokuhiPrice() As String
        Get
            Return _kounyuDaikinShutokuhiPrice
        End Get
        Set(ByVal value As String)
            _kounyuDaikinShutokuhiPrice = value
        End Set
    End Property

    Public Property KounyuDaikinShutokuhiAmortization() As String
        Get
            Return _kounyuDaikinShutokuhiAmortization
        End Get
        Set(ByVal value As String)
            _kounyuDaikinShutokuhiAmortization = value
        End Set
    End Property

    Public Property KounyuDaikinShutokuhiUpper() As String
        Get
            Return _kounyuDaikinShutokuhiUpper
        End Get
        Set(ByVal value As String)
            _kounyuDaikinShutokuhiUpper = value
        End Set
    End Property

    Public Property KounyuDaikinShutokuhiLower() As String
        Get
            Return _kounyuDaikinShutokuhiLower
        End Get
        Set(ByVal value As String)
            _kounyuDaikinShutokuhiLower = value
        End Set
    End Property

    ''' <summary>
    ''' Live list over _joutoHiyou. Its row type is JoutoHiyouRowData, so
    ''' KounyuDaikinHiyouAddRowData rows cannot be put here.
    ''' </summary>
    Public Property JoutoHiyou() As List(Of JoutoHiyouRowData)
        Get
            Return _joutoHiyou
        End Get
        Set(value As List(Of JoutoHiyouRowData))
            ' Appends each given row. Passing this property's own list back to itself changes the
            ' list during enumeration, so List raises InvalidOperationException.
            For Each item In value
                _joutoHiyou.Add(item)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Single string total, independent of the JoutoHiyou rows.
    ''' </summary>
    Public Property JoutoHiyouTransferCost() As String
        Get
            Return _joutoHiyouTransferCost
        End Get
        Set(ByVal value As String)
            _joutoHiyouTransferCost = value
        End Set
    End Property

    ''' <summary>
    ''' Short group: Low and Measures are Integer fields defaulting to 0, with no range enforced.
    ''' </summary>
    Public Property JoutoShotokuKingakuShortLow() As Integer
        Get
            Return _joutoShotokuKingakuShortLow
        End Get
        Set(ByVal value As Integer)
            _joutoShotokuKingakuShortLow = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortMeasures() As Integer
        Get
            Return _joutoShotokuKingakuShortMeasures
        End Get
        Set(ByVal value As Integer)
            _joutoShotokuKingakuShortMeasures = value
        End Set
    End Property

    ''' <summary>
    ''' Article strings for the upper and lower halves of the Short group. Each is an independent
    ''' slot that returns Nothing when unset.
    ''' </summary>
    Public Property JoutoShotokuKingakuShortUpperArticle1() As String
        Get
            Return _joutoShotokuKingakuShortUpperArticle1
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortUpperArticle1 = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortUpperArticle2() As String
        Get
            Return _joutoShotokuKingakuShortUpperArticle2
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortUpperArticle2 = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortLowerArticle1() As String
        Get
            Return _joutoShotokuKingakuShortLowerArticle1
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortLowerArticle1 = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortLowerArticle2() As String
        Get
            Return _joutoShotokuKingakuShortLowerArticle2
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortLowerArticle2 = value
        End Set
    End Property

    ''' <summary>
    ''' Base amounts of the Short group: income, upper and lower cost, deduction, special deduction,
    ''' capital gains. All are strings, and none is computed from the others here.
    ''' </summary>
    Public Property JoutoShotokuKingakuShortIncome() As String
        Get
            Return _joutoShotokuKingakuShortIncome
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortIncome = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortCostUpper() As String
        Get
            Return _joutoShotokuKingakuShortCostUpper
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortCostUpper = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortCostLower() As String
        Get
            Return _joutoShotokuKingakuShortCostLower
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortCostLower = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortDeduction() As String
        Get
            Return _joutoShotokuKingakuShortDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortSpecialDeduction() As String
        Get
            Return _joutoShotokuKingakuShortSpecialDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortSpecialDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortCapitalGains() As String
        Get
            Return _joutoShotokuKingakuShortCapitalGains
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortCapitalGains = value
        End Set
    End Property

    ''' <summary>
    ''' Upper variants that mirror the base Short amounts one for one. The two sets are stored in
    ''' separate fields and never copied between each other.
    ''' </summary>
    Public Property JoutoShotokuKingakuShortUpperIncome() As String
        Get
            Return _joutoShotokuKingakuShortUpperIncome
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortUpperIncome = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortUpperCostUpper() As String
        Get
            Return _joutoShotokuKingakuShortUpperCostUpper
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortUpperCostUpper = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortUpperCostLower() As String
        Get
            Return _joutoShotokuKingakuShortUpperCostLower
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortUpperCostLower = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortUpperDeduction() As String
        Get
            Return _joutoShotokuKingakuShortUpperDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortUpperDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortUpperSpecialDeduction() As String
        Get
            Return _joutoShotokuKingakuShortUpperSpecialDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortUpperSpecialDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuShortUpperCapitalGains() As String
        Get
            Return _joutoShotokuKingakuShortUpperCapitalGains
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuShortUpperCapitalGains = value
        End Set
    End Property

    ''' <summary>
    ''' The Long group repeats the Short group's layout field for field: two Integers, four Article
    ''' strings, six base amounts and six Upper amounts. Nothing is shared between the two groups.
    ''' </summary>
    Public Property JoutoShotokuKingakuLongLow() As Integer
        Get
            Return _joutoShotokuKingakuLongLow
        End Get
        Set(ByVal value As Integer)
            _joutoShotokuKingakuLongLow = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongMeasures() As Integer
        Get
            Return _joutoShotokuKingakuLongMeasures
        End Get
        Set(ByVal value As Integer)
            _joutoShotokuKingakuLongMeasures = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongUpperArticle1() As String
        Get
            Return _joutoShotokuKingakuLongUpperArticle1
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongUpperArticle1 = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongUpperArticle2() As String
        Get
            Return _joutoShotokuKingakuLongUpperArticle2
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongUpperArticle2 = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongLowerArticle1() As String
        Get
            Return _joutoShotokuKingakuLongLowerArticle1
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongLowerArticle1 = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongLowerArticle2() As String
        Get
            Return _joutoShotokuKingakuLongLowerArticle2
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongLowerArticle2 = value
        End Set
    End Property

    ''' <summary>
    ''' Income string for the Long group. Like its Short counterpart, it is not parsed or validated.
    ''' </summary>
    Public Property JoutoShotokuKingakuLongIncome() As String
        Get
            Return _joutoShotokuKingakuLongIncome
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongIncome = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongCostUpper() As String
        Get
            Return _joutoShotokuKingakuLongCostUpper
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongCostUpper = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongCostLower() As String
        Get
            Return _joutoShotokuKingakuLongCostLower
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongCostLower = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongDeduction() As String
        Get
            Return _joutoShotokuKingakuLongDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongSpecialDeduction() As String
        Get
            Return _joutoShotokuKingakuLongSpecialDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongSpecialDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongCapitalGains() As String
        Get
            Return _joutoShotokuKingakuLongCapitalGains
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongCapitalGains = value
        End Set
    End Property

    ''' <summary>
    ''' Upper variants for the Long group, stored apart from the base Long amounts.
    ''' </summary>
    Public Property JoutoShotokuKingakuLongUpperIncome() As String
        Get
            Return _joutoShotokuKingakuLongUpperIncome
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongUpperIncome = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongUpperCostUpper() As String
        Get
            Return _joutoShotokuKingakuLongUpperCostUpper
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongUpperCostUpper = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongUpperCostLower() As String
        Get
            Return _joutoShotokuKingakuLongUpperCostLower
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongUpperCostLower = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongUpperDeduction() As String
        Get
            Return _joutoShotokuKingakuLongUpperDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongUpperDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongUpperSpecialDeduction() As String
        Get
            Return _joutoShotokuKingakuLongUpperSpecialDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongUpperSpecialDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKingakuLongUpperCapitalGains() As String
        Get
            Return _joutoShotokuKingakuLongUpperCapitalGains
        End Get
        Set(ByVal value As String)
            _joutoShotokuKingakuLongUpperCapitalGains = value
        End Set
    End Property

    ''' <summary>
    ''' Property name differs from its backing field, _kaikaeShisanRowData. A rename has to keep the
    ''' two matched by hand. The getter returns the live list.
    ''' </summary>
    Public Property KaikaeShisan() As List(Of KaikaeShisanRowData)
        Get
            Return _kaikaeShisanRowData
        End Get
        Set(value As List(Of KaikaeShisanRowData))
            ' Appends each row rather than replacing the list. Nothing passed in throws
            ' NullReferenceException before any row is added.
            For Each item In value
                _kaikaeShisanRowData.Add(item)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Live list backed by _shisanKounyuDaikinRowData. Row prices stay strings, so totals are
    ''' computed outside this class.
    ''' </summary>
    Public Property ShisanKounyuDaikin() As List(Of ShisanKounyuDaikinRowData)
        Get
            Return _shisanKounyuDaikinRowData
        End Get
        Set(value As List(Of ShisanKounyuDaikinRowData))
            ' Append-only, like the other list setters. Existing rows are kept and the given rows
            ' are added after them in order.
            For Each item In value
                _shisanKounyuDaikinRowData.Add(item)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Stored total string. It is not recalculated when rows are added to ShisanKounyuDaikin.
    ''' </summary>
    Public Property ShisanKounyuDaikinTotalAmount() As String
        Get
            Return _shisanKounyuDaikinTotalAmount
        End Get
        Set(ByVal value As String)
            _shisanKounyuDaikinTotalAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Tokutei group: one Integer section value followed by four Article strings and six amount
    ''' strings, including a CostMiddle slot that the Short and Long groups lack.
    ''' </summary>
    Public Property JoutoShotokuTokuteiShisanSection() As Integer
        Get
            Return _joutoShotokuTokuteiShisanSection
        End Get
        Set(ByVal value As Integer)
            _joutoShotokuTokuteiShisanSection = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanUpperArticle1() As String
        Get
            Return _joutoShotokuTokuteiShisanUpperArticle1
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanUpperArticle1 = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanUpperArticle2() As String
        Get
            Return _joutoShotokuTokuteiShisanUpperArticle2
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanUpperArticle2 = value
        End Set
    End Property

    ''' <summary>
    ''' Declared with a lower-case s in "shotoku", unlike its neighbours. Visual Basic binds
    ''' identifiers without regard to case, so source references compile with either spelling.
    ''' Reflection or name-based mapping sees this exact spelling.
    ''' </summary>
    Public Property JoutoshotokuTokuteiShisanLowerArticle1() As String
        Get
            Return _joutoShotokuTokuteiShisanLowerArticle1
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanLowerArticle1 = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanLowerArticle2() As String
        Get
            Return _joutoShotokuTokuteiShisanLowerArticle2
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanLowerArticle2 = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanIncome() As String
        Get
            Return _joutoShotokuTokuteiShisanIncome
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanIncome = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanCostUpper() As String
        Get
            Return _joutoShotokuTokuteiShisanCostUpper
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanCostUpper = value
        End Set
    End Property

    ''' <summary>
    ''' Middle cost slot, present only in the Tokutei and Kotei groups. It is stored as text like
    ''' the upper and lower cost strings.
    ''' </summary>
    Public Property JoutoShotokuTokuteiShisanCostMiddle() As String
        Get
            Return _joutoShotokuTokuteiShisanCostMiddle
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanCostMiddle = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanCostLower() As String
        Get
            Return _joutoShotokuTokuteiShisanCostLower
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanCostLower = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanDeduction() As String
        Get
            Return _joutoShotokuTokuteiShisanDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanSpecialDeduction() As String
        Get
            Return _joutoShotokuTokuteiShisanSpecialDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanSpecialDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuTokuteiShisanCapitalGains() As String
        Get
            Return _joutoShotokuTokuteiShisanCapitalGains
        End Get
        Set(ByVal value As String)
            _joutoShotokuTokuteiShisanCapitalGains = value
        End Set
    End Property

    ''' <summary>
    ''' Kotei group: three Integer fields (Section, Low, Measures) defaulting to 0, then one upper
    ''' and one lower Article string instead of the two of each found in other groups.
    ''' </summary>
    Public Property JoutoShotokuKoteiShisanSection() As Integer
        Get
            Return _joutoShotokuKoteiShisanSection
        End Get
        Set(ByVal value As Integer)
            _joutoShotokuKoteiShisanSection = value
        End Set
    End Property

    Public Property JoutoShotokuKoteiShisanLow() As Integer
        Get
            Return _joutoShotokuKoteiShisanLow
        End Get
        Set(ByVal value As Integer)
            _joutoShotokuKoteiShisanLow = value
        End Set
    End Property

    Public Property JoutoShotokuKoteiShisanMeasures() As Integer
        Get
            Return _joutoShotokuKoteiShisanMeasures
        End Get
        Set(ByVal value As Integer)
            _joutoShotokuKoteiShisanMeasures = value
        End Set
    End Property

    Public Property JoutoShotokuKoteiShisanUpperArticle1() As String
        Get
            Return _joutoShotokuKoteiShisanUpperArticle1
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanUpperArticle1 = value
        End Set
    End Property

    ''' <summary>
    ''' Also spelled with a lower-case s in "shotoku". Case-insensitive binding lets source code
    ''' refer to it either way, and it reads _joutoShotokuKoteiShisanLowerArticle1.
    ''' </summary>
    Public Property JoutoshotokuKoteiShisanLowerArticle1() As String
        Get
            Return _joutoShotokuKoteiShisanLowerArticle1
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanLowerArticle1 = value
        End Set
    End Property

    Public Property JoutoShotokuKoteiShisanIncome() As String
        Get
            Return _joutoShotokuKoteiShisanIncome
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanIncome = value
        End Set
    End Property

    Public Property JoutoShotokuKoteiShisanCostUpper() As String
        Get
            Return _joutoShotokuKoteiShisanCostUpper
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanCostUpper = value
        End Set
    End Property

    ''' <summary>
    ''' Kotei middle cost string, independent of the upper and lower cost strings.
    ''' </summary>
    Public Property JoutoShotokuKoteiShisanCostMiddle() As String
        Get
            Return _joutoShotokuKoteiShisanCostMiddle
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanCostMiddle = value
        End Set
    End Property

    Public Property JoutoShotokuKoteiShisanCostLower() As String
        Get
            Return _joutoShotokuKoteiShisanCostLower
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanCostLower = value
        End Set
    End Property

    Public Property JoutoShotokuKoteiShisanDeduction() As String
        Get
            Return _joutoShotokuKoteiShisanDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanDeduction = value
        End Set
    End Property

    Public Property JoutoShotokuKoteiShisanSpecialDeduction() As String
        Get
            Return _joutoShotokuKoteiShisanSpecialDeduction
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanSpecialDeduction = value
        End Set
    End Property

    ''' <summary>
    ''' Last Kotei amount. Like every amount in the Jouto groups, it is a string the caller fills
    ''' and reads back unchanged.
    ''' </summary>
    Public Property JoutoShotokuKoteiShisanCapitalGains() As String
        Get
            Return _joutoShotokuKoteiShisanCapitalGains
        End Get
        Set(ByVal value As String)
            _joutoShotokuKoteiShisanCapitalGains = value
        End Set
    End Property

    ''' <summary>
    ''' Serializable stores these fields rather than the properties. With BinaryFormatter-style
    ''' serialization, a field's name and type form part of the stored data, so renaming or retyping
    ''' a field can stop previously serialized objects from loading.
    ''' </summary>
    Private _year As Integer
    Private _user As String
    Private _address As String
    Private _mcnMedicAmount As Long
    Private _mcnMedicAmountStr As String
    Private _mcnPaidMedicAmount As Long
    Private _mcnPaidMedicAmountStr As String
    Private _mcnCompensationAmount As Long
    Private _mcnCompensationAmountStr As String
    ''' <summary>
    ''' Created when the object is constructed, so MedicDetails never returns Nothing on a new
    ''' instance. This list is why the setter can append without first checking for Nothing.
    ''' </summary>
    Private _medicDetails As New List(Of MedicRowData)
    Private _mcdSumMedicAmount As Long
    Private _mcdSumCompensationAmount As Long
    Private _mcdKbnSumMedicAmountA As Long
    Private _mcdKbnSumMedicAmountB As Long
    Private _mcdPaidMedicAmount As Long
    Private _mcdCompensationAmount As Long
    Private _mcdSubtractionAmount As Long
    Private _mcdTotalIncomeAmount As Long
    ''' <summary>
    ''' Separate storage for the text total, so the Long field above can change while this one keeps
    ''' its old value.
    ''' </summary>
    Private _mcdTotalIncomeAmountStr As String
    Private _mcdCalcTotalIncomeAmount As Long
    Private _mcdWhicheverLessAmount As Long
    Private _mcdMedicalExpenseDeduction As Long
    Private _epdHealthCheckup As Integer
    Private _epdVaccination As Integer
    Private _epdRegularMedicalExamination As Integer
    Private _epdSpecificMedicalExamination As Integer
    Private _epdCancerExamination As Integer
    Private _epdOther As Integer
    Private _epdOtherContents As String
    Private _epdIssuerName As String
    ''' <summary>
    ''' Created with the object like the other list fields. The SelfMedicDetails setter appends into
    ''' this one instance.
    ''' </summary>
    Private _selfMedicDetails As New List(Of SelfMedicRowData)
    Private _dpcTotalAmountA As Long
    Private _dpcTotalAmountB As Long
    Private _scdPaidMedicAmount As Long
    Private _scdCompensationAmount As Long
    Private _scdSubtractionAmount As Long
    Private _scdMedicalExpenseDeduction As Long
    Private _furigana As String
    Private _telephone As String
    Private _occupation As String
    Private _taxAccountant As String
    Private _taxAccountantTelephone As String
    Private _joutoShisanName As String
    Private _joutoShisanType As String
    Private _joutoShisanUseStatus As String
    Private _joutoShisanVolume As String
    Private _joutoShisanLocation As String
    Private _joutoShisanAddress As String
    Private _joutoShisanKainushiName As String
    Private _joutoShisanOccupation As String
    Private _joutoShisanContactDate As String
    Private _joutoShisanDeliveryDate As String
    Private _joutoShisanRegistDate As String
    Private _joutoShisanSailReason1 As Integer
    Private _joutoShisanSailReason2 As Integer
    Private _joutoShisanSailReason3 As Integer
    Private _joutoShisanSailReason4 As Integer
    Private _joutoShisanSailReason5 As Integer
    Private _joutoShisanSailReason5Str As String
    ''' <summary>
    ''' Initialized at construction. The MoneyReceipts setter and any caller holding the getter
    ''' result all change this same list.
    ''' </summary>
    Private _moneyReceipts As New List(Of MoneyReceiptRowData)
    Private _joutoShisanReceivablesDate As String
    Private _joutoShisanReceivablesMoney As String
    Private _joutoShisanTransferPrice As String
    Private _kounyuDaikinHiyouAddress As String
    Private _kounyuDaikinHiyouName As String
    Private _kounyuDaikinHiyouDate As String
    Private _kounyuDaikinHiyouPrice As String
    ''' <summary>
    ''' Holds the extra KounyuDaikinHiyou rows. It is separate from the four single-entry
    ''' KounyuDaikinHiyou string fields above.
    ''' </summary>
    Private _kounyuDaikinHiyouAdd As New List(Of KounyuDaikinHiyouAddRowData)
    Private _kounyuDaikinHiyouSubTotal As String
    Private _kounyuDaikinShutokuhiPrice As String
    Private _kounyuDaikinShutokuhiAmortization As String
    Private _kounyuDaikinShutokuhiUpper As String
    Private _kounyuDaikinShutokuhiLower As String
    ''' <summary>
    ''' List behind JoutoHiyou. Clearing it requires calling Clear through the property getter.
    ''' </summary>
    Private _joutoHiyou As New List(Of JoutoHiyouRowData)
    Private _joutoHiyouTransferCost As String
    ''' <summary>
    ''' Integer fields in the Jouto groups default to 0. A reader cannot tell "never set" from an
    ''' explicit 0.
    ''' </summary>
    Private _joutoShotokuKingakuShortLow As Integer
    Private _joutoShotokuKingakuShortMeasures As Integer
    Private _joutoShotokuKingakuShortUpperArticle1 As String
    Private _joutoShotokuKingakuShortUpperArticle2 As String
    Private _joutoShotokuKingakuShortLowerArticle1 As String
    Private _joutoShotokuKingakuShortLowerArticle2 As String
    Private _joutoShotokuKingakuShortIncome As String
    Private _joutoShotokuKingakuShortCostUpper As String
    Private _joutoShotokuKingakuShortCostLower As String
    Private _joutoShotokuKingakuShortDeduction As String
    Private _joutoShotokuKingakuShortSpecialDeduction As String
    Private _joutoShotokuKingakuShortCapitalGains As String
    Private _joutoShotokuKingakuShortUpperIncome As String
    Private _joutoShotokuKingakuShortUpperCostUpper As String
    Private _joutoShotokuKingakuShortUpperCostLower As String
    Private _joutoShotokuKingakuShortUpperDeduction As String
    Private _joutoShotokuKingakuShortUpperSpecialDeduction As String
    Private _joutoShotokuKingakuShortUpperCapitalGains As String
    Private _joutoShotokuKingakuLongLow As Integer
    Private _joutoShotokuKingakuLongMeasures As Integer
    Private _joutoShotokuKingakuLongUpperArticle1 As String
    Private _joutoShotokuKingakuLongUpperArticle2 As String
    Private _joutoShotokuKingakuLongLowerArticle1 As String
    Private _joutoShotokuKingakuLongLowerArticle2 As String
    Private _joutoShotokuKingakuLongIncome As String
    Private _joutoShotokuKingakuLongCostUpper As String
    Private _joutoShotokuKingakuLongCostLower As String
    Private _joutoShotokuKingakuLongDeduction As String
    Private _joutoShotokuKingakuLongSpecialDeduction As String
    Private _joutoShotokuKingakuLongCapitalGains As String
    Private _joutoShotokuKingakuLongUpperIncome As String
    Private _joutoShotokuKingakuLongUpperCostUpper As String
    Private _joutoShotokuKingakuLongUpperCostLower As String
    Private _joutoShotokuKingakuLongUpperDeduction As String
    Private _joutoShotokuKingakuLongUpperSpecialDeduction As String
    Private _joutoShotokuKingakuLongUpperCapitalGains As String
    ''' <summary>
    ''' Backs KaikaeShisan despite the different name. Created at construction so the getter returns
    ''' an empty list rather than Nothing.
    ''' </summary>
    Private _kaikaeShisanRowData As New List(Of KaikaeShisanRowData)
    ''' <summary>
    ''' Backs ShisanKounyuDaikin. Rows appended here do not change _shisanKounyuDaikinTotalAmount.
    ''' </summary>
    Private _shisanKounyuDaikinRowData As New List(Of ShisanKounyuDaikinRowData)
    Private _shisanKounyuDaikinTotalAmount As String
    ''' <summary>
    ''' The Tokutei fields start here. Their order matches the Tokutei properties, but field order
    ''' has no effect on how the properties behave.
    ''' </summary>
    Private _joutoShotokuTokuteiShisanSection As Integer
    Private _joutoShotokuTokuteiShisanUpperArticle1 As String
    Private _joutoShotokuTokuteiShisanUpperArticle2 As String
    Private _joutoShotokuTokuteiShisanLowerArticle1 As String
    Private _joutoShotokuTokuteiShisanLowerArticle2 As String
    Private _joutoShotokuTokuteiShisanIncome As String
    Private _joutoShotokuTokuteiShisanCostUpper As String
    Private _joutoShotokuTokuteiShisanCostMiddle As String
    Private _joutoShotokuTokuteiShisanCostLower As String
    Private _joutoShotokuTokuteiShisanDeduction As String
    Private _joutoShotokuTokuteiShisanSpecialDeduction As String
    Private _joutoShotokuTokuteiShisanCapitalGains As String
    ''' <summary>
    ''' Kotei section, low and measures Integers. Each defaults to 0 and is never derived from
    ''' another field.
    ''' </summary>
    Private _joutoShotokuKoteiShisanSection As Integer
    Private _joutoShotokuKoteiShisanLow As Integer
    Private _joutoShotokuKoteiShisanMeasures As Integer
    Private _joutoShotokuKoteiShisanUpperArticle1 As String
    Private _joutoShotokuKoteiShisanLowerArticle1 As String
    Private _joutoShotokuKoteiShisanIncome As String
    Private _joutoShotokuKoteiShisanCostUpper As String
    Private _joutoShotokuKoteiShisanCostMiddle As String
    Private _joutoShotokuKoteiShisanCostLower As String
    Private _joutoShotokuKoteiShisanDeduction As String
    Private _joutoShotokuKoteiShisanSpecialDeduction As String
    ''' <summary>
    ''' Last field of the class. All String fields, this one included, start as Nothing, so
    ''' formatting code has to handle Nothing for any value that was never assigned.
    ''' </summary>
    Private _joutoShotokuKoteiShisanCapitalGains As String

End Class

' Holds the values a printed form needs as plain strings and flags, and hands a layout callback to
' the PrintModel base. The two tables are kept as lists of row objects that callers fill in. Each
' of the two income sections is a flat set of properties: section flags, article text, income, a
' three-line cost breakdown, deductions and the resulting gain. Nothing here computes or checks a
' value, so amounts and date parts must already be formatted when they are assigned.
Imports IryouhiMeisai.Print.Wpf

Public Class JoutoSougou2PrintModel : Inherits PrintModel

    ''' <summary>
    ''' One row of the first table. Each date is held as three separate strings for year, month and
    ''' day, so a date must be split before it is set.
    ''' </summary>
    Public Class KaikaeShisanRow
        Public Property Address As String   '所在地
        Public Property Type As String       '種類
        Public Property Volume As String     '数量
        Public Property Use As String         '用途
        Public Property ContractDateY As String
        Public Property ContractDateM As String
        Public Property ContractDateD As String
        Public Property GetDateY As String
        Public Property GetDateM As String
        Public Property GetDateD As String
        Public Property StartDateOfUseY As String
        Public Property StartDateOfUseM As String
        Public Property StartDateOfUseD As String
    End Class
    ''' <summary>
    ''' Read-only with an initializer, so the list itself can't be replaced. It starts empty, and
    ''' rows are added to or cleared from this one instance.
    ''' </summary>
    Public ReadOnly Property KaikaeShisan As New List(Of KaikaeShisanRow)

    Public Class ShisanKounyuDaikinRow
        Public Property CostDetails As String  '取得費の明細
        Public Property Address As String
        Public Property Name As String
        Public Property PaymentDateY As String
        Public Property PaymentDateM As String
        Public Property PaymentDateD As String
        Public Property Price As String
    End Class
    Public ReadOnly Property ShisanKounyuDaikin As New List(Of ShisanKounyuDaikinRow)
    ''' <summary>
    ''' Set separately from the rows. Nothing here sums the Price values, so the caller must keep
    ''' this total consistent with them.
    ''' </summary>
    Public Property ShisanKounyuDaikinTotalAmount As String '金額の小記

    '譲渡所得（特定資産）の特例
    Public Property JoutoShotokuTokuteiShisanSectionShort As Boolean '上段（短期譲渡）
    Public Property JoutoShotokuTokuteiShisanSectionLong As Boolean  '上段（長期譲渡）
    Public Property JoutoShotokuTokuteiShisanUpperArticle1 As String  '上段の文字1
    Public Property JoutoShotokuTokuteiShisanUpperArticle2 As String '上段の文字2
    Public Property JoutoshotokuTokuteiShisanLowerArticle1 As String   '下段の文字1
    Public Property JoutoShotokuTokuteiShisanLowerArticle2 As String   '下段の文字2
    Public Property JoutoShotokuTokuteiShisanIncome As String '収入金額等
    Public Property JoutoShotokuTokuteiShisanCostUpper As String '取得費及び譲渡費用（上段）
    Public Property JoutoShotokuTokuteiShisanCostMiddle As String  '                               （中段）
    Public Property JoutoShotokuTokuteiShisanCostLower As String  '                               （下段）
    Public Property JoutoShotokuTokuteiShisanDeduction As String  '譲渡所得（特定資産）から
    Public Property JoutoShotokuTokuteiShisanSpecialDeduction As String '60万　特別控除 の文字がある
    Public Property JoutoShotokuTokuteiShisanCapitalGains As String '差引譲渡益金額

    '譲渡所得金額（一般資産等）　
    Public Property JoutoShotokuKoteiShisanSectionShort As Boolean '上段（短期譲渡）
    Public Property JoutoShotokuKoteiShisanSectionLong As Boolean  '下段（長期譲渡）
    ''' <summary>
    ''' Only this general-asset section has these two extra flags. It also has just one upper and
    ''' one lower article line, where the specific-asset section has two of each.
    ''' </summary>
    Public Property JoutoShotokuKoteiShisanLow As Boolean
    Public Property JoutoShotokuKoteiShisanMeasures As Boolean
    Public Property JoutoShotokuKoteiShisanUpperArticle1 As String  '上段の文字1
    Public Property JoutoshotokuKoteiShisanLowerArticle1 As String   '下段の文字1
    Public Property JoutoShotokuKoteiShisanIncome As String '収入金額等
    Public Property JoutoShotokuKoteiShisanCostUpper As String '取得費及び譲渡費用（上段）
    Public Property JoutoShotokuKoteiShisanCostMiddle As String  '                               （中段）
    Public Property JoutoShotokuKoteiShisanCostLower As String  '                               （下段）
    Public Property JoutoShotokuKoteiShisanDeduction As String    '控除額　特別控除 と特例の上乗せ
    Public Property JoutoShotokuKoteiShisanSpecialDeduction As String '55万　特別控除 の文字がある
    Public Property JoutoShotokuKoteiShisanCapitalGains As String '差引譲渡益金額

    ''' <summary>
    ''' The callback goes unchanged to the base constructor and must return the Visual that lays out
    ''' the sheet.
    ''' </summary>
    Sub New(createSheetLayoutCallback As Func(Of System.Windows.Media.Visual))
        MyBase.New(createSheetLayoutCallback)
    End Sub

End Class

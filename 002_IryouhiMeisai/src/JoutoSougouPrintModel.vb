Imports System.Windows.Media

''' <summary>
''' Holds the values for one printed form as plain properties with no logic of its own. Every amount
''' and date part is a String, so figures arrive already formatted and nothing here adds, checks or
''' derives them. For example, KounyuDaikinHiyouSubTotal is not computed from the
''' KounyuDaikinHiyouAdd rows, so the caller must keep the two consistent. The Boolean properties
''' carry the checkbox marks.
''' </summary>
Public Class JoutoSougouPrintModel

    Inherits IryouhiMeisai.Print.Wpf.PrintModel

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="createSheetLayoutCallback"></param>
    Public Sub New(createSheetLayoutCallback As Func(Of Visual))

        ' The layout callback is passed to the base class unchanged; this class never calls it
        ' itself.
        MyBase.New(createSheetLayoutCallback)
    End Sub


    ''' <summary>
    ''' 譲渡所得の内訳書_土地・建物等の譲渡_総合課税用
    ''' </summary>
    ''' <remarks></remarks>


    ''' <summary>
    ''' 年度
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Year As String


    ''' <summary>
    ''' 住所
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Address As String

    ''' <summary>
    ''' 氏名
    ''' </summary>
    ''' <remarks></remarks>
    Public Property User As String

    ''' <summary>
    ''' フリガナ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Furigana As String

    ''' <summary>
    ''' 電話番号① 
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Telephone1 As String

    ''' <summary>
    ''' 電話番号②
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Telephone2 As String

    ''' <summary>
    ''' 職業
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Occupation As String

    ''' <summary>
    ''' 税理士
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TaxAccountant As String

    ''' <summary>
    ''' 税理士電話番号
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TaxAccountantTelephone As String


    '1.資産の名称等等

    ''' <summary>
    ''' 資産の名称
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanName As String

    ''' <summary>
    ''' 種類
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanType As String

    ''' <summary>
    ''' 用途
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanUseStatus As String


    ''' <summary>
    ''' 数量
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanVolume As String

    ''' <summary>
    ''' 所在場所等
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanLocation As String

    ''' <summary>
    ''' 譲渡先の住所
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanAddress As String

    ''' <summary>
    ''' 譲渡先の名称
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanKainushiName As String

    ''' <summary>
    ''' 譲渡先の職業
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanOccupation As String

    ''' <summary>
    ''' 契約年月日（年）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanContactDateY As String

    ''' <summary>
    ''' 契約年月日（月）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanContactDateM As String

    ''' <summary>
    ''' 契約年月日（日）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanContactDateD As String

    ''' <summary>
    ''' 引渡年月日（年）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanDeliveryDateY As String

    ''' <summary>
    ''' 引渡年月日（月）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanDeliveryDateM As String

    ''' <summary>
    ''' 引渡年月日（日）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanDeliveryDateD As String

    ''' <summary>
    ''' 登記年月日（年）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanRegistDateY As String

    ''' <summary>
    ''' 登記年月日（月）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanRegistDateM As String

    ''' <summary>
    ''' 登記年月日（日）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanRegistDateD As String

    ''' <summary>
    ''' 売却の理由（１）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanSailReason1 As Boolean

    ''' <summary>
    ''' 売却の理由（２）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanSailReason2 As Boolean

    ''' <summary>
    ''' 売却の理由（３）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanSailReason3 As Boolean

    ''' <summary>
    ''' 売却の理由（４）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanSailReason4 As Boolean

    ''' <summary>
    ''' 売却の理由（５）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanSailReason5 As Boolean
    ''' <summary>
    ''' 売却の理由（５）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanSailReason5Str As String


    ''' <summary>
    ''' 代金領収書（年月日）
    ''' </summary>
    ''' <remarks></remarks>
    Public Class MoneyReceiptRow
        ''' <summary>
        ''' Year, month and day are separate strings with no check that together they form a real
        ''' date, so whatever text is set here is kept exactly as given.
        ''' </summary>
        Public Property DateY As String
        Public Property DateM As String
        Public Property DateD As String
        ''' <summary>
        ''' 代金領収書（金額）
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Price As String
    End Class
    ''' <summary>
    ''' Created once with the instance and never reassigned, so MoneyReceipts is never Nothing. An
    ''' empty list simply means there are no receipt rows.
    ''' </summary>
    Private _moneyReceipts As New List(Of MoneyReceiptRow)
    ''' <summary>
    ''' Read-only protects only the reference. Callers fill the form by adding to this same list.
    ''' Rows keep the order they were added in, duplicates are allowed, and no limit on the count is
    ''' applied here.
    ''' </summary>
    Public ReadOnly Property MoneyReceipts As List(Of MoneyReceiptRow)
        Get
            ' Returns the live list, not a copy, so rows added or removed through it change the
            ' model.
            Return _moneyReceipts
        End Get
    End Property

    ''' <summary>
    ''' 売却代金領収年月日（年）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanReceivablesDateY As String

    ''' <summary>
    ''' 売却代金領収年月日（月）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanReceivablesDateM As String

    ''' <summary>
    ''' 売却代金領収年月日（日）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanReceivablesDateD As String

    ''' <summary>
    ''' 売却代金領収金額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanReceivablesMoney As String

    ''' <summary>
    ''' 譲渡代金金額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShisanTransferPrice As String


    '2.資産の取得契約等

    ''' <summary>
    ''' 住所
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinHiyouAddress As String

    '住所が異なる場合のみ以下を記載

    ''' <summary>
    ''' 名称
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinHiyouName As String

    ''' <summary>
    ''' 取得年月日（年）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinHiyouDateY As String

    ''' <summary>
    ''' 取得年月日（月）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinHiyouDateM As String

    ''' <summary>
    ''' 取得年月日（日）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinHiyouDateD As String
    ''' <summary>
    ''' 金額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinHiyouPrice As String

    ''' <summary>
    ''' 取得費
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KounyuDaikinHiyouAddRow
        ''' <summary>
        ''' Type and Address are free text with no format check, like the other row fields.
        ''' </summary>
        Public Property Type As String
        Public Property Address As String

        ''' <summary>
        ''' 名称
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Name As String

        ''' <summary>
        ''' 支払年月日（年）
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PaymentDateY As String

        ''' <summary>
        ''' 支払年月日（月）
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PaymentDateM As String

        ''' <summary>
        ''' 支払年月日（日）
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PaymentDateD As String

        ''' <summary>
        ''' 金額
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Price As String
    End Class

    ''' <summary>
    ''' Created once with the instance and never replaced, so KounyuDaikinHiyouAdd is never Nothing
    ''' even when no rows are added.
    ''' </summary>
    Private _kounyuDaikinHiyouAdd As New List(Of KounyuDaikinHiyouAddRow)


    ''' <summary>
    ''' Rows are added directly to the returned list. Nothing here sums their Price values into
    ''' KounyuDaikinHiyouSubTotal.
    ''' </summary>
    Public ReadOnly Property KounyuDaikinHiyouAdd As List(Of KounyuDaikinHiyouAddRow)
        Get
            ' Returns the live list rather than a copy.
            Return _kounyuDaikinHiyouAdd
        End Get
    End Property

    ''' <summary>
    ''' 小計
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinHiyouSubTotal As String

    '4.土建物などの取得及び修繕費に関する事項

    ''' <summary>
    ''' 取得した時の種類及び数量(取得金額) 
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinShutokuhiPrice As String

    ''' <summary>
    ''' 償却累積額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinShutokuhiAmortization As String

    ''' <summary>
    ''' 譲渡資産の取得費
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinShutokuhiUpper As String

    ''' <summary>
    ''' 取得費
    ''' </summary>
    ''' <remarks></remarks>
    Public Property KounyuDaikinShutokuhiLower As String

    'P2 年度 氏名 譲渡所得の内訳書

    '5.譲渡所得など

    '(1)譲渡費用

    ''' <summary>
    ''' 譲渡費用
    ''' </summary>
    ''' <remarks></remarks>
    Public Class JoutoHiyouRow
        ''' <summary>
        ''' Has the same members as KounyuDaikinHiyouAddRow but is a distinct type, so a row built
        ''' for one list cannot be added to the other. Changing the members of one class does not
        ''' change the other.
        ''' </summary>
        Public Property Type As String
        Public Property Address As String

        ''' <summary>
        ''' 名称
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Name As String

        ''' <summary>
        ''' 支払年月日（年）
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PaymentDateY As String

        ''' <summary>
        ''' 支払年月日（月）
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PaymentDateM As String

        ''' <summary>
        ''' 支払年月日（日）
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PaymentDateD As String

        ''' <summary>
        ''' 金額
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Price As String
    End Class

    ''' <summary>
    ''' Created once with the instance and never replaced, so JoutoHiyou is never Nothing even when
    ''' no cost rows are added.
    ''' </summary>
    Private _joutoHiyou As New List(Of JoutoHiyouRow)

    ''' <summary>
    ''' Callers add rows to this list. Their Price values are not summed into JoutoHiyouTransferCost
    ''' here, so the caller must set that total to match.
    ''' </summary>
    Public ReadOnly Property JoutoHiyou As List(Of JoutoHiyouRow)
        Get
            ' Returns the live list rather than a copy, so changes made through it show in the
            ' model.
            Return _joutoHiyou
        End Get
    End Property

    ''' <summary>
    ''' 譲渡費用
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoHiyouTransferCost As String

    '(2) 課税の特例

    ''' <summary>
    ''' チェックボックス 「一般・長期譲渡所得（短期譲渡所得）」
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortLow As Boolean

    ''' <summary>
    ''' チェックボックス 「一般措置法の適用を受けるものを含みます」
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortMeasures As Boolean

    ''' <summary>
    ''' 条文  上段項(1)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortUpperArticle1 As String

    ''' <summary>
    ''' 条文  上段項(2)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortUpperArticle2 As String

    ''' <summary>
    ''' 条文  下段項(1)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortLowerArticle1 As String

    ''' <summary>
    ''' 条文  下段項(2)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortLowerArticle2 As String

    ''' <summary>
    ''' 収入金額  下段の計
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortIncome As String

    ''' <summary>
    ''' 取得質 上段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortCostUpper As String

    ''' <summary>
    ''' 取得質 下段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortCostLower As String

    ''' <summary>
    ''' 控除額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortDeduction As String

    ''' <summary>
    ''' 特別控除額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortSpecialDeduction As String

    ''' <summary>
    ''' 譲渡所得金額⑤
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortCapitalGains As String

    '上記②（上段）についての明細

    ''' <summary>
    ''' 収入金額 上段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortUpperIncome As String

    ''' <summary>
    ''' 取得費 上段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortUpperCostUpper As String

    ''' <summary>
    ''' 取得質 上段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortUpperCostLower As String

    ''' <summary>
    ''' 控除額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortUpperDeduction As String

    ''' <summary>
    ''' 特別控除額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortUpperSpecialDeduction As String

    ''' <summary>
    ''' 譲渡所得金額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuShortUpperCapitalGains As String


    ''' <summary>
    ''' チェックボックス 「一般・長期譲渡所得（短期譲渡所得）」
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongLow As Boolean

    ''' <summary>
    ''' チェックボックス 「一般措置法の適用を受けるものを含みます」
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongMeasures As Boolean

    ''' <summary>
    ''' 条文  上段項(1)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongUpperArticle1 As String

    ''' <summary>
    ''' 条文  上段項(2)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongUpperArticle2 As String

    ''' <summary>
    ''' 条文  下段項(1)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongLowerArticle1 As String

    ''' <summary>
    ''' 条文  下段項(2)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongLowerArticle2 As String

    ''' <summary>
    ''' 収入金額  下段の計
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongIncome As String

    ''' <summary>
    ''' 取得質 上段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongCostUpper As String

    ''' <summary>
    ''' 取得質 下段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongCostLower As String

    ''' <summary>
    ''' 控除額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongDeduction As String

    ''' <summary>
    ''' 特別控除額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongSpecialDeduction As String

    ''' <summary>
    ''' 譲渡所得金額⑤
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongCapitalGains As String

    '上記②（上段）についての明細

    ''' <summary>
    ''' 収入金額 上段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongUpperIncome As String

    ''' <summary>
    ''' 取得費 上段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongUpperCostUpper As String

    ''' <summary>
    ''' 取得質 上段
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongUpperCostLower As String

    ''' <summary>
    ''' 控除額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongUpperDeduction As String

    ''' <summary>
    ''' 特別控除額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongUpperSpecialDeduction As String

    ''' <summary>
    ''' 譲渡所得金額
    ''' </summary>
    ''' <remarks></remarks>
    Public Property JoutoShotokuKingakuLongUpperCapitalGains As String

End Class

Partial Public Class JoutoShotokuTemplate
    Inherits GrapeCity.Win.MultiRow.Template

    '''<summary>
    '''This method is required for Windows Form Designer support.
    '''Do not change the method contents inside the source code editor. The Form Editor may not be able to load this method.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.Row.Cells.Add(Me.LBPayMoney)
        Me.Row.Cells.Add(Me.LBPayNengappi)
        Me.Row.Cells.Add(Me.LBPayAddress)
        Me.Row.Cells.Add(Me.LBPayName)
        Me.Row.Cells.Add(Me.LBPayShiharai)
        Me.Row.Cells.Add(Me.TBBuyMoney2)
        Me.Row.Cells.Add(Me.TBBuyMoney3)
        Me.Row.Cells.Add(Me.TBBuyMoney4)
        Me.Row.Cells.Add(Me.TBBuyMoneyTotal)
        Me.Row.Cells.Add(Me.TBBuyShutokuMoney)
        Me.Row.Cells.Add(Me.LabelCell9)
        Me.Row.Cells.Add(Me.LabelCell10)
        Me.Row.Cells.Add(Me.TBPayKind1)
        Me.Row.Cells.Add(Me.TBPayKind3)
        Me.Row.Cells.Add(Me.TBPayKind2)
        Me.Row.Cells.Add(Me.TBPayAddress3)
        Me.Row.Cells.Add(Me.TBPayAddress2)
        Me.Row.Cells.Add(Me.TBPayAddress1)
        Me.Row.Cells.Add(Me.TBPayName3)
        Me.Row.Cells.Add(Me.TBPayName2)
        Me.Row.Cells.Add(Me.TBPayName1)
        Me.Row.Cells.Add(Me.ComboPayGengo1)
        Me.Row.Cells.Add(Me.LBPayYear1)
        Me.Row.Cells.Add(Me.LBPayDay1)
        Me.Row.Cells.Add(Me.LBPayMonth1)
        Me.Row.Cells.Add(Me.ComboPayGengo2)
        Me.Row.Cells.Add(Me.LBPayYear2)
        Me.Row.Cells.Add(Me.LBPayDay2)
        Me.Row.Cells.Add(Me.LBPayMonth2)
        Me.Row.Cells.Add(Me.ComboPayGengo3)
        Me.Row.Cells.Add(Me.LBPayYear3)
        Me.Row.Cells.Add(Me.LBPayDay3)
        Me.Row.Cells.Add(Me.LBPayMonth3)
        Me.Row.Cells.Add(Me.LabelCell24)
        Me.Row.Cells.Add(Me.LabelCell25)
        Me.Row.Cells.Add(Me.LabelCell26)
        Me.Row.Cells.Add(Me.TBPayMoney1)
        Me.Row.Cells.Add(Me.TBPayMoney2)
        Me.Row.Cells.Add(Me.TBPayMoney3)
        Me.Row.Cells.Add(Me.LBPayJouto)
        Me.Row.Cells.Add(Me.LabelCell12)
        Me.Row.Cells.Add(Me.LabelCell14)
        Me.Row.Cells.Add(Me.LabelCell15)
        Me.Row.Cells.Add(Me.TBPayMoney)
        Me.Row.Cells.Add(Me.LB4)
        Me.Row.Cells.Add(Me.LBCalc1Kubun)
        Me.Row.Cells.Add(Me.LBCalc1Tokurei)
        Me.Row.Cells.Add(Me.LabelCell16)
        Me.Row.Cells.Add(Me.LBCalc1Hitsuyou)
        Me.Row.Cells.Add(Me.LBCalc1Sashihiki)
        Me.Row.Cells.Add(Me.LBCalc1Special)
        Me.Row.Cells.Add(Me.LBCalc1Shotoku)
        Me.Row.Cells.Add(Me.LBCalc1Short)
        Me.Row.Cells.Add(Me.CBCalc1ShortShohou)
        Me.Row.Cells.Add(Me.CBCalc1ShortSohou)
        Me.Row.Cells.Add(Me.LBCalc1ShortHou)
        Me.Row.Cells.Add(Me.LBCalc1ShortJo)
        Me.Row.Cells.Add(Me.LabelCell17)
        Me.Row.Cells.Add(Me.TBCalc1ShortShunyu)
        Me.Row.Cells.Add(Me.TBCalc1ShortShunyuTotal)
        Me.Row.Cells.Add(Me.TBCalc1ShortHitsuyouText)
        Me.Row.Cells.Add(Me.TBCalc1ShortHitsuyouMoney)
        Me.Row.Cells.Add(Me.TBCalc1ShortHitsuyouTextTotal)
        Me.Row.Cells.Add(Me.TBCalc1ShortHitsuyouMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell18)
        Me.Row.Cells.Add(Me.LabelCell22)
        Me.Row.Cells.Add(Me.TBCalc1ShortSashihikiMoney)
        Me.Row.Cells.Add(Me.TBCalc1ShortSashihikiMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell23)
        Me.Row.Cells.Add(Me.TBCalc1ShortSpecialMoney)
        Me.Row.Cells.Add(Me.TBCalc1ShortSpecialMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell33)
        Me.Row.Cells.Add(Me.TBCalc1ShortShotokuMoney)
        Me.Row.Cells.Add(Me.TBCalc1ShortShotokuMoneyTotal)
        Me.Row.Cells.Add(Me.LBCalc1Long)
        Me.Row.Cells.Add(Me.CBCalc1LongShohou)
        Me.Row.Cells.Add(Me.CBCalc1LongSohou)
        Me.Row.Cells.Add(Me.LBCalc1LongHou)
        Me.Row.Cells.Add(Me.LBCalc1LongJo)
        Me.Row.Cells.Add(Me.LabelCell40)
        Me.Row.Cells.Add(Me.TBCalc1LongShunyu)
        Me.Row.Cells.Add(Me.TBCalc1LongShunyuTotal)
        Me.Row.Cells.Add(Me.TBCalc1LongHitsuyouText)
        Me.Row.Cells.Add(Me.TBCalc1LongHitsuyouMoney)
        Me.Row.Cells.Add(Me.TBCalc1LongHitsuyouTextTotal)
        Me.Row.Cells.Add(Me.TBCalc1LongHitsuyouMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell41)
        Me.Row.Cells.Add(Me.LabelCell42)
        Me.Row.Cells.Add(Me.TBCalc1LongSashihikiMoney)
        Me.Row.Cells.Add(Me.TBCalc1LongSashihikiMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell43)
        Me.Row.Cells.Add(Me.TBCalc1LongSpecialMoney)
        Me.Row.Cells.Add(Me.TBCalc1LongSpecialMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell44)
        Me.Row.Cells.Add(Me.TBCalc1LongShotokuMoney)
        Me.Row.Cells.Add(Me.TBCalc1LongShotokuMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell34)
        Me.Row.Cells.Add(Me.LabelCell35)
        Me.Row.Cells.Add(Me.LabelCell39)
        Me.Row.Cells.Add(Me.LabelCell45)
        Me.Row.Cells.Add(Me.LBChg)
        Me.Row.Cells.Add(Me.LB5)
        Me.Row.Cells.Add(Me.LBChgLocation)
        Me.Row.Cells.Add(Me.LBChgKind)
        Me.Row.Cells.Add(Me.LBChgQuantity)
        Me.Row.Cells.Add(Me.LBChgUse)
        Me.Row.Cells.Add(Me.LBChgKeiyaku)
        Me.Row.Cells.Add(Me.LBChgShotoku)
        Me.Row.Cells.Add(Me.LBChgShiyou)
        Me.Row.Cells.Add(Me.TBChgLocation1)
        Me.Row.Cells.Add(Me.TBChgKind1)
        Me.Row.Cells.Add(Me.TBChgQuantity1)
        Me.Row.Cells.Add(Me.TBChgUse1)
        Me.Row.Cells.Add(Me.ComboChgKeiyakuGengo1)
        Me.Row.Cells.Add(Me.LBChgKeiyakuYear1)
        Me.Row.Cells.Add(Me.LBChgKeiyakuDay1)
        Me.Row.Cells.Add(Me.LBChgKeiyakuMonth1)
        Me.Row.Cells.Add(Me.ComboChgShutokuGengo1)
        Me.Row.Cells.Add(Me.LBChgShutokuYear1)
        Me.Row.Cells.Add(Me.LBChgShutokuDay1)
        Me.Row.Cells.Add(Me.LBChgShutokuMonth1)
        Me.Row.Cells.Add(Me.ComboChgShiyouGengo1)
        Me.Row.Cells.Add(Me.LBChgShiyouYear1)
        Me.Row.Cells.Add(Me.LBChgShiyouDay1)
        Me.Row.Cells.Add(Me.LBChgShiyouMonth1)
        Me.Row.Cells.Add(Me.TBChgLocation2)
        Me.Row.Cells.Add(Me.TBChgKind2)
        Me.Row.Cells.Add(Me.TBChgQuantity2)
        Me.Row.Cells.Add(Me.TBChgUse2)
        Me.Row.Cells.Add(Me.ComboChgKeiyakuGengo2)
        Me.Row.Cells.Add(Me.LBChgKeiyakuYear2)
        Me.Row.Cells.Add(Me.LBChgKeiyakuDay2)
        Me.Row.Cells.Add(Me.LBChgKeiyakuMonth2)
        Me.Row.Cells.Add(Me.ComboChgShutokuGengo2)
        Me.Row.Cells.Add(Me.LBChgShutokuYear2)
        Me.Row.Cells.Add(Me.LBChgShutokuDay2)
        Me.Row.Cells.Add(Me.LBChgShutokuMonth2)
        Me.Row.Cells.Add(Me.ComboChgShiyouGengo2)
        Me.Row.Cells.Add(Me.LBChgShiyouYear2)
        Me.Row.Cells.Add(Me.LBChgShiyouDay2)
        Me.Row.Cells.Add(Me.LBChgShiyouMonth2)
        Me.Row.Cells.Add(Me.LabelCell93)
        Me.Row.Cells.Add(Me.LBChgContent)
        Me.Row.Cells.Add(Me.LBChgAddressName)
        Me.Row.Cells.Add(Me.LBChgShiharai)
        Me.Row.Cells.Add(Me.LBChgShiharaiMoney)
        Me.Row.Cells.Add(Me.TBChgContent1)
        Me.Row.Cells.Add(Me.TBChgAddress1)
        Me.Row.Cells.Add(Me.TBChgName1)
        Me.Row.Cells.Add(Me.ComboChgShiharai1)
        Me.Row.Cells.Add(Me.LBChgShiharaiYear1)
        Me.Row.Cells.Add(Me.LBChgShiharaiDay1)
        Me.Row.Cells.Add(Me.LBChgShiharaiMonth1)
        Me.Row.Cells.Add(Me.LabelCell78)
        Me.Row.Cells.Add(Me.TBChgShiharaiMoney1)
        Me.Row.Cells.Add(Me.TBChgContent2)
        Me.Row.Cells.Add(Me.TBChgAddress2)
        Me.Row.Cells.Add(Me.TBChgName2)
        Me.Row.Cells.Add(Me.ComboChgShiharai2)
        Me.Row.Cells.Add(Me.LBChgShiharaiYear2)
        Me.Row.Cells.Add(Me.LBChgShiharaiDay2)
        Me.Row.Cells.Add(Me.LBChgShiharaiMonth2)
        Me.Row.Cells.Add(Me.LabelCell82)
        Me.Row.Cells.Add(Me.TBChgShiharaiMoney2)
        Me.Row.Cells.Add(Me.TBChgContent3)
        Me.Row.Cells.Add(Me.TBChgAddress3)
        Me.Row.Cells.Add(Me.TBChgName3)
        Me.Row.Cells.Add(Me.ComboChgShiharai3)
        Me.Row.Cells.Add(Me.LBChgShiharaiYear3)
        Me.Row.Cells.Add(Me.LBChgShiharaiDay3)
        Me.Row.Cells.Add(Me.LBChgShiharaiMonth3)
        Me.Row.Cells.Add(Me.LabelCell86)
        Me.Row.Cells.Add(Me.TBChgShiharaiMoney3)
        Me.Row.Cells.Add(Me.TBChgContent4)
        Me.Row.Cells.Add(Me.TBChgAddress4)
        Me.Row.Cells.Add(Me.TBChgName4)
        Me.Row.Cells.Add(Me.ComboChgShiharai4)
        Me.Row.Cells.Add(Me.LBChgShiharaiYear4)
        Me.Row.Cells.Add(Me.LBChgShiharaiDay4)
        Me.Row.Cells.Add(Me.LBChgShiharaiMonth4)
        Me.Row.Cells.Add(Me.LabelCell91)
        Me.Row.Cells.Add(Me.TBChgShiharaiMoney4)
        Me.Row.Cells.Add(Me.LBChgShiharaiMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell94)
        Me.Row.Cells.Add(Me.LabelCell95)
        Me.Row.Cells.Add(Me.TBChgShiharaiMoneyTotal)
        Me.Row.Cells.Add(Me.LabelCell49)
        Me.Row.Cells.Add(Me.LB6)
        Me.Row.Cells.Add(Me.LabelCell52)
        Me.Row.Cells.Add(Me.LB6_1)
        Me.Row.Cells.Add(Me.LBCalc2JigyoKubun)
        Me.Row.Cells.Add(Me.LBCalc2Jigyo1to4)
        Me.Row.Cells.Add(Me.LBCalc2Jigyo4to1)
        Me.Row.Cells.Add(Me.LBCalc2JigyoTokurei)
        Me.Row.Cells.Add(Me.LBCalc2JigyoShunyu1)
        Me.Row.Cells.Add(Me.LBCalc2JigyoShunyu2)
        Me.Row.Cells.Add(Me.LBCalc2JigyoShunyu3)
        Me.Row.Cells.Add(Me.LBCalc2JigyoHitsuyou1)
        Me.Row.Cells.Add(Me.LBCalc2JigyoHitsuyou2)
        Me.Row.Cells.Add(Me.LBCalc2JigyoHitsuyou3)
        Me.Row.Cells.Add(Me.LBCalc2JigyoSashihiki)
        Me.Row.Cells.Add(Me.LBCalc2JigyoSpecial)
        Me.Row.Cells.Add(Me.LBCalc2JigyoShotoku)
        Me.Row.Cells.Add(Me.LabelCell80)
        Me.Row.Cells.Add(Me.ComboCalc2JigyoKubun)
        Me.Row.Cells.Add(Me.LabelCell81)
        Me.Row.Cells.Add(Me.LBCalc2JigyoSohou)
        Me.Row.Cells.Add(Me.LBCalc2JigyoJo)
        Me.Row.Cells.Add(Me.TBCalc2JigyoShunyuMoney)
        Me.Row.Cells.Add(Me.LabelCell83)
        Me.Row.Cells.Add(Me.TBCalc2JigyoHitsuyouText1)
        Me.Row.Cells.Add(Me.TBCalc2JigyoHitsuyouText2)
        Me.Row.Cells.Add(Me.TBCalc2JigyoHitsuyouMoney)
        Me.Row.Cells.Add(Me.LabelCell85)
        Me.Row.Cells.Add(Me.TBCalc2JigyoSashihikiMoney)
        Me.Row.Cells.Add(Me.LabelCell87)
        Me.Row.Cells.Add(Me.TBCalc2JigyoSpecialMoney)
        Me.Row.Cells.Add(Me.LabelCell89)
        Me.Row.Cells.Add(Me.TBCalc2JigyoShotokuMoney)
        Me.Row.Cells.Add(Me.LabelCell90)
        Me.Row.Cells.Add(Me.LB6_2)
        Me.Row.Cells.Add(Me.LBCalc2KoteiKubun)
        Me.Row.Cells.Add(Me.LBCalc2KoteiKoukan)
        Me.Row.Cells.Add(Me.LBCalc2KoteiShuyou)
        Me.Row.Cells.Add(Me.LBCalc2KoteiTokurei)
        Me.Row.Cells.Add(Me.LBCalc2KoteiShunyu1)
        Me.Row.Cells.Add(Me.LBCalc2KoteiShunyu2)
        Me.Row.Cells.Add(Me.LBCalc2KoteiShunyu3)
        Me.Row.Cells.Add(Me.LBCalc2KoteiHitsuyou1)
        Me.Row.Cells.Add(Me.LBCalc2KoteiHitsuyou2)
        Me.Row.Cells.Add(Me.LBCalc2KoteiHitsuyou3)
        Me.Row.Cells.Add(Me.LBCalc2KoteiSashihiki)
        Me.Row.Cells.Add(Me.LBCalc2KoteiSpecial)
        Me.Row.Cells.Add(Me.LBCalc2KoteiShotoku)
        Me.Row.Cells.Add(Me.LabelCell108)
        Me.Row.Cells.Add(Me.ComboCalc2KoteiKubun)
        Me.Row.Cells.Add(Me.CBCalc2KoteiShohou)
        Me.Row.Cells.Add(Me.CBCalc2KoteiSohou)
        Me.Row.Cells.Add(Me.LabelCell109)
        Me.Row.Cells.Add(Me.LBCalc2KoteiHou)
        Me.Row.Cells.Add(Me.LBCalc2KoteiJo)
        Me.Row.Cells.Add(Me.TBCalc2KoteiShunyuMoney)
        Me.Row.Cells.Add(Me.LabelCell112)
        Me.Row.Cells.Add(Me.TBCalc2KoteiHitsuyouText1)
        Me.Row.Cells.Add(Me.TBCalc2KoteiHitsuyouText2)
        Me.Row.Cells.Add(Me.TBCalc2KoteiHitsuyouMoney)
        Me.Row.Cells.Add(Me.LabelCell113)
        Me.Row.Cells.Add(Me.TBCalc2KoteiSashihikiMoney)
        Me.Row.Cells.Add(Me.LabelCell114)
        Me.Row.Cells.Add(Me.TBCalc2KoteiSpecialMoney)
        Me.Row.Cells.Add(Me.LabelCell115)
        Me.Row.Cells.Add(Me.TBCalc2KoteiShotokuMoney)
        Me.Row.Cells.Add(Me.LabelCell116)
        Me.Row.Cells.Add(Me.LabelCell84)
        Me.Row.Cells.Add(Me.LBCaution)
        Me.Row.Cells.Add(Me.LabelCell96)
        Me.Row.Cells.Add(Me.LabelCell97)
        Me.Row.Cells.Add(Me.LabelCell98)
        Me.Row.Cells.Add(Me.LabelCell99)
        Me.Row.Cells.Add(Me.LabelCell100)
        Me.Row.Cells.Add(Me.LabelCell101)
        Me.Row.Cells.Add(Me.LabelCell102)
        Me.Row.Cells.Add(Me.LabelCell103)
        Me.Row.Cells.Add(Me.LabelCell104)
        Me.Row.Cells.Add(Me.TBBaibaiYear)
        Me.Row.Cells.Add(Me.TBBaibaiMonth)
        Me.Row.Cells.Add(Me.TBBaibaiDay)
        Me.Row.Cells.Add(Me.TBHikiwatashiYear)
        Me.Row.Cells.Add(Me.TBHikiwatashiMonth)
        Me.Row.Cells.Add(Me.TBHikiwatashiDay)
        Me.Row.Cells.Add(Me.TBToukiYear)
        Me.Row.Cells.Add(Me.TBToukiMonth)
        Me.Row.Cells.Add(Me.TBToukiDay)
        Me.Row.Cells.Add(Me.TBDaikinYear1)
        Me.Row.Cells.Add(Me.TBDaikinMonth1)
        Me.Row.Cells.Add(Me.TBDaikinDay1)
        Me.Row.Cells.Add(Me.TBDaikinYear2)
        Me.Row.Cells.Add(Me.TBDaikinMonth2)
        Me.Row.Cells.Add(Me.TBDaikinDay2)
        Me.Row.Cells.Add(Me.TBDaikinYear3)
        Me.Row.Cells.Add(Me.TBDaikinMonth3)
        Me.Row.Cells.Add(Me.TBDaikinDay3)
        Me.Row.Cells.Add(Me.TBDaikinYearMi)
        Me.Row.Cells.Add(Me.TBDaikinMonthMi)
        Me.Row.Cells.Add(Me.TBDaikinDayMi)
        Me.Row.Cells.Add(Me.TBBuyYear1)
        Me.Row.Cells.Add(Me.TBBuyMonth1)
        Me.Row.Cells.Add(Me.TBBuyDay1)
        Me.Row.Cells.Add(Me.TBBuyYear2)
        Me.Row.Cells.Add(Me.TBBuyMonth2)
        Me.Row.Cells.Add(Me.TBBuyDay2)
        Me.Row.Cells.Add(Me.TBBuyYear3)
        Me.Row.Cells.Add(Me.TBBuyMonth3)
        Me.Row.Cells.Add(Me.TBBuyDay3)
        Me.Row.Cells.Add(Me.TBBuyYear4)
        Me.Row.Cells.Add(Me.TBBuyMonth4)
        Me.Row.Cells.Add(Me.TBBuyDay4)
        Me.Row.Cells.Add(Me.TBPayYear1)
        Me.Row.Cells.Add(Me.TBPayMonth1)
        Me.Row.Cells.Add(Me.TBPayDay1)
        Me.Row.Cells.Add(Me.TBPayYear2)
        Me.Row.Cells.Add(Me.TBPayMonth2)
        Me.Row.Cells.Add(Me.TBPayDay2)
        Me.Row.Cells.Add(Me.TBPayYear3)
        Me.Row.Cells.Add(Me.TBPayMonth3)
        Me.Row.Cells.Add(Me.TBPayDay3)
        Me.Row.Cells.Add(Me.TBChgKeiyakuYear1)
        Me.Row.Cells.Add(Me.TBChgKeiyakuMonth1)
        Me.Row.Cells.Add(Me.TBChgKeiyakuDay1)
        Me.Row.Cells.Add(Me.TBChgShutokuYear1)
        Me.Row.Cells.Add(Me.TBChgShutokuMonth1)
        Me.Row.Cells.Add(Me.TBChgShutokuDay1)
        Me.Row.Cells.Add(Me.TBChgShiyouYear1)
        Me.Row.Cells.Add(Me.TBChgShiyouMonth1)
        Me.Row.Cells.Add(Me.TBChgShiyouDay1)
        Me.Row.Cells.Add(Me.TBChgKeiyakuYear2)
        Me.Row.Cells.Add(Me.TBChgKeiyakuMonth2)
        Me.Row.Cells.Add(Me.TBChgKeiyakuDay2)
        Me.Row.Cells.Add(Me.TBChgShutokuYear2)
        Me.Row.Cells.Add(Me.TBChgShutokuMonth2)
        Me.Row.Cells.Add(Me.TBChgShutokuDay2)
        Me.Row.Cells.Add(Me.TBChgShiyouYear2)
        Me.Row.Cells.Add(Me.TBChgShiyouMonth2)
        Me.Row.Cells.Add(Me.TBChgShiyouDay2)
        Me.Row.Cells.Add(Me.TBChgShiharaiYear1)
        Me.Row.Cells.Add(Me.TBChgShiharaiMonth1)
        Me.Row.Cells.Add(Me.TBChgShiharaiDay1)
        Me.Row.Cells.Add(Me.TBChgShiharaiYear2)
        Me.Row.Cells.Add(Me.TBChgShiharaiMonth2)
        Me.Row.Cells.Add(Me.TBChgShiharaiDay2)
        Me.Row.Cells.Add(Me.TBChgShiharaiYear3)
        Me.Row.Cells.Add(Me.TBChgShiharaiMonth3)
        Me.Row.Cells.Add(Me.TBChgShiharaiDay3)
        Me.Row.Cells.Add(Me.TBChgShiharaiYear4)
        Me.Row.Cells.Add(Me.TBChgShiharaiMonth4)
        Me.Row.Cells.Add(Me.TBChgShiharaiDay4)
        Me.Row.Cells.Add(Me.LBDaikinDayMi)
        Me.Row.Cells.Add(Me.LBDaikinYearMi)
        Me.Row.Cells.Add(Me.LBDaikinMonthMi)
        Me.Row.Cells.Add(Me.LBDaikinYenMi)
        Me.Row.Cells.Add(Me.TBCalc1ShortUpJo1)
        Me.Row.Cells.Add(Me.TBCalc1ShortUpJo2)
        Me.Row.Cells.Add(Me.TBCalc1ShortDownJo1)
        Me.Row.Cells.Add(Me.TBCalc1ShortDownJo2)
        Me.Row.Cells.Add(Me.TBCalc1LongUpJo1)
        Me.Row.Cells.Add(Me.TBCalc1LongUpJo2)
        Me.Row.Cells.Add(Me.TBCalc1LongDownJo1)
        Me.Row.Cells.Add(Me.TBCalc1LongDownJo2)
        Me.Row.Cells.Add(Me.TBCalc2JigyoUpJo1)
        Me.Row.Cells.Add(Me.TBCalc2JigyoUpJo2)
        Me.Row.Cells.Add(Me.TBCalc2JigyoDownJo1)
        Me.Row.Cells.Add(Me.TBCalc2JigyoDownJo2)
        Me.Row.Cells.Add(Me.TBCalc2KoteiUpJo1)
        Me.Row.Cells.Add(Me.TBCalc2KoteiDownJo2)
        Me.Row.Cells.Add(Me.LabelCell105)
        Me.Row.Cells.Add(Me.TBOther)
        Me.Row.Cells.Add(Me.LBDaikinMiYotei)
        Me.Row.Cells.Add(Me.LabelCell107)
        Me.Row.Cells.Add(Me.LabelCell1)
        Me.Row.Height = 2706
        Me.Row.Width = 960
        '
        'TBJoutoMeisho
        '
        Me.TBJoutoMeisho.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBJoutoMeisho.AutoComplete.HighlightMatchedText = True
        Me.TBJoutoMeisho.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBJoutoMeisho.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.PartialMatchingByTokens
        Me.TBJoutoMeisho.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBJoutoMeisho.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBJoutoMeisho.ExitOnArrowKey = True
        Me.TBJoutoMeisho.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBJoutoMeisho.HighlightText = True
        Me.TBJoutoMeisho.Location = New System.Drawing.Point(118, 55)
        Me.TBJoutoMeisho.MaxLength = 120
        Me.TBJoutoMeisho.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBJoutoMeisho.Name = "TBJoutoMeisho"
        Me.TBJoutoMeisho.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBJoutoMeisho.Size = New System.Drawing.Size(493, 56)
        CellStyle1.Format = ""
        CellStyle1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBJoutoMeisho.Style = CellStyle1
        Me.TBJoutoMeisho.TabIndex = 8
        Me.TBJoutoMeisho.Tag = "moji"
        '
        'TBJoutoLocation
        '
        Me.TBJoutoLocation.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBJoutoLocation.AutoComplete.HighlightMatchedText = True
        Me.TBJoutoLocation.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBJoutoLocation.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.PartialMatchingByTokens
        Me.TBJoutoLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBJoutoLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBJoutoLocation.ExitOnArrowKey = True
        Me.TBJoutoLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBJoutoLocation.HighlightText = True
        Me.TBJoutoLocation.Location = New System.Drawing.Point(118, 111)
        Me.TBJoutoLocation.MaxLength = 200
        Me.TBJoutoLocation.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBJoutoLocation.Name = "TBJoutoLocation"
        Me.TBJoutoLocation.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBJoutoLocation.Size = New System.Drawing.Size(829, 50)
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBJoutoLocation.Style = CellStyle2
        Me.TBJoutoLocation.TabIndex = 12
        Me.TBJoutoLocation.Tag = "moji"
        '
        'CBBuyer
        '
        Me.CBBuyer.Location = New System.Drawing.Point(53, 291)
        Me.CBBuyer.Name = "CBBuyer"
        Me.CBBuyer.Size = New System.Drawing.Size(198, 28)
        CellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBBuyer.Style = CellStyle3
        Me.CBBuyer.TabIndex = 28
        Me.CBBuyer.Text = "買主から頼まれたため"
        '
        'LB1
        '
        Me.LB1.Location = New System.Drawing.Point(12, 10)
        Me.LB1.Name = "LB1"
        Me.LB1.Selectable = False
        Me.LB1.Size = New System.Drawing.Size(935, 34)
        CellStyle4.BackColor = System.Drawing.Color.DodgerBlue
        CellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        CellStyle4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.LB1.Style = CellStyle4
        Me.LB1.TabIndex = 13
        Me.LB1.TabStop = False
        Me.LB1.Value = "１　譲渡（売却）された資産について記載してください。"
        '
        'LBJoutoMeisho
        '
        Me.LBJoutoMeisho.Location = New System.Drawing.Point(12, 55)
        Me.LBJoutoMeisho.Name = "LBJoutoMeisho"
        Me.LBJoutoMeisho.Selectable = False
        Me.LBJoutoMeisho.Size = New System.Drawing.Size(106, 56)
        CellStyle5.BackColor = System.Drawing.Color.LightCyan
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle5.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBJoutoMeisho.Style = CellStyle5
        Me.LBJoutoMeisho.TabIndex = 14
        Me.LBJoutoMeisho.TabStop = False
        Me.LBJoutoMeisho.Value = "譲渡された" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "資産の名称"
        '
        'LabelCell4
        '
        Me.LabelCell4.Location = New System.Drawing.Point(782, 277)
        Me.LabelCell4.Name = "LabelCell4"
        Me.LabelCell4.Selectable = False
        Me.LabelCell4.Size = New System.Drawing.Size(165, 37)
        CellStyle6.BackColor = System.Drawing.Color.LightCyan
        CellStyle6.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell4.Style = CellStyle6
        Me.LabelCell4.TabIndex = 16
        Me.LabelCell4.TabStop = False
        Me.LabelCell4.Value = "譲渡価額"
        '
        'LBJoutoStatus
        '
        Me.LBJoutoStatus.Location = New System.Drawing.Point(723, 55)
        Me.LBJoutoStatus.Name = "LBJoutoStatus"
        Me.LBJoutoStatus.Selectable = False
        Me.LBJoutoStatus.Size = New System.Drawing.Size(28, 56)
        CellStyle7.BackColor = System.Drawing.Color.LightCyan
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle7.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle7.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.LBJoutoStatus.Style = CellStyle7
        Me.LBJoutoStatus.TabIndex = 17
        Me.LBJoutoStatus.TabStop = False
        Me.LBJoutoStatus.Value = "利用状況"
        '
        'LBJoutoLocation
        '
        Me.LBJoutoLocation.Location = New System.Drawing.Point(12, 111)
        Me.LBJoutoLocation.Name = "LBJoutoLocation"
        Me.LBJoutoLocation.Selectable = False
        Me.LBJoutoLocation.Size = New System.Drawing.Size(106, 50)
        CellStyle8.BackColor = System.Drawing.Color.LightCyan
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBJoutoLocation.Style = CellStyle8
        Me.LBJoutoLocation.TabIndex = 18
        Me.LBJoutoLocation.TabStop = False
        Me.LBJoutoLocation.Value = "所在地等"
        '
        'LBJoutoKind
        '
        Me.LBJoutoKind.Location = New System.Drawing.Point(611, 55)
        Me.LBJoutoKind.Name = "LBJoutoKind"
        Me.LBJoutoKind.Selectable = False
        Me.LBJoutoKind.Size = New System.Drawing.Size(28, 56)
        CellStyle9.BackColor = System.Drawing.Color.LightCyan
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle9.TextAngle = 0.0!
        CellStyle9.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle9.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.LBJoutoKind.Style = CellStyle9
        Me.LBJoutoKind.TabIndex = 19
        Me.LBJoutoKind.TabStop = False
        Me.LBJoutoKind.Value = "種　類"
        '
        'LBJoutoAddress
        '
        Me.LBJoutoAddress.Location = New System.Drawing.Point(75, 171)
        Me.LBJoutoAddress.Name = "LBJoutoAddress"
        Me.LBJoutoAddress.Selectable = False
    End Sub

End Class

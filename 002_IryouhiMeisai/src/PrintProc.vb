' Builds and prints one of three tax forms from the data in MainWindow.iryouhiDTO and the state of
' the screen controls under MainWindow. ExecPrintProc first asks the user for a printer through
' CreateFormsPrinterConfig. It then branches on the TransScreen value: DetailesForFromTo slices
' the detail rows into pages, and the matching Create...Model function turns each slice into a
' print model. Each model is wrapped in a page design that shares one PageSettings, and the pages
' are collected in print order into a DocumentDesign that WpfPrintOutputter prints. Any exception
' along the way is caught once in ExecPrintProc, shown to the user and logged.
Imports System.Printing
Imports IryouhiMeisai.Print
Imports IryouhiMeisai.Print.Wpf

''' <summary>
''' Holds no state of its own. The model builders read MainWindow.iryouhiDTO and the screen child
''' controls directly at call time, so what prints is whatever those hold when ExecPrintProc runs.
''' </summary>
Public Class PrintProc

    ''' <summary>
    ''' TransScreen picks the form: 0 for the medical expense statement, 1 for the self-medication
    ''' statement and 2 for the capital gains breakdown, following the branch comments. Nothing is
    ''' returned to the caller. A cancelled printer dialog ends the call quietly, and errors are
    ''' reported through a message box and the log instead of being thrown.
    ''' </summary>
    Sub ExecPrintProc(ByVal TransScreen As Integer)

        ' The Try covers the whole job, including the printer dialog, model building, number
        ' parsing and the print call itself, so the single handler at the end deals with a failure
        ' in any of them.
        Try

            ' Stays empty unless one of the three TransScreen branches below assigns a title; it
            ' becomes the document title passed to DocumentDesign.
            Dim titleString As String = ""      'ドキュメントタイトル

            'プリンターの設定
            Dim deviceConfig = CreateFormsPrinterConfig()
            ' CreateFormsPrinterConfig returns Nothing when the dialog closes with anything other
            ' than OK or Yes. Cancelling therefore stops here with no message, no log entry and no
            ' output.
            If deviceConfig Is Nothing Then
                Return
            End If
            ' Item1 is the Forms Duplex value from the chosen printer settings. It is converted
            ' here because the document-level settings below are built from WPF printing types.
            Dim dupleX = deviceConfig.Item1.ToWpfDuplexing

            'ドキュメントレベルの印刷プロパティ設定
            Dim queueDesign = deviceConfig.Item2
            ' These document-level settings fix portrait A4 for the whole job, and only duplexing
            ' comes from the user's choice. Item2, which holds the printer name and its DEVMODE
            ' bytes, travels separately into the DocumentDesign below.
            Dim printSettings = New DocumentLevelPrintSettings(Print.ChromaTypes.Zero,
                                                       dupleX,
                                                       PageOrientation.Portrait,
                                                       PageMediaSizeName.ISOA4)

            'ページレベルの印刷プロパティ設定
            Dim pageLayout = New SheetLayoutDesign(Print.ChromaTypes.Zero,
                                               Print.CopyTypes.Duplicate)
            ' The page-level settings repeat the same orientation and paper size as the
            ' document-level settings above, so a change of paper or orientation should be made in
            ' both places.
            Dim pagePrintProperty = New PageLevelPrintSettings(pageLayout,
                                                           PageOrientation.Portrait,
                                                           PageMediaSizeName.ISOA4)
            ' This one PageSettings instance is passed to every page design created in the
            ' branches below, so all pages of a job share the same layout and calibration
            ' settings.
            Dim pageSetting = New PageSettings(pagePrintProperty,
                            DistanceParamCalibration.Default,
                            New ICalibration() {New CalibrationForPaperSize(0)})

            'ページレベルの印刷物を作る
            Dim pages As New List(Of PageDesign)()

            ' Starts at one so a form with no detail rows still prints a single first page, which
            ' the model builders then fill with blank rows.
            Dim PageNumAll As Integer = 1
            If TransScreen = 0 Then 'メイン画面
                titleString = "医療費控除の明細書"
                ' Extra pages are needed only when the rows exceed what the first page holds. A
                ' row count exactly equal to that capacity still fits on one page.
                If MainWindow.iryouhiDTO.MedicDetails.Count > IMConst.IRYOHI_1PAGE_ROW_NUM Then
                    ' The first page takes IRYOHI_1PAGE_ROW_NUM rows and each later page takes
                    ' IRYOHI_2PAGE_ROW_NUM. With 45 rows, 10 on the first page and 20 per later
                    ' page: (45 - 10) / 20 = 1.75, the ceiling is 2, and adding 1 gives 3 pages.
                    ' VB's / divides as Double, which is why Math.Ceiling can round the remainder
                    ' up. The result is narrowed back to Integer on assignment.
                    PageNumAll = Math.Ceiling((MainWindow.iryouhiDTO.MedicDetails.Count - IMConst.IRYOHI_1PAGE_ROW_NUM) / IMConst.IRYOHI_2PAGE_ROW_NUM) + 1
                End If
                ' Page 1 uses the main layout, which carries the address and totals. Every later
                ' page uses the additional layout with page subtotals. Pages are appended in
                ' order, and that order is the print order.
                For PageNum = 1 To PageNumAll
                    If PageNum = 1 Then
                        Dim RowFrom As Integer
                        Dim RowTo As Integer
                        ' For page 1 both capacity arguments are the first-page count, which makes
                        ' DetailesForFromTo start at index 0 because N1 + N1 * (1 - 2) = 0.
                        DetailesForFromTo(PageNum, MainWindow.iryouhiDTO.MedicDetails.Count, IMConst.IRYOHI_1PAGE_ROW_NUM, IMConst.IRYOHI_1PAGE_ROW_NUM, RowFrom, RowTo)
                        ' The page number and page total go into the model so the sheet can print
                        ' its "n/total" label.
                        Dim printModelMed = CreateMedicPage1Model(PageNum, PageNumAll, RowFrom, RowTo)
                        Dim medicPage = New MedicalDetailsPageDesign(printModelMed, pageSetting)
                        pages.Add(medicPage)
                    Else
                        Dim RowFrom As Integer
                        Dim RowTo As Integer
                        ' Later pages pass the first-page count and the later-page count, so the
                        ' start index skips the first page and every full later page before this
                        ' one.
                        DetailesForFromTo(PageNum, MainWindow.iryouhiDTO.MedicDetails.Count, IMConst.IRYOHI_1PAGE_ROW_NUM, IMConst.IRYOHI_2PAGE_ROW_NUM, RowFrom, RowTo)
                        ' RowFrom and RowTo are zero-based inclusive indexes into MedicDetails,
                        ' and the model builder reads exactly that slice.
                        Dim printModelMed = CreateMedicPage2Model(PageNum, PageNumAll, RowFrom, RowTo)
                        Dim medicPage = New MedicalDetailsAdditionalPageDesign(printModelMed, pageSetting)
                        pages.Add(medicPage)
                    End If
                Next
                ' The continuation sheet is appended after all detail pages only when the medical
                ' screen's checkbox is ticked. PageNumAll does not count it, so the "n/total"
                ' labels on the detail pages leave it out.
                If MainWindow.iryouhiChild.CBKisaiyouryou.Checked = True Then
                    '次ページ
                    Dim printModelMed = CreateMedicPage3Model()
                    Dim medicPage = New MedicalDetails2PageDesign(printModelMed, pageSetting)
                    pages.Add(medicPage)
                End If
            ElseIf TransScreen = 1 Then 'セルフメディケーション画面
                ' The self-medication branch mirrors the medical one, with its own row capacities,
                ' models and layouts.
                titleString = "セルフメディケーション税制の明細書"
                ' The paging rule is the same as for the medical form. A count above
                ' SELF_1PAGE_ROW_NUM adds ceiling((count - SELF_1PAGE_ROW_NUM) /
                ' SELF_2PAGE_ROW_NUM) pages after the first.
                If MainWindow.iryouhiDTO.SelfMedicDetails.Count > IMConst.SELF_1PAGE_ROW_NUM Then
                    PageNumAll = Math.Ceiling((MainWindow.iryouhiDTO.SelfMedicDetails.Count - IMConst.SELF_1PAGE_ROW_NUM) / IMConst.SELF_2PAGE_ROW_NUM) + 1
                End If
                For PageNum = 1 To PageNumAll
                    If PageNum = 1 Then
                        Dim RowFrom As Integer
                        Dim RowTo As Integer
                        ' The first page is again computed from index 0 by passing the first-page
                        ' capacity twice.
                        DetailesForFromTo(PageNum, MainWindow.iryouhiDTO.SelfMedicDetails.Count, IMConst.SELF_1PAGE_ROW_NUM, IMConst.SELF_1PAGE_ROW_NUM, RowFrom, RowTo)
                        Dim printModelSelf = CreatePage1Model(PageNum, PageNumAll, RowFrom, RowTo)
                        Dim selfPage = New SelfMedicationPageDesign(printModelSelf, pageSetting)
                        pages.Add(selfPage)
                    Else
                        Dim RowFrom As Integer
                        Dim RowTo As Integer
                        ' Later pages start after the first page plus (PageNum - 2) full later
                        ' pages of SelfMedicDetails.
                        DetailesForFromTo(PageNum, MainWindow.iryouhiDTO.SelfMedicDetails.Count, IMConst.SELF_1PAGE_ROW_NUM, IMConst.SELF_2PAGE_ROW_NUM, RowFrom, RowTo)
                        Dim printModelSelf = CreatePage2Model(PageNum, PageNumAll, RowFrom, RowTo)
                        Dim selfPage = New SelfMedicationAdditionalPageDesign(printModelSelf, pageSetting)
                        pages.Add(selfPage)
                    End If
                Next
                ' The self-medication continuation sheet depends on the checkbox of the
                ' self-medication screen, not on the medical screen, and it is also left out of
                ' PageNumAll.
                If MainWindow.selfMedicChild.CBKisaiyouryou.Checked = True Then
                    '次ページ
                    Dim printModelSelf = CreatePage3Model()
                    Dim selfPage = New SelfMedication2PageDesign(printModelSelf, pageSetting)
                    pages.Add(selfPage)
                End If
            ElseIf TransScreen = 2 Then '譲渡所得の内訳書画面
                titleString = "譲渡所得の内訳書"
                ' The capital gains form always has exactly two pages, with no row paging. Both
                ' pages are built with PageNum 1.
                PageNumAll = 2
                '１ページ目
                Dim PageNum As Integer = 1
                ' The first sheet is filled field by field from the DTO. Its repeating lists are
                ' copied whole, with no slicing by page.
                Dim printModelJouto1 = CreateJoutoPage1Model(PageNum, PageNumAll)
                Dim jouto1Page = New JoutoSougouPageDesign(printModelJouto1, pageSetting)
                pages.Add(jouto1Page)

                '次ページ
                Dim printModelJouto2 = CreateJoutoPage2Model(PageNum, PageNumAll)
                Dim jouto2Page = New JoutoSougou2PageDesign(printModelJouto2, pageSetting)
                pages.Add(jouto2Page)
            End If

            'ドキュメントレベルの印刷物を作る '-----ここはwpf・formsどちらとも共通
            Dim document = New DocumentDesign(titleString,
                                  printSettings,
                                  queueDesign,
                                  pages)

            '印刷
            Dim outputter = New WpfPrintOutputter(document)
            ' Printing runs inside the Try, so a print failure is reported by the handler below.
            ' If TransScreen is none of 0, 1 or 2, execution still reaches this point with an
            ' empty title and an empty page list.
            outputter.Print()

        Catch ex As Exception
            ' The user sees a fixed error message and the exception detail goes only to the log.
            ' The exception is not rethrown, so the caller cannot tell a failed print from a
            ' successful one.
            MessageBox.Show("印刷処理にてエラーが発生しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("システムエラーが発生しました。", ex)
        End Try

    End Sub

    'プリンターの設定(Wpfの場合)
    Private Function CreateWpfPrinterConfig() As Tuple(Of Nullable(Of Duplexing), PrintQueueDesign)

        'プリンタ選択ダイアログ表示
        Dim dialog As System.Windows.Controls.PrintDialog = New System.Windows.Controls.PrintDialog()
        ' WPF's ShowDialog returns a Nullable Boolean. GetValueOrDefault turns both a cancel
        ' (False) and no result (Nothing) into False, and the function then returns Nothing.
        If dialog.ShowDialog().GetValueOrDefault = False Then
            Return Nothing
        End If
        ' The queue chosen in the dialog supplies the printer name for both the ticket converter
        ' and the PrintQueueDesign built below.
        Dim queue As PrintQueue = dialog.PrintQueue
        '選択されたプリンターのデバイスCOMフィールドからDEVMODE(devModeByteArray)取得
        Dim converter As New System.Printing.Interop.PrintTicketConverter(queue.Name,
                                                                          queue.ClientPrintSchemaVersion)
        ' The DEVMODE bytes are taken from the queue's default ticket and converted in the
        ' printer-default DEVMODE form. They are stored with the printer name, just as the Forms
        ' path stores its DEVMODE.
        Dim devModeByteArray = converter.ConvertPrintTicketToDevMode(
                                                            queue.DefaultPrintTicket,
                                                            System.Printing.Interop.BaseDevModeType.PrinterDefault)
        '内部形式に変換
        Dim queueDesign = New PrintQueueDesign(queue.Name, devModeByteArray)

        'dupleX・color取得
        Dim ticket As PrintTicket = If(queue.UserPrintTicket, queue.DefaultPrintTicket)
        ' The ticket prefers the user ticket over the default ticket and is Nothing only when both
        ' are Nothing. In that case no configuration is returned at all.
        If ticket Is Nothing Then
            Return Nothing
        End If
        ' Duplexing on a PrintTicket is nullable, which is why the tuple's first item is
        ' Nullable(Of Duplexing) rather than the plain enum.
        Return Tuple.Create(ticket.Duplexing, queueDesign)
    End Function

    'プリンターの設定(Windows.Formsの場合)
    Public Function CreateFormsPrinterConfig() As Tuple(Of System.Drawing.Printing.Duplex, PrintQueueDesign)

        'プリンタ選択ダイアログ表示
        Dim dialog As PrintDialog = New PrintDialog()
        ' The Windows Forms PrintDialog is shown modally, and its result decides whether printing
        ' continues.
        Dim dd As DialogResult = dialog.ShowDialog()
        ' The OK and Yes dialog results are accepted. Every other result, such as Cancel, returns
        ' Nothing, which ExecPrintProc treats as a cancelled print.
        If Not (New DialogResult() {DialogResult.OK, DialogResult.Yes}).Any(Function(item) dd = item) Then
            Return Nothing
        End If
        ' The PrinterSettings of the dialog hold the chosen printer name and duplex mode, and they
        ' are also the source of the DEVMODE conversion.
        Dim printerSetting = dialog.PrinterSettings
        '選択されたプリンターのデバイスCOMフィールドからDEVMODE(devModeByteArray)取得
        Dim devModeByteArray = Print.DevModeConverter.ConvertDevMode(printerSetting)

        '内部形式に変換
        Dim queueDesign = New PrintQueueDesign(printerSetting.PrinterName, devModeByteArray)
        ' The Duplex value chosen in the dialog is returned together with the queue design, and
        ' ExecPrintProc converts it for the WPF document settings.
        Return Tuple.Create(printerSetting.Duplex, queueDesign)
    End Function
#Region "明細取得（度数分）"
    ''' <summary>
    ''' Computes the zero-based inclusive index range RetFrom to RetTo of the detail rows that
    ''' belong on one page. RowNum1 is the first-page capacity and RowNum2 is the capacity of the
    ''' page being asked for. The results come back through ByRef parameters instead of a return
    ''' value.
    ''' </summary>
    Private Sub DetailesForFromTo(ByVal page As Integer, ByVal recNum As Integer, ByVal RowNum1 As Integer, ByVal RowNum2 As Integer,
                                  ByRef RetFrom As Integer, ByRef RetTo As Integer)
        ' The start is RowNum1 + RowNum2 * (page - 2), so page 2 starts right after the first page
        ' and page 3 one full later page further on. With RowNum1 10 and RowNum2 20, page 2 gives
        ' 10 and page 3 gives 30. Page 1 is called with 10 and 10 and gives 10 + 10 * -1 = 0.
        RetFrom = RowNum1 + RowNum2 * (page - 2)
        ' The end is a full page unless that would run past the last record. For 45 records on
        ' page 2, 10 + 20 = 30 <= 45, so RetTo is 29. On page 3, 30 + 20 = 50 > 45, so RetTo is
        ' 44. With no records, page 1 gets RetFrom 0 and RetTo -1, an empty range, so the callers'
        ' row loops do not run.
        If RetFrom + RowNum2 <= recNum Then
            RetTo = RetFrom + RowNum2 - 1
        Else
            RetTo = recNum - 1
        End If
    End Sub
#End Region

#Region "セルフメディケーション画面の１度数目の項目へマッピング"

    ''' <summary>
    ''' Fills the first self-medication sheet. It sets the header from the DTO, the certificate
    ''' checkboxes, the detail rows from RowFrom to RowTo, blank rows up to the page capacity, and
    ''' the totals. The totals are copied from the DTO rather than summed here.
    ''' </summary>
    Private Function CreatePage1Model(ByVal PageNum As Integer, ByVal AllPageNum As Integer,
                                      ByVal RowFrom As Integer, ByVal RowTo As Integer) As SelfMedicationPrintModel

        'フォームの初期設定
        Dim printModel = New SelfMedicationPrintModel(Function() New PrintSheets.SelfMedicationLayout())

        '年号
        If MainWindow.iryouhiDTO.Year < IMConst.END_HEISEI_YEAR Then
            ' Years below END_HEISEI_YEAR print under the Heisei era name and the rest under
            ' Reiwa, so the two tests cover every year. YearToYY uses the same cutoff, which keeps
            ' the era name and the year number in agreement.
            printModel.Year_Gengou = "平成"
        ElseIf MainWindow.iryouhiDTO.Year >= IMConst.END_HEISEI_YEAR Then
            printModel.Year_Gengou = "令和"
        End If
        '年
        printModel.Year = YearToYY(MainWindow.iryouhiDTO.Year)
        'ユーザー名
        printModel.User = MainWindow.iryouhiDTO.User
        '住所
        printModel.Address = MainWindow.iryouhiDTO.Address

        '1.保険者が交付する証明
        printModel.EPDHealthCheckup = IIf(MainWindow.iryouhiDTO.EPDHealthCheckup = 1, True, False)
        ' These flags are integers in the DTO. Only the value 1 ticks a box, and any other value,
        ' including 0 or 2, leaves it clear.
        printModel.EPDVaccination = IIf(MainWindow.iryouhiDTO.EPDVaccination = 1, True, False)
        printModel.EPDRegularMedicalExamination = IIf(MainWindow.iryouhiDTO.EPDRegularMedicalExamination = 1, True, False)
        printModel.EPDSpecificMedicalExamination = IIf(MainWindow.iryouhiDTO.EPDSpecificMedicalExamination = 1, True, False)
        printModel.EPDCancerExamination = IIf(MainWindow.iryouhiDTO.EPDCancerExamination = 1, True, False)
        printModel.EPDOther = IIf(MainWindow.iryouhiDTO.EPDOther = 1, True, False)
        printModel.EPDOtherContents = MainWindow.iryouhiDTO.EPDOtherContents
        printModel.EPDIssuerName = MainWindow.iryouhiDTO.EPDIssuerName

        ' The loop reads SelfMedicDetails at the zero-based indexes computed by DetailesForFromTo.
        ' When RowTo is below RowFrom, as with an empty list, no rows are added.
        For ii = RowFrom To RowTo
            Dim printModelRow = New SelfMedicationPrintModel.Row
            printModelRow.DPCPharmaciesPaymentName = MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCPharmaciesPaymentName
            printModelRow.DPCMedicineName = MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCMedicineName
            ' Or evaluates both sides, but "".Equals on Nothing returns False instead of throwing,
            ' so a missing amount prints blank. Otherwise Long.Parse must succeed; non-numeric
            ' text throws and ends in ExecPrintProc's error handler.
            If MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCPaidAmount Is Nothing _
                Or "".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCPaidAmount) Then
                printModelRow.DPCPaidAmount = ""
            Else
                ' The #,0 format adds group separators and drops decimals, so 1234567 prints as
                ' 1,234,567 and 0 prints as 0.
                printModelRow.DPCPaidAmount = Long.Parse(MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCPaidAmount).ToString("#,0")
            End If

            If MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCCompensationAmount Is Nothing _
                Or "".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCCompensationAmount) Then
                printModelRow.DPCCompensationAmount = ""
            Else
                printModelRow.DPCCompensationAmount = Long.Parse(MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCCompensationAmount).ToString("#,0")
            End If
            ' The rows are added in index order, so the sheet shows them in the same order as the
            ' screen list.
            printModel.Details.Add(printModelRow)
        Next

        'ブランクの行を挿入
        Dim BlankFrom As Integer = IMConst.SELF_1PAGE_ROW_NUM * PageNum - 1
        Dim BlankTo As Integer = RowTo + 1
        For ii = BlankFrom To BlankTo Step -1
            Dim printModelRow = New SelfMedicationPrintModel.Row
            printModelRow.DPCPharmaciesPaymentName = ""
            printModelRow.DPCMedicineName = ""
            printModelRow.DPCPaidAmount = ""
            printModelRow.DPCCompensationAmount = ""
            printModel.Details.Add(printModelRow)
        Next

        '合計金額（その一）（＊）
        printModel.DPCTotalAmountA = IIf(MainWindow.selfMedicChild.TBTotalA.Text = "", "", MainWindow.iryouhiDTO.DPCTotalAmountA.ToString("#,0"))
        '合計金額（その二）（＊）
        printModel.DPCTotalAmountB = IIf(MainWindow.selfMedicChild.TBTotalB.Text = "", "", MainWindow.iryouhiDTO.DPCTotalAmountB.ToString("#,0"))
        '控除対象額（＊）
        printModel.SCDPaidMedicAmount = IIf(MainWindow.selfMedicChild.TBKojoPay.Text = "", "", MainWindow.iryouhiDTO.SCDPaidMedicAmount.ToString("#,0"))
        '控除保険金等
        printModel.SCDCompensationAmount = IIf(MainWindow.selfMedicChild.TBKojoHoten.Text = "", "", MainWindow.iryouhiDTO.SCDCompensationAmount.ToString("#,0"))
        '差引金額（＊）
        printModel.SCDSubtractionAmount = IIf(MainWindow.selfMedicChild.TBSagaku.Text = "", "", MainWindow.iryouhiDTO.SCDSubtractionAmount.ToString("#,0"))
        '控除額（＊）
        printModel.SCDMedicalExpenseDeduction = IIf(MainWindow.selfMedicChild.TBKojo.Text = "", "", MainWindow.iryouhiDTO.SCDMedicalExpenseDeduction.ToString("#,0"))
        'ページ
        printModel.PageNumber = CStr(PageNum) & "/" & CStr(AllPageNum)

        ' Each total above prints only when the matching text box on the self-medication screen is
        ' non-empty. IIf evaluates both branches, so the DTO value is formatted even when the box
        ' is blank, and that result is then discarded.
        Return printModel

    End Function

    ''' <summary>
    ''' Fills an additional self-medication sheet. The header carries only the era, year and name,
    ''' followed by this page's slice of rows, blank padding, and page subtotals computed here from
    ''' the printed rows.
    ''' </summary>
    Private Function CreatePage2Model(ByVal PageNum As Integer, ByVal AllPageNum As Integer,
                                      ByVal RowFrom As Integer, ByVal RowTo As Integer) As SelfMedicationAdditionalPrintModel

        'フォームの初期設定
        Dim printModel = New SelfMedicationAdditionalPrintModel(Function() New PrintSheets.SelfMedicationAdditionalLayout())

        ' These running sums cover the paid-amount column and the compensation column of this page
        ' only, and blank rows add nothing to them.
        Dim subtotal1 As Long = 0
        Dim subtotal2 As Long = 0
        '年号
        If MainWindow.iryouhiDTO.Year < IMConst.END_HEISEI_YEAR Then
            printModel.Year_Gengou = "平成"
        ElseIf MainWindow.iryouhiDTO.Year >= IMConst.END_HEISEI_YEAR Then
            printModel.Year_Gengou = "令和"
        End If
        '年
        printModel.Year = YearToYY(MainWindow.iryouhiDTO.Year)
        'ユーザー名
        printModel.User = MainWindow.iryouhiDTO.User

        For ii = RowFrom To RowTo
            Dim printModelRow = New SelfMedicationAdditionalPrintModel.Row
            With printModelRow
                .DPCPharmaciesPaymentName = MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCPharmaciesPaymentName
                .DPCMedicineName = MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCMedicineName
                ' VB's = treats Nothing as equal to an empty string, so the second test alone
                ' already sends a missing amount to a blank cell.
                If MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCPaidAmount Is Nothing _
                  Or MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCPaidAmount = "" Then
                    .DPCPaidAmount = ""
                Else
                    .DPCPaidAmount = Long.Parse(MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCPaidAmount).ToString("#,0")
                End If

                If MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCCompensationAmount Is Nothing _
                  Or MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCCompensationAmount = "" Then
                    .DPCCompensationAmount = ""
                Else
                    .DPCCompensationAmount = Long.Parse(MainWindow.iryouhiDTO.SelfMedicDetails(ii).DPCCompensationAmount).ToString("#,0")
                End If
            End With
            'ブランクの場合はｶｳﾝﾄしない
            If Not "".Equals(printModelRow.DPCPaidAmount) Then
                ' The amount is read back from the formatted cell with its commas removed, so
                ' "1,234" becomes 1234 and is added to the subtotal. The format step came first,
                ' so the subtotal matches exactly what the page shows.
                subtotal1 = subtotal1 + Long.Parse(printModelRow.DPCPaidAmount.Replace(",", ""))
            End If
            If Not "".Equals(printModelRow.DPCCompensationAmount) Then
                subtotal2 = subtotal2 + Long.Parse(printModelRow.DPCCompensationAmount.Replace(",", ""))
            End If
            printModel.Details.Add(printModelRow)
        Next

        'ブランクの行を挿入
        Dim BlankFrom As Integer = IMConst.SELF_1PAGE_ROW_NUM + IMConst.SELF_2PAGE_ROW_NUM * (PageNum - 1) - 1
        Dim BlankTo As Integer = RowTo + 1
        For ii = BlankFrom To BlankTo Step -1
            Dim printModelRow = New SelfMedicationAdditionalPrintModel.Row
            printModelRow.DPCPharmaciesPaymentName = ""
            printModelRow.DPCMedicineName = ""
            printModelRow.DPCPaidAmount = ""
            printModelRow.DPCCompensationAmount = ""
            printModel.Details.Add(printModelRow)
        Next

        '小計（合計金額1列の計）
        printModel.SubTotalA = subtotal1.ToString("#,0")
        '小計（合計金額2列の計）
        printModel.SubTotalB = subtotal2.ToString("#,0")

        'ページ
        printModel.PageNumber = CStr(PageNum) & "/" & CStr(AllPageNum)

        ' The subtotals are formatted with #,0 and print as 0 when this page has no amounts. They
        ' are not carried over from earlier pages.
        Return printModel

    End Function

    ''' <summary>
    ''' The continuation sheet carries no DTO data. Only the layout is supplied, so the sheet prints
    ''' as the layout defines it.
    ''' </summary>
    Private Function CreatePage3Model() As SelfMedication2PrintModel

        'フォームの初期設定
        Dim printModel = New SelfMedication2PrintModel(Function() New PrintSheets.SelfMedication_2Layout())

        Return printModel

    End Function

#End Region

#Region "医療費－画面の項目へマッピング"
    ''' <summary>
    ''' Fills the first medical expense sheet. It sets the header, the three input amounts B, C and
    ''' D, the detail rows with their four category flags, blank padding, and the computed results
    ''' copied from the DTO.
    ''' </summary>
    Private Function CreateMedicPage1Model(ByVal PageNum As Integer, ByVal AllPageNum As Integer,
                                      ByVal RowFrom As Integer, ByVal RowTo As Integer) As MedicalDetailsPrintModel

        'フォームの初期設定
        Dim printModel = New MedicalDetailsPrintModel(Function() New PrintSheets.MedicalDetailsLayout())

        '年号
        If MainWindow.iryouhiDTO.Year < IMConst.END_HEISEI_YEAR Then
            printModel.Year_Gengou = "平成"
        ElseIf MainWindow.iryouhiDTO.Year >= IMConst.END_HEISEI_YEAR Then
            printModel.Year_Gengou = "令和"
        End If
        '年
        printModel.Year = YearToYY(MainWindow.iryouhiDTO.Year)
        'ユーザー名
        printModel.User = MainWindow.iryouhiDTO.User
        '住所
        printModel.Address = MainWindow.iryouhiDTO.Address
        'B.医療費の合計（入力画面）
        printModel.MCNMedicAmount = IIf(MainWindow.iryouhiChild.TBIryouhiTsuchi.Text = "", "", MainWindow.iryouhiDTO.MCNMedicAmount.ToString("#,0"))
        'C.支払った医療費（入力画面）
        printModel.MCNPaidMedicAmount = IIf(MainWindow.iryouhiChild.TBPayIryouhi.Text = "", "", MainWindow.iryouhiDTO.MCNPaidMedicAmount.ToString("#,0"))
        'D.保険金などで補てんされる金額（入力画面）
        printModel.MCNCompensationAmount = IIf(MainWindow.iryouhiChild.TBHoten.Text = "", "", MainWindow.iryouhiDTO.MCNCompensationAmount.ToString("#,0"))


        For ii = RowFrom To RowTo
            Dim printModelRow = New MedicalDetailsPrintModel.Row
            With printModelRow
                .MCDMedicReceivedUser = MainWindow.iryouhiDTO.MedicDetails(ii).MCDMedicReceivedUser
                .MCDHostpitalAndPharmaciesPaymentName = MainWindow.iryouhiDTO.MedicDetails(ii).MCDHostpitalAndPharmaciesPaymentName
                ' Each category flag ticks its box only when the DTO value is 1.
                .MCDKbnMedicalRreatment = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDKbnMedicalRreatment = 1, True, False)
                .MCDKbnCareInsuranceService = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDKbnCareInsuranceService = 1, True, False)
                .MCDKbnPurchaseMedicalSupplies = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDKbnPurchaseMedicalSupplies = 1, True, False)
                .MCDKbnOtherMedical = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDKbnOtherMedical = 1, True, False)
                '支払った医療費
                If MainWindow.iryouhiDTO.MedicDetails(ii).MCDPaidMedicAmount Is Nothing _
                   Or "".Equals(MainWindow.iryouhiDTO.MedicDetails(ii).MCDPaidMedicAmount) Then
                    ' A missing paid amount prints blank. A present one must parse as a Long, or
                    ' the exception ends in ExecPrintProc's handler.
                    .MCDPaidMedicAmount = ""
                Else
                    ' The paid amount is regrouped with separators. For example, 250000 prints as
                    ' 250,000.
                    .MCDPaidMedicAmount = Long.Parse(MainWindow.iryouhiDTO.MedicDetails(ii).MCDPaidMedicAmount).ToString("#,0")
                End If
                '保険金などで補てんされる金額
                If MainWindow.iryouhiDTO.MedicDetails(ii).MCDCompensationAmount Is Nothing _
                   Or "".Equals(MainWindow.iryouhiDTO.MedicDetails(ii).MCDCompensationAmount) Then
                    .MCDCompensationAmount = ""
                Else
                    .MCDCompensationAmount = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDCompensationAmount = "", "", Long.Parse(MainWindow.iryouhiDTO.MedicDetails(ii).MCDCompensationAmount).ToString("#,0"))
                End If
            End With
            ' The rows go on the page in DTO order, starting at index RowFrom.
            printModel.Details.Add(printModelRow)
        Next

        'ブランクの行を挿入
        Dim BlankFrom As Integer = IMConst.IRYOHI_1PAGE_ROW_NUM * PageNum - 1
        Dim BlankTo As Integer = RowTo + 1
        For ii = BlankFrom To BlankTo Step -1
            Dim printModelRow = New MedicalDetailsPrintModel.Row
            printModelRow.MCDMedicReceivedUser = ""
            printModelRow.MCDHostpitalAndPharmaciesPaymentName = ""
            printModelRow.MCDKbnMedicalRreatment = False
            printModelRow.MCDKbnCareInsuranceService = False
            printModelRow.MCDKbnPurchaseMedicalSupplies = False
            printModelRow.MCDKbnOtherMedical = False
            printModelRow.MCDPaidMedicAmount = ""
            printModelRow.MCDCompensationAmount = ""
            printModel.Details.Add(printModelRow)
        Next

        '1.支払額の計（＊）（入力画面）
        printModel.MCDSumMedicAmount = IIf(MainWindow.iryouhiChild.TBPayIryouhiTotal.Text = "", "", MainWindow.iryouhiDTO.MCDSumMedicAmount.ToString("#,0"))
        '2.補てんされる金額の計（＊）（入力画面）
        printModel.MCDSumCompensationAmount = IIf(MainWindow.iryouhiChild.TBHotenTotal.Text = "", "", MainWindow.iryouhiDTO.MCDSumCompensationAmount.ToString("#,0"))
        '3.(1)区分（その一）（入力画面）
        printModel.MCDKbnSumMedicAmountA = IIf(MainWindow.iryouhiChild.TBTotalA.Text = "", "", MainWindow.iryouhiDTO.MCDKbnSumMedicAmountA.ToString("#,0"))
        '3.(1)区分（その二）（入力画面）
        printModel.MCDKbnSumMedicAmountB = IIf(MainWindow.iryouhiChild.TBTotalB.Text = "", "", MainWindow.iryouhiDTO.MCDKbnSumMedicAmountB.ToString("#,0"))
        '4.控除額の計算（＊）（入力画面）
        printModel.MCDPaidMedicAmount = IIf(MainWindow.iryouhiChild.TBKojoPay.Text = "", "", MainWindow.iryouhiDTO.MCDPaidMedicAmount.ToString("#,0"))
        '5.保険金などで補てんされる金額（入力画面）
        printModel.MCDCompensationAmount = IIf(MainWindow.iryouhiChild.TBKojoHoten.Text = "", "", MainWindow.iryouhiDTO.MCDCompensationAmount.ToString("#,0"))
        '6.差引金額（＊）      
        printModel.MCDSubtractionAmount = IIf(MainWindow.iryouhiChild.TBSagaku.Text = "", "", MainWindow.iryouhiDTO.MCDSubtractionAmount.ToString("#,0"))
        '7.所得金額（入力画面）
        printModel.MCDTotalIncomeAmount = IIf(MainWindow.iryouhiChild.TBSyotokuTotal.Text = "", "", MainWindow.iryouhiDTO.MCDTotalIncomeAmount.ToString("#,0"))
        '上記の5%（その他の医療費の場合2%） 
        printModel.MCDCalcTotalIncomeAmount = IIf(MainWindow.iryouhiChild.TBSyotokuFivePercent.Text = "", "", MainWindow.iryouhiDTO.MCDCalcTotalIncomeAmount.ToString("#,0"))
        '上記のうちいずれか低い方の金額（入力画面）
        printModel.MCDWhicheverLessAmount = IIf(MainWindow.iryouhiChild.TBHikakuE.Text = "", "", MainWindow.iryouhiDTO.MCDWhicheverLessAmount.ToString("#,0"))
        '控除額（＊）（入力画面）
        printModel.MCDMedicalExpenseDeduction = IIf(MainWindow.iryouhiChild.TBKojo.Text = "", "", MainWindow.iryouhiDTO.MCDMedicalExpenseDeduction.ToString("#,0"))
        'ページ
        printModel.PageNumber = CStr(PageNum) & "/" & CStr(AllPageNum)

        ' Each result field above prints only when its text box on the medical screen is
        ' non-empty, and each value comes from the DTO, not from the box text. No sums are
        ' computed in this builder.
        Return printModel

    End Function

    ''' <summary>
    ''' Fills an additional medical expense sheet. The header carries the era, year and name,
    ''' followed by this page's slice of rows, blank padding, and page subtotals of the paid and
    ''' compensated amounts.
    ''' </summary>
    Private Function CreateMedicPage2Model(ByVal PageNum As Integer, ByVal AllPageNum As Integer,
                                  ByVal RowFrom As Integer, ByVal RowTo As Integer) As MedicalDetailsAdditionalPrintModel

        'フォームの初期設定
        Dim printModel = New MedicalDetailsAdditionalPrintModel(Function() New PrintSheets.MedicalDetailsAdditionalLayout())

        ' These running sums cover only the rows of this page, and blank amounts are skipped.
        Dim subtotal1 As Long = 0
        Dim subtotal2 As Long = 0
        '年号
        If MainWindow.iryouhiDTO.Year < IMConst.END_HEISEI_YEAR Then
            printModel.Year_Gengou = "平成"
        ElseIf MainWindow.iryouhiDTO.Year >= IMConst.END_HEISEI_YEAR Then
            printModel.Year_Gengou = "令和"
        End If
        '年
        printModel.Year = YearToYY(MainWindow.iryouhiDTO.Year)
        'ユーザー名
        printModel.User = MainWindow.iryouhiDTO.User

        For ii = RowFrom To RowTo
            Dim printModelRow = New MedicalDetailsAdditionalPrintModel.Row
            With printModelRow
                .MCDMedicReceivedUser = MainWindow.iryouhiDTO.MedicDetails(ii).MCDMedicReceivedUser
                .MCDHostpitalAndPharmaciesPaymentName = MainWindow.iryouhiDTO.MedicDetails(ii).MCDHostpitalAndPharmaciesPaymentName
                .MCDKbnMedicalRreatment = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDKbnMedicalRreatment = 1, True, False)
                .MCDKbnCareInsuranceService = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDKbnCareInsuranceService = 1, True, False)
                .MCDKbnPurchaseMedicalSupplies = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDKbnPurchaseMedicalSupplies = 1, True, False)
                .MCDKbnOtherMedical = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDKbnOtherMedical = 1, True, False)
                '支払った医療費
                If Not (MainWindow.iryouhiDTO.MedicDetails(ii).MCDPaidMedicAmount Is Nothing _
                   Or "".Equals(MainWindow.iryouhiDTO.MedicDetails(ii).MCDPaidMedicAmount)) Then
                    ' The test is the reverse of the one in the first-page builder, but the result
                    ' is the same: a present amount is parsed and formatted, and a missing one
                    ' prints blank.
                    .MCDPaidMedicAmount = Long.Parse(MainWindow.iryouhiDTO.MedicDetails(ii).MCDPaidMedicAmount).ToString("#,0")
                Else
                    .MCDPaidMedicAmount = ""
                End If

                '保険金などで補てんされる金額
                If Not (MainWindow.iryouhiDTO.MedicDetails(ii).MCDCompensationAmount Is Nothing _
                   Or "".Equals(MainWindow.iryouhiDTO.MedicDetails(ii).MCDCompensationAmount)) Then
                    .MCDCompensationAmount = IIf(MainWindow.iryouhiDTO.MedicDetails(ii).MCDCompensationAmount = "", "", Long.Parse(MainWindow.iryouhiDTO.MedicDetails(ii).MCDCompensationAmount).ToString("#,0"))
                Else
                    .MCDCompensationAmount = ""
                End If
            End With
            'ブランクの場合はｶｳﾝﾄしない
            If Not "".Equals(printModelRow.MCDPaidMedicAmount) Then
                ' The formatted cell is parsed back with its commas stripped, so the subtotal
                ' equals the sum of the amounts printed on this page.
                subtotal1 = subtotal1 + Long.Parse(printModelRow.MCDPaidMedicAmount.Replace(",", ""))
            End If
            If Not "".Equals(printModelRow.MCDCompensationAmount) Then
                ' The compensation subtotal follows the same rule, and a page with no compensation
                ' amounts shows 0.
                subtotal2 = subtotal2 + Long.Parse(printModelRow.MCDCompensationAmount.Replace(",", ""))
            End If
            printModel.Details.Add(printModelRow)
        Next

        'ブランクの行を挿入
        Dim BlankFrom As Integer = IMConst.IRYOHI_1PAGE_ROW_NUM + IMConst.IRYOHI_2PAGE_ROW_NUM * (PageNum - 1) - 1
        Dim BlankTo As Integer = RowTo + 1
        For ii = BlankFrom To BlankTo Step -1
            Dim printModelRow = New MedicalDetailsAdditionalPrintModel.Row
            printModelRow.MCDMedicReceivedUser = ""
            printModelRow.MCDHostpitalAndPharmaciesPaymentName = ""
            printModelRow.MCDKbnMedicalRreatment = False
            printModelRow.MCDKbnCareInsuranceService = False
            printModelRow.MCDKbnPurchaseMedicalSupplies = False
            printModelRow.MCDKbnOtherMedical = False
            printModelRow.MCDPaidMedicAmount = ""
            printModelRow.MCDCompensationAmount = ""
            printModel.Details.Add(printModelRow)
        Next

        '小計（支払った医療費の計）
        printModel.SubTotalA = subtotal1.ToString("#,0")
        '小計（7の計）
        printModel.SubTotalB = subtotal2.ToString("#,0")

        'ページ
        printModel.PageNumber = CStr(PageNum) & "/" & CStr(AllPageNum)

        ' The returned model holds this page's rows, blanks, subtotals and "n/total" label.
        Return printModel

    End Function

    ''' <summary>
    ''' Like the self-medication continuation sheet, this one takes only its layout and no data.
    ''' </summary>
    Private Function CreateMedicPage3Model() As MedicalDetails2PrintModel

        'フォームの初期設定
        Dim printModel = New MedicalDetails2PrintModel(Function() New PrintSheets.MedicalDetails_2Layout())

        Return printModel

    End Function

#End Region

#Region "譲渡所得の内訳書Window項目へのマッピング"

    ''' <summary>
    ''' Maps the first capital gains sheet field by field. Plain text is copied as is, integer flags
    ''' become checkboxes, and dates are split into an era-and-year cell plus month and day cells.
    ''' Amounts are parsed and regrouped with #,0, and three repeating lists are copied row by row.
    ''' A missing date or amount leaves its model fields unset.
    ''' </summary>
    Private Function CreateJoutoPage1Model(ByVal PageNum As Integer, ByVal AllPageNum As Integer) As JoutoSougouPrintModel

        'フォームの初期設定
        Dim printModel = New JoutoSougouPrintModel(Function() New PrintSheets.JoutoSougouLayout())

        ' InitProc supplies the date splitting used below, and this one instance serves all the
        ' dates on the sheet.
        Dim dateProc As New InitProc

        '平成何年？
        printModel.Year = YearToYY(MainWindow.iryouhiDTO.Year)
        '住所・居所又は事業所所在地
        printModel.Address = MainWindow.iryouhiDTO.Address
        '氏名
        printModel.User = MainWindow.iryouhiDTO.User
        'フリガナ
        printModel.Furigana = MainWindow.iryouhiDTO.Furigana
        '電話
        Dim TelNo As String() = MainWindow.iryouhiDTO.Telephone.Split("-"c)
        ' The number is split on hyphens. The first part goes to Telephone1, and the remaining
        ' parts are joined back with hyphens for Telephone2. "03-1234-5678" gives "03" and
        ' "1234-5678", and a number without hyphens gives the whole number and an empty
        ' Telephone2.
        printModel.Telephone1 = TelNo(0)
        Dim cntr As Integer = 0
        Dim Telephone2 As String = ""
        For Each strValue As String In TelNo
            cntr += 1
            ' The first part is already in Telephone1, so the loop skips it.
            If cntr = 1 Then

            ElseIf cntr = 2 Then
                Telephone2 = strValue
            Else
                Telephone2 = Telephone2 & "-" & strValue
            End If
        Next
        printModel.Telephone2 = Telephone2
        'お仕事
        printModel.Occupation = MainWindow.iryouhiDTO.Occupation
        '税理士（事）
        printModel.TaxAccountant = MainWindow.iryouhiDTO.TaxAccountant
        '電話（税理士）
        printModel.TaxAccountantTelephone = MainWindow.iryouhiDTO.TaxAccountantTelephone
        '資産の明細－資産の名称等２－資産の名称
        printModel.JoutoShisanName = MainWindow.iryouhiDTO.JoutoShisanName
        '資産の明細－資産の名称等２－資産の種類
        printModel.JoutoShisanType = MainWindow.iryouhiDTO.JoutoShisanType
        '資産の明細－資産の名称等２－利用区分
        printModel.JoutoShisanUseStatus = MainWindow.iryouhiDTO.JoutoShisanUseStatus
        '資産の明細－資産の名称等２－数量
        printModel.JoutoShisanVolume = MainWindow.iryouhiDTO.JoutoShisanVolume
        '資産の明細－資産の名称等２－所在地
        printModel.JoutoShisanLocation = MainWindow.iryouhiDTO.JoutoShisanLocation
        '資産の明細－資産の名称等２－資産の明細
        printModel.JoutoShisanAddress = MainWindow.iryouhiDTO.JoutoShisanAddress
        '資産の明細－資産の名称等２－買主の氏名（名称）
        printModel.JoutoShisanKainushiName = MainWindow.iryouhiDTO.JoutoShisanKainushiName
        '資産の明細－資産の名称等２－買主の職業（業種）
        printModel.JoutoShisanOccupation = MainWindow.iryouhiDTO.JoutoShisanOccupation
        '資産の明細－契約日
        If Not MainWindow.iryouhiDTO.JoutoShisanContactDate Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShisanContactDate.Equals(String.Empty) Then
            ' The era name and year are joined into one cell, and month and day go to their own
            ' cells. This runs only when the date text is present; otherwise the three cells keep
            ' the model's defaults.
            printModel.JoutoShisanContactDateY = dateProc.GetGengo2(MainWindow.iryouhiDTO.JoutoShisanContactDate) & dateProc.GetYear2(MainWindow.iryouhiDTO.JoutoShisanContactDate)
            printModel.JoutoShisanContactDateM = dateProc.GetMonth2(MainWindow.iryouhiDTO.JoutoShisanContactDate)
            printModel.JoutoShisanContactDateD = dateProc.GetDay2(MainWindow.iryouhiDTO.JoutoShisanContactDate)
        End If
        '資産の明細－引渡し期日
        If Not MainWindow.iryouhiDTO.JoutoShisanDeliveryDate Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShisanDeliveryDate.Equals(String.Empty) Then
            printModel.JoutoShisanDeliveryDateY = dateProc.GetGengo2(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate) & dateProc.GetYear2(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate)
            printModel.JoutoShisanDeliveryDateM = dateProc.GetMonth2(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate)
            printModel.JoutoShisanDeliveryDateD = dateProc.GetDay2(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate)
        End If
        '資産の明細－登記申請日
        If Not MainWindow.iryouhiDTO.JoutoShisanRegistDate Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShisanRegistDate.Equals(String.Empty) Then
            printModel.JoutoShisanRegistDateY = dateProc.GetGengo2(MainWindow.iryouhiDTO.JoutoShisanRegistDate) & dateProc.GetYear2(MainWindow.iryouhiDTO.JoutoShisanRegistDate)
            printModel.JoutoShisanRegistDateM = dateProc.GetMonth2(MainWindow.iryouhiDTO.JoutoShisanRegistDate)
            printModel.JoutoShisanRegistDateD = dateProc.GetDay2(MainWindow.iryouhiDTO.JoutoShisanRegistDate)
        End If

        '資産の譲渡をした理由－①
        If MainWindow.iryouhiDTO.JoutoShisanSailReason1 = 1 Then
            ' As with the other flags, only the DTO value 1 ticks the box.
            printModel.JoutoShisanSailReason1 = True
        Else
            printModel.JoutoShisanSailReason1 = False
        End If
        '資産の譲渡をした理由－②
        If MainWindow.iryouhiDTO.JoutoShisanSailReason2 = 1 Then
            printModel.JoutoShisanSailReason2 = True
        Else
            printModel.JoutoShisanSailReason2 = False
        End If
        '資産の譲渡をした理由－③
        If MainWindow.iryouhiDTO.JoutoShisanSailReason3 = 1 Then
            printModel.JoutoShisanSailReason3 = True
        Else
            printModel.JoutoShisanSailReason3 = False
        End If
        '資産の譲渡をした理由－④
        If MainWindow.iryouhiDTO.JoutoShisanSailReason4 = 1 Then
            printModel.JoutoShisanSailReason4 = True
        Else
            printModel.JoutoShisanSailReason4 = False
        End If
        '資産の譲渡をした理由－⑤
        If MainWindow.iryouhiDTO.JoutoShisanSailReason5 = 1 Then
            printModel.JoutoShisanSailReason5 = True
        Else
            printModel.JoutoShisanSailReason5 = False
        End If
        '資産の譲渡をした理由－⑤
        printModel.JoutoShisanSailReason5Str = MainWindow.iryouhiDTO.JoutoShisanSailReason5Str

        '領収書等控
        For Each dtoRow In MainWindow.iryouhiDTO.MoneyReceipts
            ' Each receipt in the DTO becomes one row, with no padding and no row limit applied
            ' here.
            Dim printModelRow = New JoutoSougouPrintModel.MoneyReceiptRow
            With printModelRow
                If Not dtoRow.Date1 Is Nothing AndAlso Not dtoRow.Date1.Equals(String.Empty) Then
                    .DateY = dateProc.GetGengo2(dtoRow.Date1) & dateProc.GetYear2(dtoRow.Date1)
                    .DateM = dateProc.GetMonth2(dtoRow.Date1)
                    .DateD = dateProc.GetDay2(dtoRow.Date1)
                End If
                ' Row prices are trimmed before the emptiness test, so whitespace-only prices stay
                ' blank too. Non-numeric text throws and is handled by ExecPrintProc.
                If Not dtoRow.Price Is Nothing AndAlso Not dtoRow.Price.Trim.Equals(String.Empty) Then
                    .Price = String.Format("{0:#,0}", Long.Parse(dtoRow.Price))
                End If
            End With
            printModel.MoneyReceipts.Add(printModelRow)
        Next
        '入金－期日  
        If Not MainWindow.iryouhiDTO.JoutoShisanReceivablesDate Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShisanReceivablesDate.Equals(String.Empty) Then
            printModel.JoutoShisanReceivablesDateY = dateProc.GetGengo2(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate) & dateProc.GetYear2(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate)
            printModel.JoutoShisanReceivablesDateM = dateProc.GetMonth2(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate)
            printModel.JoutoShisanReceivablesDateD = dateProc.GetDay2(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate)
        End If
        '入金－金額
        If Not MainWindow.iryouhiDTO.JoutoShisanReceivablesMoney Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShisanReceivablesMoney.Equals(String.Empty) Then
            ' Single amounts use String.Format with the same #,0 pattern as the row cells, so
            ' 1500000 prints as 1,500,000.
            printModel.JoutoShisanReceivablesMoney = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShisanReceivablesMoney))
        End If
        '振込
        If Not MainWindow.iryouhiDTO.JoutoShisanTransferPrice Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShisanTransferPrice.Equals(String.Empty) Then
            printModel.JoutoShisanTransferPrice = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShisanTransferPrice))
        End If
        '購入代金等の内訳－住所
        printModel.KounyuDaikinHiyouAddress = MainWindow.iryouhiDTO.KounyuDaikinHiyouAddress
        '購入代金等の内訳－氏名（名称）
        printModel.KounyuDaikinHiyouName = MainWindow.iryouhiDTO.KounyuDaikinHiyouName
        '購入代金等の内訳－支払った日
        If Not MainWindow.iryouhiDTO.KounyuDaikinHiyouDate Is Nothing AndAlso Not MainWindow.iryouhiDTO.KounyuDaikinHiyouDate.Equals(String.Empty) Then
            printModel.KounyuDaikinHiyouDateY = dateProc.GetGengo2(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate) & dateProc.GetYear2(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate)
            printModel.KounyuDaikinHiyouDateM = dateProc.GetMonth2(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate)
            printModel.KounyuDaikinHiyouDateD = dateProc.GetDay2(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate)
        End If
        '購入代金等の内訳－金額
        If Not MainWindow.iryouhiDTO.KounyuDaikinHiyouPrice Is Nothing AndAlso Not MainWindow.iryouhiDTO.KounyuDaikinHiyouPrice.Equals(String.Empty) Then
            ' The purchase price is formatted only when present; otherwise the field keeps the
            ' model's default.
            printModel.KounyuDaikinHiyouPrice = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.KounyuDaikinHiyouPrice))
        End If
        '購入代金等の内訳－明細
        For Each dtoRow In MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd
            ' Each additional purchase-cost row copies its type, address and name as text, then
            ' splits its date and formats its price under the same presence checks.
            Dim printModelRow = New JoutoSougouPrintModel.KounyuDaikinHiyouAddRow
            With printModelRow
                .Type = dtoRow.Type
                .Address = dtoRow.Address
                .Name = dtoRow.Name
                If Not dtoRow.PaymentDate Is Nothing AndAlso Not dtoRow.PaymentDate.Equals(String.Empty) Then
                    .PaymentDateY = dateProc.GetGengo2(dtoRow.PaymentDate) & dateProc.GetYear2(dtoRow.PaymentDate)
                    .PaymentDateM = dateProc.GetMonth2(dtoRow.PaymentDate)
                    .PaymentDateD = dateProc.GetDay2(dtoRow.PaymentDate)
                End If
                If Not dtoRow.Price Is Nothing AndAlso Not dtoRow.Price.Trim.Equals(String.Empty) Then
                    .Price = String.Format("{0:#,0}", Long.Parse(dtoRow.Price))
                End If
            End With
            printModel.KounyuDaikinHiyouAdd.Add(printModelRow)
        Next
        '購入代金等の内訳－計
        If Not MainWindow.iryouhiDTO.KounyuDaikinHiyouSubTotal Is Nothing AndAlso Not MainWindow.iryouhiDTO.KounyuDaikinHiyouSubTotal.Equals(String.Empty) Then
            ' The subtotal comes from the DTO as stored text; it is formatted here, not computed
            ' from the rows above.
            printModel.KounyuDaikinHiyouSubTotal = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.KounyuDaikinHiyouSubTotal))
        End If
        '取得費－その他の経費－金額
        If Not MainWindow.iryouhiDTO.KounyuDaikinShutokuhiPrice Is Nothing AndAlso Not MainWindow.iryouhiDTO.KounyuDaikinShutokuhiPrice.Equals(String.Empty) Then
            printModel.KounyuDaikinShutokuhiPrice = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.KounyuDaikinShutokuhiPrice))
        End If
        '取得費－その他の経費－内譲渡費用の内積
        If Not MainWindow.iryouhiDTO.KounyuDaikinShutokuhiAmortization Is Nothing AndAlso Not MainWindow.iryouhiDTO.KounyuDaikinShutokuhiAmortization.Equals(String.Empty) Then
            printModel.KounyuDaikinShutokuhiAmortization = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.KounyuDaikinShutokuhiAmortization))
        End If
        '上記のうち譲渡所得の金額の計算上控除される金額－上
        printModel.KounyuDaikinShutokuhiUpper = MainWindow.iryouhiDTO.KounyuDaikinShutokuhiUpper
        '上記のうち譲渡所得の金額の計算上控除される金額－下
        If Not MainWindow.iryouhiDTO.KounyuDaikinShutokuhiLower Is Nothing AndAlso Not MainWindow.iryouhiDTO.KounyuDaikinShutokuhiLower.Equals(String.Empty) Then
            ' The lower deductible amount is formatted, while the upper field next to it is copied
            ' as raw text without formatting.
            printModel.KounyuDaikinShutokuhiLower = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.KounyuDaikinShutokuhiLower))
        End If
        '譲渡所得を生ずる資産の譲渡に係る費用等の内訳－明細
        For Each dtoRow In MainWindow.iryouhiDTO.JoutoHiyou
            ' Each transfer-cost row is mapped the same way as the purchase-cost rows.
            Dim printModelRow = New JoutoSougouPrintModel.JoutoHiyouRow
            With printModelRow
                .Type = dtoRow.Type
                .Address = dtoRow.Address
                .Name = dtoRow.Name
                If Not dtoRow.PaymentDate Is Nothing AndAlso Not dtoRow.PaymentDate.Equals(String.Empty) Then
                    .PaymentDateY = dateProc.GetGengo2(dtoRow.PaymentDate) & dateProc.GetYear2(dtoRow.PaymentDate)
                    .PaymentDateM = dateProc.GetMonth2(dtoRow.PaymentDate)
                    .PaymentDateD = dateProc.GetDay2(dtoRow.PaymentDate)
                End If
                If Not dtoRow.Price Is Nothing AndAlso Not dtoRow.Price.Trim.Equals(String.Empty) Then
                    .Price = String.Format("{0:#,0}", Long.Parse(dtoRow.Price))
                End If
            End With
            printModel.JoutoHiyou.Add(printModelRow)
        Next
        '譲渡所得を生ずる資産の譲渡に係る費用等の内訳－譲渡費用
        If Not MainWindow.iryouhiDTO.JoutoHiyouTransferCost Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoHiyouTransferCost.Equals(String.Empty) Then
            ' The transfer cost is read from the DTO value, not summed from the cost rows.
            printModel.JoutoHiyouTransferCost = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoHiyouTransferCost))
        End If
        '譲渡所得の金額－短期－低
        If MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLow = 1 Then
            ' The short-term and long-term checkbox pairs each tick only for the value 1.
            printModel.JoutoShotokuKingakuShortLow = True
        Else
            printModel.JoutoShotokuKingakuShortLow = False
        End If
        '譲渡所得の金額－短期－措置
        If MainWindow.iryouhiDTO.JoutoShotokuKingakuShortMeasures = 1 Then
            printModel.JoutoShotokuKingakuShortMeasures = True
        Else
            printModel.JoutoShotokuKingakuShortMeasures = False
        End If
        '譲渡所得の金額－短期－譲渡収入金額－条項
        printModel.JoutoShotokuKingakuShortUpperArticle1 = MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle1
        '譲渡所得の金額－短期－譲渡収入金額－項
        printModel.JoutoShotokuKingakuShortUpperArticle2 = MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle2
        '譲渡所得の金額－短期－（分離課税）－譲渡収入金額－条項
        printModel.JoutoShotokuKingakuShortLowerArticle1 = MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle1
        '譲渡所得の金額－短期－（分離課税）－譲渡収入金額－項
        printModel.JoutoShotokuKingakuShortLowerArticle2 = MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle2
        '譲渡所得の金額－短期－（２以上所有する短期譲渡所得資産の譲渡をしている場合）－計（所得金額）
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortIncome Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortIncome.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortIncome = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortIncome))
        End If
        '譲渡所得の金額－短期－譲渡収入金額－（２以上所有する短期譲渡所得資産の譲渡をしている場合）－計－（所得金額）
        printModel.JoutoShotokuKingakuShortCostUpper = MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostUpper
        '譲渡所得の金額－短期－譲渡収入金額－（分離課税）－譲渡収入金額－計－（所得金額）
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostLower Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostLower.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortCostLower = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostLower))
        End If
        '譲渡所得の金額－短期－（２以上所有する短期譲渡所得資産の譲渡をしている場合）－計－（所得金額）
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortDeduction))
        End If
        '譲渡所得の金額－短期－（分離課税）－（３）譲渡所得金額－特別控除額
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortSpecialDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortSpecialDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortSpecialDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortSpecialDeduction))
        End If
        '譲渡所得の金額－短期－（分離課税）－（３）課税長期譲渡所得金額
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCapitalGains Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCapitalGains.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortCapitalGains = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCapitalGains))
        End If
        '譲渡所得の金額－短期－（５％軽減税率の特例適用分）－所得金額計
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperIncome Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperIncome.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortUpperIncome = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperIncome))
        End If
        '譲渡所得の金額－短期－（５％軽減税率の特例適用分）－（３）譲渡収入金額－計
        printModel.JoutoShotokuKingakuShortUpperCostUpper = MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostUpper
        '譲渡所得の金額－短期－（５％軽減税率の特例適用分）－（４）譲渡収入金額－計
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostLower Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostLower.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortUpperCostLower = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostLower))
        End If
        '譲渡所得の金額－短期－（５％軽減税率の特例適用分）－（３）（４）譲渡所得金額計
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortUpperDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperDeduction))
        End If
        '譲渡所得の金額－短期－（５％軽減税率の特例適用分）－（５）特別控除額
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperSpecialDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperSpecialDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortUpperSpecialDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperSpecialDeduction))
        End If
        '譲渡所得の金額－短期－（５％軽減税率の特例適用分）－（５）課税長期譲渡所得金額
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCapitalGains Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCapitalGains.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuShortUpperCapitalGains = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCapitalGains))
        End If
        '譲渡所得の金額－長期－低
        If MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLow = 1 Then
            printModel.JoutoShotokuKingakuLongLow = True
        Else
            printModel.JoutoShotokuKingakuLongLow = False
        End If
        '譲渡所得の金額－長期－措置
        If MainWindow.iryouhiDTO.JoutoShotokuKingakuLongMeasures = 1 Then
            printModel.JoutoShotokuKingakuLongMeasures = True
        Else
            printModel.JoutoShotokuKingakuLongMeasures = False
        End If
        '譲渡所得の金額－長期－譲渡収入金額－条項
        printModel.JoutoShotokuKingakuLongUpperArticle1 = MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle1
        '譲渡所得の金額－長期－譲渡収入金額－項
        printModel.JoutoShotokuKingakuLongUpperArticle2 = MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle2
        '譲渡所得の金額－長期－（分離課税）－譲渡収入金額－条項
        printModel.JoutoShotokuKingakuLongLowerArticle1 = MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle1
        '譲渡所得の金額－長期－（分離課税）－譲渡収入金額－項
        printModel.JoutoShotokuKingakuLongLowerArticle2 = MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle2
        '譲渡所得の金額－長期－（２以上所有する短期譲渡所得資産の譲渡をしている場合）－計（所得金額）
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongIncome Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongIncome.Equals(String.Empty) Then
            ' The long-term amounts repeat the short-term pattern with the Long fields of the DTO.
            printModel.JoutoShotokuKingakuLongIncome = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongIncome))
        End If
        '譲渡所得の金額－長期－譲渡収入金額－（２以上所有する短期譲渡所得資産の譲渡をしている場合）－計－（所得金額）
        printModel.JoutoShotokuKingakuLongCostUpper = MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostUpper
        '譲渡所得の金額－長期－譲渡収入金額－（分離課税）－譲渡収入金額－計－（所得金額）
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostLower Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostLower.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongCostLower = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostLower))
        End If
        '譲渡所得の金額－長期－（２以上所有する短期譲渡所得資産の譲渡をしている場合）－計－（所得金額）
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongDeduction))
        End If
        '譲渡所得の金額－長期－（分離課税）－（３）譲渡所得金額－特別控除額
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongSpecialDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongSpecialDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongSpecialDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongSpecialDeduction))
        End If
        '譲渡所得の金額－長期－（分離課税）－（３）課税長期譲渡所得金額
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCapitalGains Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCapitalGains.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongCapitalGains = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCapitalGains))
        End If
        '譲渡所得の金額－長期－（５％軽減税率の特例適用分）－所得金額計
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperIncome Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperIncome.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongUpperIncome = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperIncome))
        End If
        '譲渡所得の金額－長期－（５％軽減税率の特例適用分）－（３）譲渡収入金額－計
        printModel.JoutoShotokuKingakuLongUpperCostUpper = MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostUpper
        '譲渡所得の金額－長期－（５％軽減税率の特例適用分）－（４）譲渡収入金額－計
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostLower Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostLower.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongUpperCostLower = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostLower))
        End If
        '譲渡所得の金額－長期－（５％軽減税率の特例適用分）－（３）（４）譲渡所得金額計
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongUpperDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperDeduction))
        End If
        '譲渡所得の金額－長期－（５％軽減税率の特例適用分）－（５）特別控除額
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperSpecialDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperSpecialDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongUpperSpecialDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperSpecialDeduction))
        End If
        '譲渡所得の金額－長期－（５％軽減税率の特例適用分）－（５）課税長期譲渡所得金額
        If Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCapitalGains Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCapitalGains.Equals(String.Empty) Then
            printModel.JoutoShotokuKingakuLongUpperCapitalGains = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCapitalGains))
        End If

        ' The returned model carries every mapped field and list. Any field whose source was empty
        ' is left at the model's default.
        Return printModel

    End Function

    ''' <summary>
    ''' Fills the second capital gains sheet. It copies the replacement-asset rows with three split
    ''' dates each, the purchase-cost rows and their total, and two income sections whose period
    ''' code picks the short-term or long-term checkbox.
    ''' </summary>
    Private Function CreateJoutoPage2Model(ByVal PageNum As Integer, ByVal AllPageNum As Integer) As JoutoSougou2PrintModel

        'フォームの初期設定
        Dim printModel = New JoutoSougou2PrintModel(Function() New PrintSheets.JoutoSougou_2Layout())

        ' A separate InitProc instance serves the date splitting on this sheet.
        Dim dateProc As New InitProc

        ' Each replacement asset becomes one row. Its contract, acquisition and start-of-use dates
        ' are each split independently and only when present.
        For Each dtoRow In MainWindow.iryouhiDTO.KaikaeShisan
            Dim printModelRow = New JoutoSougou2PrintModel.KaikaeShisanRow
            With printModelRow
                .Address = dtoRow.Address
                .Type = dtoRow.Type
                .Volume = dtoRow.Volume
                .Use = dtoRow.Use
                If Not dtoRow.ContractDate Is Nothing AndAlso Not dtoRow.ContractDate.Equals(String.Empty) Then
                    .ContractDateY = dateProc.GetGengo2(dtoRow.ContractDate) & dateProc.GetYear2(dtoRow.ContractDate)
                    .ContractDateM = dateProc.GetMonth2(dtoRow.ContractDate)
                    .ContractDateD = dateProc.GetDay2(dtoRow.ContractDate)
                End If
                If Not dtoRow.GetDate Is Nothing AndAlso Not dtoRow.GetDate.Equals(String.Empty) Then
                    .GetDateY = dateProc.GetGengo2(dtoRow.GetDate) & dateProc.GetYear2(dtoRow.GetDate)
                    .GetDateM = dateProc.GetMonth2(dtoRow.GetDate)
                    .GetDateD = dateProc.GetDay2(dtoRow.GetDate)
                End If
                If Not dtoRow.StartDateOfUse Is Nothing AndAlso Not dtoRow.StartDateOfUse.Equals(String.Empty) Then
                    .StartDateOfUseY = dateProc.GetGengo2(dtoRow.StartDateOfUse) & dateProc.GetYear2(dtoRow.StartDateOfUse)
                    .StartDateOfUseM = dateProc.GetMonth2(dtoRow.StartDateOfUse)
                    .StartDateOfUseD = dateProc.GetDay2(dtoRow.StartDateOfUse)
                End If
            End With
            printModel.KaikaeShisan.Add(printModelRow)
        Next
        ' The purchase-cost rows use the same presence checks as on the first sheet, including the
        ' trim on the price.
        For Each dtoRow In MainWindow.iryouhiDTO.ShisanKounyuDaikin
            Dim printModelRow = New JoutoSougou2PrintModel.ShisanKounyuDaikinRow
            With printModelRow
                .CostDetails = dtoRow.CostDetails
                .Address = dtoRow.Address
                .Name = dtoRow.Name
                If Not dtoRow.PaymentDate Is Nothing AndAlso Not dtoRow.PaymentDate.Equals(String.Empty) Then
                    .PaymentDateY = dateProc.GetGengo2(dtoRow.PaymentDate) & dateProc.GetYear2(dtoRow.PaymentDate)
                    .PaymentDateM = dateProc.GetMonth2(dtoRow.PaymentDate)
                    .PaymentDateD = dateProc.GetDay2(dtoRow.PaymentDate)
                End If
                If Not dtoRow.Price Is Nothing AndAlso Not dtoRow.Price.Trim.Equals(String.Empty) Then
                    .Price = String.Format("{0:#,0}", Long.Parse(dtoRow.Price))
                End If
            End With
            printModel.ShisanKounyuDaikin.Add(printModelRow)
        Next

        ' The total is taken from the DTO as text and formatted, not summed from the rows.
        If Not MainWindow.iryouhiDTO.ShisanKounyuDaikinTotalAmount Is Nothing AndAlso Not MainWindow.iryouhiDTO.ShisanKounyuDaikinTotalAmount.Equals(String.Empty) Then
            printModel.ShisanKounyuDaikinTotalAmount = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.ShisanKounyuDaikinTotalAmount))
        End If
        ' Section code 1 ticks short-term and 2 ticks long-term. Any other value, including 0,
        ' leaves both boxes clear, so at most one of the pair is ticked.
        If MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSection = 1 Then
            printModel.JoutoShotokuTokuteiShisanSectionShort = True
            printModel.JoutoShotokuTokuteiShisanSectionLong = False
        ElseIf MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSection = 2 Then
            printModel.JoutoShotokuTokuteiShisanSectionShort = False
            printModel.JoutoShotokuTokuteiShisanSectionLong = True
        Else
            printModel.JoutoShotokuTokuteiShisanSectionShort = False
            printModel.JoutoShotokuTokuteiShisanSectionLong = False
        End If
        ' The article and paragraph fields are copied as raw text.
        printModel.JoutoShotokuTokuteiShisanUpperArticle1 = MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle1
        printModel.JoutoShotokuTokuteiShisanUpperArticle2 = MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle2
        printModel.JoutoshotokuTokuteiShisanLowerArticle1 = MainWindow.iryouhiDTO.JoutoshotokuTokuteiShisanLowerArticle1
        printModel.JoutoShotokuTokuteiShisanLowerArticle2 = MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanLowerArticle2
        If Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanIncome Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanIncome.Equals(String.Empty) Then
            printModel.JoutoShotokuTokuteiShisanIncome = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanIncome))
        End If
        ' The upper and middle cost fields are copied as text, and only the lower one is formatted
        ' as a number.
        printModel.JoutoShotokuTokuteiShisanCostUpper = MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostUpper
        printModel.JoutoShotokuTokuteiShisanCostMiddle = MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostMiddle
        If Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostLower Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostLower.Equals(String.Empty) Then
            printModel.JoutoShotokuTokuteiShisanCostLower = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostLower))
        End If
        If Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuTokuteiShisanDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanDeduction))
        End If
        If Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSpecialDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSpecialDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuTokuteiShisanSpecialDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSpecialDeduction))
        End If
        If Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCapitalGains Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCapitalGains.Equals(String.Empty) Then
            printModel.JoutoShotokuTokuteiShisanCapitalGains = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCapitalGains))
        End If

        ' The fixed-asset section follows the same code rule: 1 is short-term, 2 is long-term, and
        ' anything else ticks neither box.
        If MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSection = 1 Then
            printModel.JoutoShotokuKoteiShisanSectionShort = True
            printModel.JoutoShotokuKoteiShisanSectionLong = False
        ElseIf MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSection = 2 Then
            printModel.JoutoShotokuKoteiShisanSectionShort = False
            printModel.JoutoShotokuKoteiShisanSectionLong = True
        Else
            printModel.JoutoShotokuKoteiShisanSectionShort = False
            printModel.JoutoShotokuKoteiShisanSectionLong = False
        End If
        ' This flag and the measures flag below tick only for the value 1.
        If MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanLow = 1 Then
            printModel.JoutoShotokuKoteiShisanLow = True
        Else
            printModel.JoutoShotokuKoteiShisanLow = False
        End If
        If MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanMeasures = 1 Then
            printModel.JoutoShotokuKoteiShisanMeasures = True
        Else
            printModel.JoutoShotokuKoteiShisanMeasures = False
        End If
        ' Only the first article field is copied for the fixed-asset section's upper and lower
        ' rows.
        printModel.JoutoShotokuKoteiShisanUpperArticle1 = MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanUpperArticle1
        printModel.JoutoshotokuKoteiShisanLowerArticle1 = MainWindow.iryouhiDTO.JoutoshotokuKoteiShisanLowerArticle1
        If Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanIncome Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanIncome.Equals(String.Empty) Then
            printModel.JoutoShotokuKoteiShisanIncome = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanIncome))
        End If
        printModel.JoutoShotokuKoteiShisanCostUpper = MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostUpper
        printModel.JoutoShotokuKoteiShisanCostMiddle = MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostMiddle
        If Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostLower Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostLower.Equals(String.Empty) Then
            printModel.JoutoShotokuKoteiShisanCostLower = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostLower))
        End If
        If Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKoteiShisanDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanDeduction))
        End If
        If Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSpecialDeduction Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSpecialDeduction.Equals(String.Empty) Then
            printModel.JoutoShotokuKoteiShisanSpecialDeduction = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSpecialDeduction))
        End If
        If Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCapitalGains Is Nothing AndAlso Not MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCapitalGains.Equals(String.Empty) Then
            printModel.JoutoShotokuKoteiShisanCapitalGains = String.Format("{0:#,0}", Long.Parse(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCapitalGains))
        End If

        ' The returned model holds both lists and both sections. Empty amounts are left at the
        ' model's defaults.
        Return printModel

    End Function

#End Region

    ''' <summary>
    ''' Turns a Western year into the era year printed on the forms, using the same END_HEISEI_YEAR
    ''' cutoff as the era name. For example, 2018 on the Heisei side gives 30 and 2020 on the Reiwa
    ''' side gives 2.
    ''' </summary>
    Private Function YearToYY(ByVal year As Int32) As String
        Dim ret As String
        If year < IMConst.END_HEISEI_YEAR Then
            ' Heisei year 1 is 1989, so subtracting 1988 gives the Heisei year number.
            ret = (year - 1988).ToString
        Else
            ' Reiwa year 1 is 2019, so subtracting 2018 gives the Reiwa year number.
            ret = (year - 2018).ToString
        End If
        Return ret
    End Function

End Class

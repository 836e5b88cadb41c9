''' <summary>
''' Prepares the medical-expense tool at startup and then puts the loaded data on its screens.
''' ExecProc moves the data folders from the Documents location to the user-profile location when
''' needed. It then checks and reads the configuration through XmlProc, repoints the last-used file
''' after a move, and loads that file through XmlFileRead. ErrMsg and Except carry the outcome:
''' False means startup must stop, and True with a non-empty ErrMsg means a message should be shown.
''' ExpandData copies MainWindow.iryouhiDTO onto three child screens, using the helpers at the end
''' to split GYYMMDD date strings into era, year, month and day.
''' </summary>
Public Class InitProc

    ''' <summary>
    ''' Message for the caller; empty means nothing to report. ExecProc and XmlFileRead overwrite it
    ''' on each run. DirPathExist fills it with a folder name before each folder creation, so if
    ''' creation throws, the text already names the folder that failed.
    ''' </summary>
    Public ErrMsg As String = ""
    ''' <summary>
    ''' Holds the exception caught by ExecProc or DirPathExist. It starts as Nothing and nothing in
    ''' this class resets it, so it keeps the most recent caught failure.
    ''' </summary>
    Public Except As Exception = Nothing

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <returns></returns>
    Public Function ExecProc() As Object

        ' Returns a Boolean boxed as Object. False means startup must stop: a folder or file step
        ' threw and Except is set, or the configuration check returned text in ErrMsg. True means
        ' startup may go on, with a non-empty ErrMsg asking for a message, such as the notice that
        ' a new data file will be created. One XmlProc instance serves the existence check, the
        ' read and the save below.
        Dim xmlProc As New XmlProc

        'Confファイル作成
        Dim IryohiMeisaiPath As String =
            Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) &
            System.IO.Path.DirectorySeparatorChar &
            "BlueReturnA\IryouhiMeisai\"
        ' IryohiMeisaiPath ends with a separator, so appending CONF and DATA gives subfolders of
        ' it, for example %USERPROFILE%\BlueReturnA\IryouhiMeisai\DATA.
        Dim IryohiMeisaiConfPath As String = IryohiMeisaiPath & "CONF"
        Dim IryohiMeisaiDataPath As String = IryohiMeisaiPath & "DATA"

        '移行処理
        Dim BackUp As Boolean
        ' Folder creation, the copy and the old-file cleanup share this one handler. Any IO
        ' exception from DirPathExist or from the deletion loop ends startup with False and the
        ' exception kept in Except.
        Try
            ' True only when the whole Documents-based folder was copied to the new location and
            ' the copied data files were made writable. The old files are deleted only in that
            ' case, so they stay where they are if the copy failed or was never tried.
            BackUp = DirPathExist(IryohiMeisaiPath, IryohiMeisaiConfPath, IryohiMeisaiDataPath)
            If (BackUp = True) Then
                Dim FileAttributes As IO.FileAttributes
                ' Empties the old DATA folder under Documents after a successful copy, one file at
                ' a time. GetFiles with only a path lists the top-level files, so any subfolders
                ' inside DATA are left alone.
                For Each foundFile As String In System.IO.Directory.GetFiles(
                    Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) &
                    System.IO.Path.DirectorySeparatorChar &
                    "BlueReturnA\IryouhiMeisai\DATA")
                    FileAttributes = IO.File.GetAttributes(foundFile)
                    ' File.Delete refuses read-only files, so the ReadOnly bit is masked off
                    ' first. The And Not mask keeps every other attribute. For example, ReadOnly
                    ' plus Archive becomes Archive alone before the delete.
                    If (FileAttributes And IO.FileAttributes.ReadOnly) =
                        IO.FileAttributes.ReadOnly Then
                        FileAttributes = FileAttributes And Not(
                            IO.FileAttributes.ReadOnly)
                        IO.File.SetAttributes(foundFile, FileAttributes)
                    End If
                    IO.File.Delete(foundFile)
                Next
            End If
        Catch ex As Exception
            ' ErrMsg is left unchanged here, so it may still hold the folder message that
            ' DirPathExist set just before the step that threw.
            Except = ex
            Return False
        End Try


        'Confファイルの存在確認
        ErrMsg = xmlProc.ConfFileExist("")
        ' An empty string from ConfFileExist means success; any text stops startup.
        ' "".Equals(Nothing) is False, so a Nothing result also counts as failure and returns
        ' False.
        If Not ("".Equals(ErrMsg)) Then
            Return False
        End If

        ErrMsg = xmlProc.ConfFileRead(2)
        ' Unlike the check above, a non-empty message here does not stop startup. True is returned
        ' with ErrMsg set, which skips both the migration update and the data-file load below.
        If Not ("".Equals(ErrMsg)) Then
            Return True
        End If

        '移行処理時は直前に使用していたファイルの情報を更新する
        If BackUp = True Then
            ' The old DATA path has no trailing separator, so it matches what
            ' Path.GetDirectoryName returns for a file stored directly in that folder.
            Dim FromDataPath As String =
                Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) &
                System.IO.Path.DirectorySeparatorChar &
                "BlueReturnA\IryouhiMeisai\DATA"
            Dim LastTimeUsedXmlFileFullPath As String =
                MainWindow.lastTimeUsedXMLFileFullPath
            Dim FromPath As String
            ' An empty or Nothing last-used path leaves FromPath empty, so the comparison below
            ' cannot match and no redirect happens. Path.GetFileName then returns empty text or
            ' Nothing in the same way.
            If String.IsNullOrEmpty(LastTimeUsedXmlFileFullPath) Then
                FromPath = String.Empty
            Else
                FromPath = System.IO.Path.GetDirectoryName(LastTimeUsedXmlFileFullPath)
            End If
            Dim fileName As String = System.IO.Path.GetFileName(LastTimeUsedXmlFileFullPath)
            ' Example: with Documents under the profile, a last-used file
            ' %USERPROFILE%\Documents\BlueReturnA\IryouhiMeisai\DATA\a.xml gives a FromPath equal
            ' to FromDataPath. FromPath then becomes %USERPROFILE%\BlueReturnA\IryouhiMeisai\DATA
            ' and fileName stays a.xml. A file kept anywhere else keeps its own folder.
            ' String.Equals compares ordinally, so the case of the letters must match exactly.
            If FromPath.Equals(FromDataPath) Then
                FromPath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) &
                    System.IO.Path.DirectorySeparatorChar &
                    "BlueReturnA\IryouhiMeisai\DATA"
                ' SaveConfXml receives the conf file name and the last-used path as it still
                ' stands in MainWindow; FromPath is not passed here. A False result is reported
                ' through a message box and the log with identical text.
                If Not (xmlProc.SaveConfXml(MainWindow.IryohiMeisaiConfFileName,
                                           MainWindow.lastTimeUsedXMLFileFullPath)) Then
                    MessageBox.Show(
                        MainWindow.IryohiMeisaiConfFileName &
                        "ファイル作成時にエラーが発生しました。" & vbCrLf &
                        "アプリケーションを終了します。",
                        "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Writes the same text to the log, with no exception object attached.
                    LogProc.WriteLog(
                        MainWindow.IryohiMeisaiConfFileName &
                        "ファイル作成時にエラーが発生しました。" & vbCrLf &
                        "アプリケーションを終了します。", Nothing)
                End If
            End If
            'すべてのデータ移行終了後に実行する
            CommonProc.UpDatelastTimeUsedXMLFileInfo(FromPath, fileName)
        End If

        ' Or evaluates both sides. That does no harm here because File.Exists returns False for an
        ' empty or Nothing path instead of throwing. A blank or missing last-used file means a new
        ' data file is to be created: ErrMsg carries that notice and True is returned without
        ' reading anything.
        If ("".Equals(MainWindow.lastTimeUsedXMLFileFullPath) _
            Or Not (IO.File.Exists(MainWindow.lastTimeUsedXMLFileFullPath))) Then
            ErrMsg = "プログラムがデータを確認できませんでした。" &
                    "新規にデータファイルを作成します。"
            '直前に使用ていたファイルが無い場合、メッセージ表示用に値を返す
            Return True
        Else
            ' The code returned by XmlFileRead is not looked at here. Its effect reaches the
            ' caller only through ErrMsg, which XmlFileRead clears on a good read.
            XmlFileRead(MainWindow.lastTimeUsedXMLFileFullPath)
        End If

        ' Reached after a load attempt. ErrMsg is what separates a clean read (empty) from a
        ' damaged file (the damaged-file notice).
        Return True

    End Function


    ''' <summary>
    ''' 新しい場所にフォルダが無ければ作成
    ''' 新しい場所にフォルダが無ければ移行前の場所にフォルダが有るか確認してある場合フォルダごとコピーしてデータファイルの読み取り専用属性を外す
    ''' </summary>
    ''' <param name="IryohiMeisaiPath">新しい保存場所のパス</param>
    ''' <param name="IryohiMeisaiConfPath">新しい保存場所のConfファイルパス</param>
    ''' <param name="IryohiMeisaiDataPath">新しい保存場所のDataファイルパス</param>
    ''' <returns>Booliean 移行処理が成功した場合はTrueを返す</returns>
    Private Function DirPathExist(
            ByVal IryohiMeisaiPath As String,
            ByVal IryohiMeisaiConfPath As String,
            ByVal IryohiMeisaiDataPath As String) As Boolean

        ' Makes sure the new CONF and DATA folders exist. Only when the new root folder is absent
        ' does it seed that folder from the Documents-based one. It returns True only after
        ' CopyDirectory and the attribute pass both succeed. A failure there is stored in Except
        ' and falls back to creating an empty CONF folder. Exceptions from CreateDirectory are not
        ' caught here; they reach ExecProc's handler.
        Dim FileAttributes As IO.FileAttributes
        Dim DirBackUp As Boolean = False

        '保存場所を確認して無い場合はフォルダを作成する
        '新しい保存場所にフォルダごとコピーする
        Dim OldPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) &
                System.IO.Path.DirectorySeparatorChar &
                "BlueReturnA\IryouhiMeisai\"

        ' A copy is tried only when the new root does not exist yet. If it already exists, nothing
        ' is copied even when the old folder is also present, so existing data at the new location
        ' is never overwritten.
        If Not System.IO.Directory.Exists(IryohiMeisaiPath) Then
            ' Set before any creation or copy so that a throw from CreateDirectory leaves ErrMsg
            ' naming the CONF folder. On success it is left in place and later overwritten by
            ' ExecProc's configuration check.
            ErrMsg = IryohiMeisaiConfPath & "フォルダ作成時にエラーが発生しました。"
            If System.IO.Directory.Exists(OldPath) Then
                Try
                    ' CopyDirectory with overwrite set to True copies the whole tree, CONF and
                    ' DATA included, and creates the target root along the way.
                    My.Computer.FileSystem.CopyDirectory(OldPath, IryohiMeisaiPath, True)
                    'コピー先の読み取り専用を外す
                    For Each foundFile2 As String In System.IO.Directory.GetFiles(IryohiMeisaiDataPath)
                        FileAttributes = IO.File.GetAttributes(foundFile2)
                        If (FileAttributes And IO.FileAttributes.ReadOnly) =
                    IO.FileAttributes.ReadOnly Then
                            FileAttributes = FileAttributes And Not(
                                IO.FileAttributes.ReadOnly)
                            IO.File.SetAttributes(foundFile2, FileAttributes)
                        End If
                    Next
                    DirBackUp = True
                Catch ex As Exception
                    Except = ex
                    ' Fallback after a failed copy. CreateDirectory does nothing when the folder
                    ' already exists, so anything partly copied is kept and the CONF folder is
                    ' guaranteed.
                    System.IO.Directory.CreateDirectory(IryohiMeisaiConfPath)
                End Try
            Else
                ' With no old data to move, creating CONF also creates the new root, because
                ' CreateDirectory builds any missing parent folders.
                System.IO.Directory.CreateDirectory(IryohiMeisaiConfPath)
            End If
        Else
            ' The new root exists but CONF was removed or never made; only the missing subfolder
            ' is recreated.
            If Not System.IO.Directory.Exists(IryohiMeisaiConfPath) Then
                ErrMsg = IryohiMeisaiConfPath & "フォルダ作成時にエラーが発生しました。"
                System.IO.Directory.CreateDirectory(IryohiMeisaiConfPath)
            End If
        End If

        ' Runs on every path through this method, so DATA exists on return in every case that does
        ' not throw, including after a failed copy.
        If Not System.IO.Directory.Exists(IryohiMeisaiDataPath) Then
            ErrMsg = IryohiMeisaiDataPath & "フォルダ作成時にエラーが発生しました。"
            System.IO.Directory.CreateDirectory(IryohiMeisaiDataPath)
        End If

        Return DirBackUp

    End Function

    ''' <summary>
    ''' XMLファイル読み込み
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    Public Function XmlFileRead(ByVal FileName As String) As Integer

        ' Loads FileName through XmlProc.ReadXml and turns its code into ErrMsg. Codes 1 and 2
        ' both give the damaged-file notice; any other code clears ErrMsg. The raw code is
        ' returned, so a caller could tell the two failure codes apart; ExecProc does not use it.
        Dim xmlProc As New XmlProc

        Dim ReadXml As Integer = xmlProc.ReadXml(FileName)
        If ReadXml = 1 Then
            ErrMsg = "データファイルが破損しています。" &
                "新規にデータファイルを作成します。"
        ElseIf ReadXml = 2 Then
            ErrMsg = "データファイルが破損しています。" &
                "新規にデータファイルを作成します。"
        Else
            ErrMsg = ""
        End If

        Return ReadXml

    End Function

    ''' <summary>
    ''' XMLファイルから読み込んだデータを画面へ展開
    ''' </summary>
    Public Sub ExpandData()

        ' Copies MainWindow.iryouhiDTO onto the three child screens. It recomputes the display
        ' totals for the medical and self-medication sheets, while the capital-gains sheet takes
        ' its values as stored. These accumulators are reused for both recomputed sheets and reset
        ' in between. Nothing is written back to the DTO.
        Dim totalPaidMedic As Long = 0
        Dim totalCompensationAmount As Long = 0
        ' The disp flags record whether any row held an amount. Without them a total would show 0
        ' even when no amount was entered at all; with them it shows blank.
        Dim dispPaidMedic As Boolean = False
        Dim dispCompensationAmount As Boolean = False

        '医療費等の明細 
        MainWindow.iryouhiChild.TBYear.Text =
            IIf(MainWindow.iryouhiDTO.Year = 0, "", MainWindow.iryouhiDTO.Year)
        ' IIf evaluates both branches, which does no harm here because each branch only reads a
        ' value. Nothing strings become empty text, and a year of 0 shows as a blank box.
        MainWindow.iryouhiChild.TBJigyosyaName.Text =
            IIf(MainWindow.iryouhiDTO.User Is Nothing, "", MainWindow.iryouhiDTO.User)
        MainWindow.iryouhiChild.TBJigyosyaAddress.Text =
            IIf(MainWindow.iryouhiDTO.Address Is Nothing, "", MainWindow.iryouhiDTO.Address)

        'セルフメディケーションの明細
        MainWindow.selfMedicChild.TBYear.Text =
            IIf(MainWindow.iryouhiDTO.Year = 0, "", MainWindow.iryouhiDTO.Year)
        ' The same year, name and address are written to every screen, so the three headers match
        ' the DTO after loading.
        MainWindow.selfMedicChild.TBJigyosyaName.Text =
            IIf(MainWindow.iryouhiDTO.User Is Nothing, "", MainWindow.iryouhiDTO.User)
        MainWindow.selfMedicChild.TBJigyosyaAddress.Text =
            IIf(MainWindow.iryouhiDTO.Address Is Nothing, "", MainWindow.iryouhiDTO.Address)

        '譲渡所得の明細
        MainWindow.joutoShotokuChild.TBYear.Text =
            IIf(MainWindow.iryouhiDTO.Year = 0, "", MainWindow.iryouhiDTO.Year)
        MainWindow.joutoShotokuChild.TBJigyosyaName.Text =
            IIf(MainWindow.iryouhiDTO.User Is Nothing, "", MainWindow.iryouhiDTO.User)
        MainWindow.joutoShotokuChild.TBJigyosyaAddress.Text =
            IIf(MainWindow.iryouhiDTO.Address Is Nothing, "", MainWindow.iryouhiDTO.Address)
        ' Only the capital-gains screen has the reading, telephone, occupation and tax-accountant
        ' fields, each turned from Nothing into empty text.
        MainWindow.joutoShotokuChild.TBHurigana.Text =
            IIf(MainWindow.iryouhiDTO.Furigana Is Nothing, "", MainWindow.iryouhiDTO.Furigana)
        MainWindow.joutoShotokuChild.TBTel.Text =
            IIf(MainWindow.iryouhiDTO.Telephone Is Nothing, "", MainWindow.iryouhiDTO.Telephone)
        MainWindow.joutoShotokuChild.TBShokugyo.Text =
            IIf(MainWindow.iryouhiDTO.Occupation Is Nothing, "", MainWindow.iryouhiDTO.Occupation)
        MainWindow.joutoShotokuChild.TBZeirishiName.Text =
            IIf(MainWindow.iryouhiDTO.TaxAccountant Is Nothing, "", MainWindow.iryouhiDTO.TaxAccountant)
        MainWindow.joutoShotokuChild.TBZeirisiTel.Text =
            IIf(MainWindow.iryouhiDTO.TaxAccountantTelephone Is Nothing, "", MainWindow.iryouhiDTO.TaxAccountantTelephone)


        '計算シートに関わる値を表示
        '医療費額
        MainWindow.iryouhiChild.TBIryouhiTsuchi.Text =
            IIf(MainWindow.iryouhiDTO.MCNMedicAmountStr = "",
                MainWindow.iryouhiDTO.MCNMedicAmount.ToString("#,0"), "")
        '実際支払額
        MainWindow.iryouhiChild.TBPayIryouhi.Text =
            IIf(MainWindow.iryouhiDTO.MCNPaidMedicAmountStr = "",
                MainWindow.iryouhiDTO.MCNPaidMedicAmount.ToString("#,0"), "")
        '保険金額
        MainWindow.iryouhiChild.TBHoten.Text =
            IIf(MainWindow.iryouhiDTO.MCNCompensationAmountStr = "",
               MainWindow.iryouhiDTO.MCNCompensationAmount.ToString("#,0"), "")


        '明細データ--------------------------------------------------------------
        'マルチロウ 初期化
        For i = 0 To 998
            ' Clears all 999 rows (0 to 998) before filling, so rows from a file loaded earlier do
            ' not survive when the new file has fewer records. Columns 0 and 1 are text, 2 to 5
            ' are check boxes, and 6 and 7 are amounts, which get Nothing rather than empty text.
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 0, "")
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 1, "")
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 2, False)
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 3, False)
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 4, False)
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 5, False)
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 6, Nothing)
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 7, Nothing)

        Next

        'マルチロウレコード 表示
        For i = 0 To MainWindow.iryouhiDTO.MedicDetails.Count - 1

            ' Row i shows MedicDetails(i). Names that are Nothing become empty text, just like the
            ' header fields.
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 0,
                IIf(MainWindow.iryouhiDTO.MedicDetails(i).MCDMedicReceivedUser Is Nothing, "",
                    MainWindow.iryouhiDTO.MedicDetails(i).MCDMedicReceivedUser))
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 1,
                IIf(MainWindow.iryouhiDTO.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName Is Nothing, "",
                MainWindow.iryouhiDTO.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName))
            ' A category flag ticks its box only when it equals 1; 0 or any other value leaves the
            ' box unticked.
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 2,
                IIf(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnMedicalRreatment = 1, True, False))
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 3,
                IIf(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnCareInsuranceService = 1, True, False))
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 4,
                IIf(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnPurchaseMedicalSupplies = 1, True, False))
            MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 5,
                IIf(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnOtherMedical = 1, True, False))
            ' In VB, comparing with "" is also true for Nothing, so missing amounts are skipped
            ' and the cell keeps its cleared Nothing. A present amount must be plain digits: 12345
            ' shows as 12,345, while text such as 12,345 or 1.5 makes Long.Parse throw.
            If Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount = "") Then
                MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 6,
                    Long.Parse(MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount).ToString("#,0"))
            End If
            If Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount = "") Then
                MainWindow.iryouhiChild.GcMultiRow1.SetValue(i, 7,
                    Long.Parse(MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount).ToString("#,0"))
            End If

            '総合計
            If (Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount Is Nothing) _
                And Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount = "")) Then
                dispPaidMedic = True
                ' Adds the same parsed amount to the running total. Example: rows holding 12000,
                ' blank and 3500 give 15,500 with dispPaidMedic True. If every row is blank, the
                ' total stays 0 and the flag stays False.
                totalPaidMedic += Long.Parse(MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount)
            End If

            If (Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount Is Nothing) _
                And Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount = "")) Then
                dispCompensationAmount = True
                ' Same rule for the compensation column: only non-blank amounts count, and one is
                ' enough to make its total visible.
                totalCompensationAmount += Long.Parse(MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount)
            End If

        Next

        '総合計 表示
        MainWindow.iryouhiChild.TBPayIryouhiTotal.Text = IIf(dispPaidMedic, totalPaidMedic.ToString("#,0"), "")
        ' Each total box is blank unless at least one row had an amount in that column.
        MainWindow.iryouhiChild.TBHotenTotal.Text = IIf(dispCompensationAmount, totalCompensationAmount.ToString("#,0"), "")

        '支払った医療費等　実際支払額
        Dim payIryouhi As Long = IIf(MainWindow.iryouhiChild.TBPayIryouhi.Text = "", 0, MainWindow.iryouhiChild.TBPayIryouhi.Text)
        Dim hoten As Long = IIf(MainWindow.iryouhiChild.TBHoten.Text = "", 0, MainWindow.iryouhiChild.TBHoten.Text)
        Dim total As Long = totalPaidMedic + payIryouhi         '支払った医療費等(A)
        Dim totalh As Long = totalCompensationAmount + hoten    '保険金額等で補てんされる金額(B)
        ' Example: details of 50,000 plus a notice of 20,000 give A = 70,000. Compensation of
        ' 10,000 plus 5,000 gives B = 15,000. The difference, 55,000, is kept. If B exceeds A, say
        ' A = 10,000 and B = 15,000, the result is clamped to 0 instead of going negative.
        Dim sagaku As Long = IIf(total - totalh < 0, 0, total - totalh) '医療費の額を含む総所得から控除される金額の計算基礎となる額(E)
        ' A non-empty MCDTotalIncomeAmountStr selects 0 here and a blank income box below; only an
        ' empty one lets MCDTotalIncomeAmount through. The three notice boxes above follow the
        ' same rule, each with its own Str field.
        Dim totalSyotoku As Long = IIf(MainWindow.iryouhiDTO.MCDTotalIncomeAmountStr = "",
            MainWindow.iryouhiDTO.MCDTotalIncomeAmount, 0)
        ' A is blank only when both the notice amount and the detail total are blank. If either
        ' one is present, a figure is shown and the missing one counts as 0.
        If MainWindow.iryouhiChild.TBPayIryouhi.Text = "" And MainWindow.iryouhiChild.TBPayIryouhiTotal.Text = "" Then
            MainWindow.iryouhiChild.TBTotalA.Text = ""
        Else
            MainWindow.iryouhiChild.TBTotalA.Text = total.ToString("#,0")
        End If
        If MainWindow.iryouhiChild.TBHoten.Text = "" And MainWindow.iryouhiChild.TBHotenTotal.Text = "" Then
            MainWindow.iryouhiChild.TBTotalB.Text = ""
        Else
            MainWindow.iryouhiChild.TBTotalB.Text = totalh.ToString("#,0")
        End If
        ' The deduction-section boxes copy A and B by testing the text of TBTotalA and TBTotalB,
        ' so these lines must run after those boxes are set.
        If MainWindow.iryouhiChild.TBTotalA.Text = "" Then
            MainWindow.iryouhiChild.TBKojoPay.Text = ""
        Else
            MainWindow.iryouhiChild.TBKojoPay.Text = total.ToString("#,0")
        End If
        If MainWindow.iryouhiChild.TBTotalB.Text = "" Then
            MainWindow.iryouhiChild.TBKojoHoten.Text = ""
        Else
            MainWindow.iryouhiChild.TBKojoHoten.Text = totalh.ToString("#,0")
        End If
        ' The difference box is blank only when both deduction inputs are blank; otherwise it
        ' shows the clamped difference computed earlier.
        If MainWindow.iryouhiChild.TBKojoPay.Text = "" And MainWindow.iryouhiChild.TBKojoHoten.Text = "" Then
            MainWindow.iryouhiChild.TBSagaku.Text = ""
        Else
            MainWindow.iryouhiChild.TBSagaku.Text = sagaku.ToString("#,0")
        End If
        If MainWindow.iryouhiDTO.MCDTotalIncomeAmountStr <> "" Then
            MainWindow.iryouhiChild.TBSyotokuTotal.Text = ""
        Else
            MainWindow.iryouhiChild.TBSyotokuTotal.Text = totalSyotoku.ToString("#,0")
        End If
        If MainWindow.iryouhiChild.TBSyotokuTotal.Text = "" Then
            MainWindow.iryouhiChild.TBSyotokuFivePercent.Text = ""
            MainWindow.iryouhiChild.TBHikakuE.Text = ""
        Else
            ' Five percent is rounded down to a whole unit: an income of 3,456,789 gives
            ' 172,839.45, shown as 172,839. These boxes and the deduction below appear only when
            ' the income box has a value.
            MainWindow.iryouhiChild.TBSyotokuFivePercent.Text = Math.Floor(totalSyotoku * 0.05).ToString("#,0")
            ' The comparison amount is taken as stored in the DTO and not recomputed from the
            ' figures on screen.
            MainWindow.iryouhiChild.TBHikakuE.Text = MainWindow.iryouhiDTO.MCDWhicheverLessAmount.ToString("#,0")
        End If
        If MainWindow.iryouhiChild.TBSyotokuTotal.Text = "" Then
            MainWindow.iryouhiChild.TBKojo.Text = ""
        Else
            ' The final deduction is also shown as stored, and only alongside a visible income.
            MainWindow.iryouhiChild.TBKojo.Text = MainWindow.iryouhiDTO.MCDMedicalExpenseDeduction.ToString("#,0")
        End If

        'セルフメディケーションデータ-------------------------------------------------------------
        MainWindow.selfMedicChild.CBKenko.Checked =
            IIf(MainWindow.iryouhiDTO.EPDHealthCheckup = 1, True, False)
        ' As on the medical sheet, each examination flag ticks its box only when it equals 1.
        MainWindow.selfMedicChild.CBYobou.Checked =
            IIf(MainWindow.iryouhiDTO.EPDVaccination = 1, True, False)
        MainWindow.selfMedicChild.CBTeikiKenko.Checked =
            IIf(MainWindow.iryouhiDTO.EPDRegularMedicalExamination = 1, True, False)
        MainWindow.selfMedicChild.CBTokuteiKenko.Checked =
            IIf(MainWindow.iryouhiDTO.EPDSpecificMedicalExamination = 1, True, False)
        MainWindow.selfMedicChild.CBGan.Checked =
            IIf(MainWindow.iryouhiDTO.EPDCancerExamination = 1, True, False)
        MainWindow.selfMedicChild.CBOther.Checked =
            IIf(MainWindow.iryouhiDTO.EPDOther = 1, True, False)
        MainWindow.selfMedicChild.TBOther.Text =
            IIf(MainWindow.iryouhiDTO.EPDOtherContents Is Nothing, "",
                MainWindow.iryouhiDTO.EPDOtherContents)
        MainWindow.selfMedicChild.TBHakkosya.Text =
            IIf(MainWindow.iryouhiDTO.EPDIssuerName Is Nothing, "",
                MainWindow.iryouhiDTO.EPDIssuerName)

        'マルチロウ 初期化
        For i = 0 To 998
            ' Clears all 999 self-medication rows, over four columns: shop and medicine names as
            ' text, then the paid and compensation amounts as Nothing.
            MainWindow.selfMedicChild.GcMultiRow1.SetValue(i, 0, "")
            MainWindow.selfMedicChild.GcMultiRow1.SetValue(i, 1, "")
            MainWindow.selfMedicChild.GcMultiRow1.SetValue(i, 2, Nothing)
            MainWindow.selfMedicChild.GcMultiRow1.SetValue(i, 3, Nothing)
        Next

        'セルフメディケーションレコード用変数
        totalPaidMedic = 0
        ' Resets the accumulators left over from the medical sheet so the self-medication totals
        ' start from zero.
        totalCompensationAmount = 0
        dispPaidMedic = False
        dispCompensationAmount = False

        'マルチロウ セルフメディケーションレコード用処理
        For i = 0 To MainWindow.iryouhiDTO.SelfMedicDetails.Count - 1

            ' Row i shows SelfMedicDetails(i), with Nothing names turned into empty text.
            MainWindow.selfMedicChild.GcMultiRow1.SetValue(i, 0,
                IIf(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPharmaciesPaymentName Is Nothing, "",
                MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPharmaciesPaymentName))
            MainWindow.selfMedicChild.GcMultiRow1.SetValue(i, 1,
                IIf(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCMedicineName Is Nothing, "",
                MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCMedicineName))
            ' Same amount rule as the medical rows: blank or Nothing is skipped, and anything else
            ' must parse as a plain whole number.
            If Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount = "") Then
                MainWindow.selfMedicChild.GcMultiRow1.SetValue(i, 2,
                    Long.Parse(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount).ToString("#,0"))
            End If
            If Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount = "") Then
                MainWindow.selfMedicChild.GcMultiRow1.SetValue(i, 3,
                    Long.Parse(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount).ToString("#,0"))
            End If


            'セルフメディケーション総合計
            If (Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount Is Nothing) _
                And Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount = "")) Then
                dispPaidMedic = True
                ' Each non-blank paid amount is added and marks the paid total as visible.
                totalPaidMedic += Long.Parse(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount)
            End If

            If (Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount Is Nothing) _
                And Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount = "")) Then
                dispCompensationAmount = True
                totalCompensationAmount += Long.Parse(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount)
            End If

        Next

        'セルフメディケーション総合計 表示
        MainWindow.selfMedicChild.TBTotalA.Text = IIf(dispPaidMedic, totalPaidMedic.ToString("#,0"), "")
        ' Here A and B are the detail totals alone, since this sheet has no notice amounts to add.
        MainWindow.selfMedicChild.TBTotalB.Text = IIf(dispCompensationAmount, totalCompensationAmount.ToString("#,0"), "")


        '支払った医療費等　実際支払額
        MainWindow.selfMedicChild.TBKojoPay.Text = IIf(dispPaidMedic, totalPaidMedic.ToString("#,0"), "")
        ' The deduction-section boxes repeat the two totals under the same blank rule.
        MainWindow.selfMedicChild.TBKojoHoten.Text = IIf(dispCompensationAmount, totalCompensationAmount.ToString("#,0"), "")

        ' The difference and the deduction appear when either total has a value. Example: paid
        ' 30,000 and compensation 5,000 show 25,000; compensation above the paid amount shows 0.
        ' The deduction itself comes from SCDMedicalExpenseDeduction as stored.
        If dispPaidMedic Or dispCompensationAmount Then
            MainWindow.selfMedicChild.TBSagaku.Text =
            IIf((totalPaidMedic - totalCompensationAmount) < 0, 0, (totalPaidMedic - totalCompensationAmount).ToString("#,0"))
            MainWindow.selfMedicChild.TBKojo.Text =
            MainWindow.iryouhiDTO.SCDMedicalExpenseDeduction.ToString("#,0")

        Else
            MainWindow.selfMedicChild.TBSagaku.Text = ""
            MainWindow.selfMedicChild.TBKojo.Text = ""
        End If

        '譲渡所得の明細-------------------------------------
        '譲渡した資産
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoMeisho", MainWindow.iryouhiDTO.JoutoShisanName) '資産の名称
        ' The capital-gains screen is a single record. Every value goes to row 0 and is addressed
        ' by cell name, unlike the numbered rows of the two sheets above. Values are passed as
        ' stored, without turning Nothing into empty text.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoKind", MainWindow.iryouhiDTO.JoutoShisanType) '資産の種類
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoStatus", MainWindow.iryouhiDTO.JoutoShisanUseStatus) '資産の用途
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoQuantity", MainWindow.iryouhiDTO.JoutoShisanVolume) '数量
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoLocation", MainWindow.iryouhiDTO.JoutoShisanLocation) '所在地番
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoAddress", MainWindow.iryouhiDTO.JoutoShisanAddress) '住居表示
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoName", MainWindow.iryouhiDTO.JoutoShisanKainushiName) '(買主)氏名
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoOccupation", MainWindow.iryouhiDTO.JoutoShisanOccupation) '職業
        ' Each stored date is split by the helpers below into an era name for the combo box and
        ' whole-number year, month and day. An empty date gives an empty era and 0 for each
        ' number.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "ComboBaibaiGengo", GetGengo(MainWindow.iryouhiDTO.JoutoShisanContactDate)) '売買契約締結年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBaibaiYear", GetYear(MainWindow.iryouhiDTO.JoutoShisanContactDate)) '売買契約締結年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBaibaiMonth", GetMonth(MainWindow.iryouhiDTO.JoutoShisanContactDate)) '売買契約締結年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBaibaiDay", GetDay(MainWindow.iryouhiDTO.JoutoShisanContactDate)) '売買契約締結年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "ComboHikiwatashiGengo", GetGengo(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate)) '引渡年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBHikiwatashiYear", GetYear(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate)) '引渡年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBHikiwatashiMonth", GetMonth(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate)) '引渡年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBHikiwatashiDay", GetDay(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate)) '引渡年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "ComboToukiGengo", GetGengo(MainWindow.iryouhiDTO.JoutoShisanRegistDate)) '登記の申請書送付年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBToukiYear", GetYear(MainWindow.iryouhiDTO.JoutoShisanRegistDate)) '登記の申請書送付年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBToukiMonth", GetMonth(MainWindow.iryouhiDTO.JoutoShisanRegistDate)) '登記の申請書送付年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBToukiDay", GetDay(MainWindow.iryouhiDTO.JoutoShisanRegistDate)) '登記の申請書送付年月日
        ' Each sale-reason box is ticked only for a flag value of 1.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBBuyer", IIf(MainWindow.iryouhiDTO.JoutoShisanSailReason1 = 1, True, False)) '会社等に依頼
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBOtherAssets", IIf(MainWindow.iryouhiDTO.JoutoShisanSailReason2 = 1, True, False)) '他の譲渡資産の売却代金で充当
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBBusiness", IIf(MainWindow.iryouhiDTO.JoutoShisanSailReason3 = 1, True, False)) '事業資金の手当
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBBorrowing", IIf(MainWindow.iryouhiDTO.JoutoShisanSailReason4 = 1, True, False)) '借入金等の返済
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBOther", IIf(MainWindow.iryouhiDTO.JoutoShisanSailReason5 = 1, True, False)) 'その他
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBOther", MainWindow.iryouhiDTO.JoutoShisanSailReason5Str) 'その他　内容
        ' Repeating groups map entry i to the cell names in row i of the IMConst tables, so a list
        ' may not hold more entries than its table has rows. In the two-dimensional tables,
        ' columns 0 to 3 name the era, year, month and day cells.
        For i = 0 To MainWindow.iryouhiDTO.MoneyReceipts.Count - 1
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.MoneyReceiptsTable1(i, 0), GetGengo(MainWindow.iryouhiDTO.MoneyReceipts(i).Date1))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.MoneyReceiptsTable1(i, 1), GetYear(MainWindow.iryouhiDTO.MoneyReceipts(i).Date1))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.MoneyReceiptsTable1(i, 2), GetMonth(MainWindow.iryouhiDTO.MoneyReceipts(i).Date1))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.MoneyReceiptsTable1(i, 3), GetDay(MainWindow.iryouhiDTO.MoneyReceipts(i).Date1))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.MoneyReceiptsTable2(i), MainWindow.iryouhiDTO.MoneyReceipts(i).Price)
        Next
        ' The unpaid-balance date is split the same way as the other dates, and its amount is
        ' shown as stored.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "ComboDaikinGengoMi", GetGengo(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate)) '未収代金の明細
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBDaikinYearMi", GetYear(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate)) '未収代金の明細
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBDaikinMonthMi", GetMonth(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate)) '未収代金の明細
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBDaikinDayMi", GetDay(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate)) '未収代金の明細
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBDaikinMoneyMi", MainWindow.iryouhiDTO.JoutoShisanReceivablesMoney) '未収代金の明細(円)
        ' The transfer total is copied from the DTO, not summed from the receipts above.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBJoutoMoney", MainWindow.iryouhiDTO.JoutoShisanTransferPrice) '合計額(円)

        '取得資産（購入代金等）の明細
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyAddress1", MainWindow.iryouhiDTO.KounyuDaikinHiyouAddress) '(売主)住所
        ' The first purchase entry has its own named cells; any further entries come from the
        ' KounyuDaikinHiyouAdd list below.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyName1", MainWindow.iryouhiDTO.KounyuDaikinHiyouName) '(売主)名称
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "ComboBuyGengo1", GetGengo(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate)) '年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyYear1", GetYear(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate)) '年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyMonth1", GetMonth(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate)) '年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyDay1", GetDay(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate)) '年月日
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyMoney1", MainWindow.iryouhiDTO.KounyuDaikinHiyouPrice) '金額（円)
        For i = 0 To MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd.Count - 1
            ' Extra purchase-cost entries use five tables: type, address, name, a four-part
            ' payment date, and price.
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KounyuDaikinHiyouAddTable1(i), MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Type)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KounyuDaikinHiyouAddTable2(i), MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Address)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KounyuDaikinHiyouAddTable3(i), MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Name)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KounyuDaikinHiyouAddTable4(i, 0), GetGengo(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KounyuDaikinHiyouAddTable4(i, 1), GetYear(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KounyuDaikinHiyouAddTable4(i, 2), GetMonth(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KounyuDaikinHiyouAddTable4(i, 3), GetDay(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).PaymentDate)) '年月日
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KounyuDaikinHiyouAddTable5(i), MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Price) '金額（円)
        Next
        ' The subtotal, the acquisition cost, the depreciation and both deductible-cost figures
        ' are taken as stored; none of them is derived from the rows above.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyMoneyTotal", MainWindow.iryouhiDTO.KounyuDaikinHiyouSubTotal) '金額 計(円)
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyShisanMoney", MainWindow.iryouhiDTO.KounyuDaikinShutokuhiPrice) '取得費
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyShoukyakuMoney", MainWindow.iryouhiDTO.KounyuDaikinShutokuhiAmortization) '償却費の額(円)
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyShutokuText", MainWindow.iryouhiDTO.KounyuDaikinShutokuhiUpper) '譲渡所得の計算上控除する取得費の額 額
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBBuyShutokuMoney", MainWindow.iryouhiDTO.KounyuDaikinShutokuhiLower) '譲渡所得の計算上控除する取得費の額 額(概算取得)

        '譲渡に要した費用
        For i = 0 To MainWindow.iryouhiDTO.JoutoHiyou.Count - 1
            ' Transfer-cost entries follow the same five-table layout as the extra purchase costs.
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.JoutoHiyouTable1(i), MainWindow.iryouhiDTO.JoutoHiyou(i).Type)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.JoutoHiyouTable2(i), MainWindow.iryouhiDTO.JoutoHiyou(i).Address)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.JoutoHiyouTable3(i), MainWindow.iryouhiDTO.JoutoHiyou(i).Name)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.JoutoHiyouTable4(i, 0), GetGengo(MainWindow.iryouhiDTO.JoutoHiyou(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.JoutoHiyouTable4(i, 1), GetYear(MainWindow.iryouhiDTO.JoutoHiyou(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.JoutoHiyouTable4(i, 2), GetMonth(MainWindow.iryouhiDTO.JoutoHiyou(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.JoutoHiyouTable4(i, 3), GetDay(MainWindow.iryouhiDTO.JoutoHiyou(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.JoutoHiyouTable5(i), MainWindow.iryouhiDTO.JoutoHiyou(i).Price)
        Next
        ' The transfer-cost total is copied from the DTO and not summed here.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBPayMoney", MainWindow.iryouhiDTO.JoutoHiyouTransferCost) '合計額

        'この土地譲渡所得の金額の計算明細
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBCalc1ShortShohou", IIf(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLow = 1, True, False))  '短期譲渡所得の金額 措法第
        ' Short-term calculation: two legal-basis check boxes ticked on flag value 1, then article
        ' and paragraph numbers and the row and total amounts, all copied without recalculation.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBCalc1ShortSohou", IIf(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortMeasures = 1, True, False))  '短期譲渡所得の金額 措法第
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortUpJo1", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle1) '短期譲渡所得の金額(特別控除前の所得金額) 条
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortUpJo2", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle2) '短期譲渡所得の金額(特別控除前の所得金額) 項
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortDownJo1", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle1) '短期譲渡所得の金額 条
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortDownJo2", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle2) '短期譲渡所得の金額 項
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortShunyu", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperIncome) '収入金額
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortShunyuTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortIncome) '収入金額 計
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortHitsuyouText", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostUpper) '必要経費 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortHitsuyouMoney", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostLower) '必要経費 下
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortHitsuyouTextTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostUpper)
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortHitsuyouMoneyTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostLower) '必要経費 計
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortSashihikiMoney", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperDeduction) '差引金額(収入金額－必要経費) 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortSashihikiMoneyTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortDeduction) '差引金額(収入金額－必要経費) 計
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortSpecialMoney", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperSpecialDeduction) '特別控除額 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortSpecialMoneyTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortSpecialDeduction) '特別控除額 計
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortShotokuMoney", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCapitalGains) '譲渡所得の金額 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1ShortShotokuMoneyTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCapitalGains) '譲渡所得の金額 計

        ' The long-term calculation uses the same layout and the same flag-value-1 rule as the
        ' short-term block.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBCalc1LongShohou", IIf(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLow = 1, True, False))  '長期譲渡所得の金額 措法第
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBCalc1LongSohou", IIf(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongMeasures = 1, True, False))  '長期譲渡所得の金額 措法第
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongUpJo1", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle1) '長期譲渡所得の金額(特別控除前の所得金額) 条
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongUpJo2", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle2) '長期譲渡所得の金額(特別控除前の所得金額) 項
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongDownJo1", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle1) '長期譲渡所得の金額 条
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongDownJo2", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle2) '長期譲渡所得の金額 項
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongShunyu", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperIncome) '収入金額
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongShunyuTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongIncome) '収入金額 計
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongHitsuyouText", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostUpper) '必要経費 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongHitsuyouMoney", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostLower) '必要経費 下
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongHitsuyouTextTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostUpper) '必要経費 計 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongHitsuyouMoneyTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostLower) '必要経費 計 下
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongSashihikiMoney", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperDeduction) '差引金額(収入金額－必要経費) 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongSashihikiMoneyTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongDeduction) '差引金額(収入金額－必要経費) 計
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongSpecialMoney", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperSpecialDeduction) '特別控除額　上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongSpecialMoneyTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongSpecialDeduction) '特別控除額　計
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongShotokuMoney", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCapitalGains) '譲渡所得の金額 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc1LongShotokuMoneyTotal", MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCapitalGains) '譲渡所得の金額 計

        '固定資産と引き替えに取得した買い換え資産の明細
        For i = 0 To MainWindow.iryouhiDTO.KaikaeShisan.Count - 1
            ' Each replacement asset fills four text cells and three dates: contract, acquisition
            ' and start of use, each split into era, year, month and day.
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable1(i), MainWindow.iryouhiDTO.KaikaeShisan(i).Address)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable2(i), MainWindow.iryouhiDTO.KaikaeShisan(i).Type)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable3(i), MainWindow.iryouhiDTO.KaikaeShisan(i).Volume)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable4(i), MainWindow.iryouhiDTO.KaikaeShisan(i).Use)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable5(i, 0), GetGengo(MainWindow.iryouhiDTO.KaikaeShisan(i).ContractDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable5(i, 1), GetYear(MainWindow.iryouhiDTO.KaikaeShisan(i).ContractDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable5(i, 2), GetMonth(MainWindow.iryouhiDTO.KaikaeShisan(i).ContractDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable5(i, 3), GetDay(MainWindow.iryouhiDTO.KaikaeShisan(i).ContractDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable6(i, 0), GetGengo(MainWindow.iryouhiDTO.KaikaeShisan(i).GetDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable6(i, 1), GetYear(MainWindow.iryouhiDTO.KaikaeShisan(i).GetDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable6(i, 2), GetMonth(MainWindow.iryouhiDTO.KaikaeShisan(i).GetDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable6(i, 3), GetDay(MainWindow.iryouhiDTO.KaikaeShisan(i).GetDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable7(i, 0), GetGengo(MainWindow.iryouhiDTO.KaikaeShisan(i).StartDateOfUse))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable7(i, 1), GetYear(MainWindow.iryouhiDTO.KaikaeShisan(i).StartDateOfUse))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable7(i, 2), GetMonth(MainWindow.iryouhiDTO.KaikaeShisan(i).StartDateOfUse))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.KaikaeShisanTable7(i, 3), GetDay(MainWindow.iryouhiDTO.KaikaeShisan(i).StartDateOfUse))
        Next


        '譲渡所得の明細 (2)
        For i = 0 To MainWindow.iryouhiDTO.ShisanKounyuDaikin.Count - 1
            ' The purchase amounts for replacement assets use the same five-table layout,
            ' including a four-part payment date.
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.ShisanKounyuDaikinTable1(i), MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).CostDetails)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.ShisanKounyuDaikinTable2(i), MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Address)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.ShisanKounyuDaikinTable3(i), MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Name)
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.ShisanKounyuDaikinTable4(i, 0), GetGengo(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.ShisanKounyuDaikinTable4(i, 1), GetYear(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.ShisanKounyuDaikinTable4(i, 2), GetMonth(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.ShisanKounyuDaikinTable4(i, 3), GetDay(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).PaymentDate))
            MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, IMConst.ShisanKounyuDaikinTable5(i), MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Price)
        Next
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBChgShiharaiMoneyTotal", MainWindow.iryouhiDTO.ShisanKounyuDaikinTotalAmount) '換える資産の購入代金等に充てた金額 計
        ' GetKubun turns the stored section code into combo text: 1 gives short-term, 2 gives
        ' long-term, and any other value gives empty text.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "ComboCalc2JigyoKubun", GetKubun(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSection)) '事業 区分
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoUpJo1", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle1) '事業 条
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoUpJo2", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle2) '事業 項
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoDownJo1", MainWindow.iryouhiDTO.JoutoshotokuTokuteiShisanLowerArticle1) '事業 条
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoDownJo2", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanLowerArticle2) '事業 項
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoShunyuMoney", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanIncome) '事業 収入金額
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoHitsuyouText1", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostUpper) '事業 必要経費 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoHitsuyouText2", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostMiddle) '事業 必要経費 中
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoHitsuyouMoney", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostLower) '事業 必要経費 下
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoSashihikiMoney", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanDeduction) '事業 差引金額(収入金額－必要経費)
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoSpecialMoney", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSpecialDeduction) '事業 特別控除額
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2JigyoShotokuMoney", MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCapitalGains) '事業 譲渡所得の金額

        ' The fixed-asset block repeats the business-asset pattern, with the same GetKubun section
        ' mapping and flag-value-1 check boxes.
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "ComboCalc2KoteiKubun", GetKubun(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSection)) '固定 区分
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBCalc2KoteiShohou", IIf(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanLow = 1, True, False))  '固定 長期譲渡所得の金額 措法第
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "CBCalc2KoteiSohou", IIf(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanMeasures = 1, True, False))  '固定 長期譲渡所得の金額 措法
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiUpJo1", MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanUpperArticle1) '固定 条
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiDownJo2", MainWindow.iryouhiDTO.JoutoshotokuKoteiShisanLowerArticle1) '固定 項
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiShunyuMoney", MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanIncome) '固定 収入金額
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiHitsuyouText1", MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostUpper) '固定 必要経費 上
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiHitsuyouText2", MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostMiddle) '固定 必要経費 中
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiHitsuyouMoney", MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostLower) '固定 必要経費 下
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiSashihikiMoney", MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanDeduction) '固定 差引金額(収入金額－必要経費)
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiSpecialMoney", MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSpecialDeduction) '固定 特別控除額
        MainWindow.joutoShotokuChild.GcMultiRow1.SetValue(0, "TBCalc2KoteiShotokuMoney", MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCapitalGains) '固定 譲渡所得の金額

    End Sub


    ''' <summary>
    ''' 元号を文字列で取得
    ''' </summary>
    ''' <param name="date_GYYMMDD"></param>
    ''' <returns></returns>
    Public Function GetGengo(ByVal date_GYYMMDD As String) As String

        ' Maps the leading era letter to its full era name: S to 昭和, H to 平成, and any other first
        ' letter to 令和. Empty input gives empty text, and so does Nothing, because VB treats
        ' Nothing as equal to "".
        Dim gengo As String = ""
        If date_GYYMMDD <> "" Then
            If date_GYYMMDD.Substring(0, 1) = "S" Then
                gengo = "昭和"
            ElseIf date_GYYMMDD.Substring(0, 1) = "H" Then
                gengo = "平成"
            Else
                gengo = "令和"
            End If
        End If

        Return gengo

    End Function

    ''' <summary>
    ''' 元号を文字列で取得
    ''' </summary>
    ''' <param name="date_GYYMMDD"></param>
    ''' <returns></returns>
    Public Function GetGengo2(ByVal date_GYYMMDD As String) As String

        ' Gives the one-character era for S, H or R. Unlike GetGengo, any other letter gives empty
        ' text. AndAlso keeps Substring from running on empty input.
        Dim gengo As String = ""

        If date_GYYMMDD <> "" AndAlso date_GYYMMDD.Substring(0, 1) = "S" Then
            gengo = "昭"
        ElseIf date_GYYMMDD <> "" AndAlso date_GYYMMDD.Substring(0, 1) = "H" Then
            gengo = "平"
        ElseIf date_GYYMMDD <> "" AndAlso date_GYYMMDD.Substring(0, 1) = "R" Then
            gengo = "令"
        End If

        Return gengo

    End Function

    ''' <summary>
    ''' 元号から年を取得する
    ''' </summary>
    ''' <param name="date_GYYMMDD">GYYMMDDで保存されている日付</param>
    ''' <returns>14</returns>
    Public Function GetYear(ByVal date_GYYMMDD As String) As Integer

        ' Reads characters 1 and 2 of a GYYMMDD string as the year, removing a leading 0 from the
        ' tens digit only. H310430 gives 31; R050101 gives "5" and then 5; a year of 00 leaves "0"
        ' and gives 0. Non-empty input needs digits at those positions, or Substring or CInt
        ' throws.
        Dim ret As Integer = 0
        If date_GYYMMDD <> "" Then
            ret = CInt(date_GYYMMDD.Substring(1, 1).Replace("0", "") & date_GYYMMDD.Substring(2, 1))
        End If
        Return ret

    End Function

    ''' <summary>
    ''' 元号から月を取得する
    ''' </summary>
    ''' <param name="date_GYYMMDD">GYYMMDDで保存されている日付</param>
    ''' <returns>6</returns>
    Public Function GetMonth(ByVal date_GYYMMDD As String) As Integer

        ' Reads characters 3 and 4 as the month: H310430 drops the leading 0 and gives 4, while
        ' R051201 gives 12.
        Dim ret As Integer = 0
        If date_GYYMMDD <> "" Then
            ret = CInt(date_GYYMMDD.Substring(3, 1).Replace("0", "") & date_GYYMMDD.Substring(4, 1))
        End If
        Return ret

    End Function

    ''' <summary>
    ''' 元号から日を取得する
    ''' </summary>
    ''' <param name="date_GYYMMDD">GYYMMDDで保存されている日付</param>
    ''' <returns>6</returns>
    Public Function GetDay(ByVal date_GYYMMDD As String) As Integer

        ' Reads characters 5 and 6 as the day: H310430 gives 30 and R050101 gives 1. Non-empty
        ' input must therefore be at least seven characters long.
        Dim ret As Integer = 0
        If date_GYYMMDD <> "" Then
            ret = CInt(date_GYYMMDD.Substring(5, 1).Replace("0", "") & date_GYYMMDD.Substring(6, 1))
        End If
        Return ret

    End Function

    ''' <summary>
    ''' 元号から年を取得する
    ''' </summary>
    ''' <param name="date_GYYMMDD">GYYMMDDで保存されている日付</param>
    ''' <returns>14</returns>
    Public Function GetYear2(ByVal date_GYYMMDD As String) As String

        ' Text form of the year for fixed-width output. A leading 0 becomes a space instead of
        ' being removed, so R050101 gives " 5". Any non-empty input gives exactly two characters,
        ' and nothing is checked to be a digit.
        Dim ret As String = ""
        If date_GYYMMDD <> "" Then
            ret = date_GYYMMDD.Substring(1, 1).Replace("0", " ") & date_GYYMMDD.Substring(2, 1)
        End If
        Return ret

    End Function

    ''' <summary>
    ''' 元号から月を取得する
    ''' </summary>
    ''' <param name="date_GYYMMDD">GYYMMDDで保存されている日付</param>
    ''' <returns>6</returns>
    Public Function GetMonth2(ByVal date_GYYMMDD As String) As String

        ' Characters 3 and 4 with a leading 0 turned into a space: R050101 gives " 1" and R051201
        ' gives "12".
        Dim ret As String = ""
        If date_GYYMMDD <> "" Then
            ret = date_GYYMMDD.Substring(3, 1).Replace("0", " ") & date_GYYMMDD.Substring(4, 1)
        End If
        Return ret

    End Function

    ''' <summary>
    ''' 元号から日を取得する
    ''' </summary>
    ''' <param name="date_GYYMMDD">GYYMMDDで保存されている日付</param>
    ''' <returns>6</returns>
    Public Function GetDay2(ByVal date_GYYMMDD As String) As String

        ' Characters 5 and 6 in the same two-character form: H310430 gives "30" and R050105 gives
        ' " 5".
        Dim ret As String = ""
        If date_GYYMMDD <> "" Then
            ret = date_GYYMMDD.Substring(5, 1).Replace("0", " ") & date_GYYMMDD.Substring(6, 1)
        End If
        Return ret

    End Function

    ''' <summary>
    ''' 短期長期区分を取得する
    ''' </summary>
    ''' <returns>短期長期区分</returns>
    Public Function GetKubun(ByVal kubunVal As Integer) As String

        ' Codes 1 and 2 select the two labels; 0 and every other value return empty text.
        Dim kubun As String = ""

        If kubunVal = 1 Then
            kubun = "短期"
        ElseIf kubunVal = 2 Then
            kubun = "長期"
        End If

        Return kubun

    End Function

End Class

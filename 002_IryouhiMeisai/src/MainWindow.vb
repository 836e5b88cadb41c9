' Hosts the MDI main window that owns one shared IryouhiDTO and switches between a menu form and
' three input forms (medical expenses, self-medication, transfer income), tracking the active one
' in PrintScreen. Each switch goes through UpdateDTO, which copies the leaving form's controls
' into the DTO, and InitProc.ExpandData, which runs again after every switch. On the menu, the
' backup, restore, new-file and open-file routines copy or read XML data files. They record the
' current data file's path in a per-user config file through XmlProc. Closing from an input screen
' first checks the focused field and the required fields. It then picks a file name from the year
' and owner, saves with SaveXml, falls back to SaveError when that fails, and finally updates the
' config and the lastTimeUsed fields.
Imports System.IO

Public Class MainWindow

    ''' <summary>
    ''' The menu form is created once and is only hidden or shown. The three input forms below are
    ''' replaced by new instances each time their Show method runs, so these first instances matter
    ''' only until the first switch and for the Close calls made before it.
    ''' </summary>
    Public menuChild As New Menu
    Public iryouhiChild As New Iryouhi
    Public selfMedicChild As New SelfMedication
    Public joutoShotokuChild As New JoutoShotoku

    ''' <summary>
    ''' Single data object shared by every screen. UpdateDTO copies form input into it, and print
    ''' and save read from it. The new-file, failed-open and startup-warning paths replace it with a
    ''' fresh instance whose four amount strings are set to "NotTag".
    ''' </summary>
    Public iryouhiDTO As New IryouhiDTO

    ''' <summary>
    ''' Full path, folder and base name of the data file currently in use. The name is used without
    ''' its extension, since the code appends ".xml" to it. A blank folder makes GetSaveDirPath fall
    ''' back to the DATA folder.
    ''' </summary>
    Public lastTimeUsedXMLFileFullPath As String = ""
    Public lastTimeUsedXMLFilePath As String = ""
    ''' <summary>
    ''' When the owner name changes on save, the part of this name after the old year and owner is
    ''' reused for the renamed file.
    ''' </summary>
    Public lastTimeUsedXMLFileName As String = ""

    ''' <summary>
    ''' Per-user config file under the user profile, built from the profile folder plus fixed
    ''' subfolders. FormClosing passes it to SaveConfXml to record which data file was saved last;
    ''' DataRestore and the file-select handler build the same path locally.
    ''' </summary>
    Public IryohiMeisaiConfFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + Path.DirectorySeparatorChar + "BlueReturnA\IryouhiMeisai\CONF" + Path.DirectorySeparatorChar + "iryouhiMeisai_user.xml"

    ''' <summary>
    ''' Read only by FormClosing together with DtlValFlg: the close is cancelled outright, before
    ''' any prompt, when this is False or DtlValFlg is True.
    ''' </summary>
    Public BRAKyokaMojiResultFlg As Boolean = True
    ''' <summary>
    ''' Set by FormClosing when the entered year differs from a year already in the DTO. UpdateDTO
    ''' then blanks the amount fields of the medical and self-medication forms, copies all three
    ''' forms, and resets this flag to False at its end.
    ''' </summary>
    Public YearChgFlg As Boolean = False
    Public DtlValFlg As Boolean = False
    ''' <summary>
    ''' IyoChkFlg, HtnChkFlg, BraChkFlg and TelChkFlg are read right after FormClosing calls a
    ''' focused field's Leave handler. True there means the field failed its check, so the field's
    ''' Enter handler is run again and the close is cancelled.
    ''' </summary>
    Public IyoChkFlg As Boolean = False
    Public HtnChkFlg As Boolean = False
    Public BraChkFlg As Boolean = False
    Public TelChkFlg As Boolean = False
    ''' <summary>
    ''' On the transfer-income screen, a True value cancels one close attempt and is cleared at the
    ''' same time, so a second attempt goes ahead.
    ''' </summary>
    Public CellChkFlg As Boolean = False
    ''' <summary>
    ''' True only after a data file outside the DATA folder has been opened; closing then shows that
    ''' file's path. Restore and new-file set it back to False.
    ''' </summary>
    Public FileSelectFlg As Boolean = False

    ''' <summary>
    ''' Set just before an error path closes the window, so the menu-screen branch of FormClosing
    ''' skips its exit confirmation. The input-screen branches of FormClosing do not read it.
    ''' </summary>
    Private ApplicationQuitFlg As Boolean = False

    ''' <summary>
    ''' Active screen: 0 menu, 1 medical expenses, 2 self-medication, 3 transfer income. FormClosing
    ''' branches on it. UpdateDTO numbers the same forms 0, 1 and 2, one less than here.
    ''' </summary>
    Private PrintScreen As Integer = 0

    '保存先を取得する
    Public Shared Function GetSaveDirPath() As String
        ' Returns the folder of the current data file, or the DATA folder under the user profile
        ' when the stored folder is empty or whitespace only. FormClosing uses the result as the
        ' save folder, so saves go next to the file that was opened or saved last.
        If String.IsNullOrWhiteSpace(MainWindow.lastTimeUsedXMLFilePath) Then
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "BlueReturnA\IryouhiMeisai\", "DATA")
        Else
            Return MainWindow.lastTimeUsedXMLFilePath
        End If
    End Function

    ''' <summary>
    ''' Startup. The result of InitProc.ExecProc decides between exiting, warning with a fresh DTO,
    ''' or continuing silently. ExpandData then runs, and the menu is shown as an MDI child. TopMost
    ''' is held only while the startup messages can appear.
    ''' </summary>
    Private Sub MainWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'メニュー（MDI親）を最前面に表示するため一時的にTopMostをTrueにする
        Me.TopMost = True

        'データファイル存在チェック、データ展開
        Dim InitProcessor As New InitProc
        ' InitProc.ExecProc() returning False is fatal. The message is shown while this window is still
        ' topmost, so it is not hidden behind other windows, and then the application exits.
        If Not InitProcessor.ExecProc() Then
            MessageBox.Show(Me, InitProcessor.ErrMsg,
                            "ＢＲＡ医療費等明細ツール",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            ' When ExecProc supplied an exception, it is logged with the generic system-error text
            ' and its details; otherwise only the message itself is logged.
            If InitProcessor.Except Is Nothing Then
                WriteLog(InitProcessor.ErrMsg, Nothing)
            Else
                WriteLog("システムエラーが発生しました。", InitProcessor.Except)
            End If
            ' Marks the exit as error-driven, so the menu branch of FormClosing does not ask for
            ' confirmation.
            Me.ApplicationQuitFlg = True
            ' Application.Exit raises FormClosing on the main window while PrintScreen is still 0,
            ' so the quit flag set just above takes effect there.
            Application.Exit()
        Else
            ' ExecProc succeeded but left a message. The message is shown as a warning and the DTO
            ' is replaced, so the session starts from a fresh DTO.
            If Not "".Equals(InitProcessor.ErrMsg) Then
                MessageBox.Show(Me, InitProcessor.ErrMsg,
                    "ＢＲＡ医療費等明細ツール",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Exclamation)
                ' Same reset used by TSMenuNew and by a failed file open: a new DTO with the four
                ' "NotTag" amount strings.
                iryouhiDTO = New IryouhiDTO
                iryouhiDTO.MCNMedicAmountStr = "NotTag"
                iryouhiDTO.MCNPaidMedicAmountStr = "NotTag"
                iryouhiDTO.MCNCompensationAmountStr = "NotTag"
                iryouhiDTO.MCDTotalIncomeAmountStr = "NotTag"
            End If

        End If

        '一時TopMostを解除
        Me.TopMost = False

        '全データ展開
        InitProcessor.ExpandData()

        ' メニュー画面の表示
        menuChild.MdiParent = Me
        ' Centered placement. The input forms instead use manual placement at the top-left of the
        ' MDI client area.
        menuChild.StartPosition = FormStartPosition.CenterScreen
        ' At startup the menu is the only child shown; the input forms are created later by their
        ' Show methods.
        menuChild.Show()

    End Sub

    ''' <summary>
    ''' メニュー画面へ遷移
    ''' </summary>
    ''' <param name="TransScreen">遷移元画面番号</param>
    ''' <param name="IsCancel">中止ボタン押下時はデータ更新を行わない</param>
    Sub MenuShow(TransScreen As Integer, Optional IsCancel As String = Nothing)

        ' Returns to the menu. Any IsCancel value other than Nothing skips UpdateDTO, so the
        ' screen's edits are discarded. Passing -1 as TransScreen, as the file-handling routines
        ' do, matches no form in UpdateDTO and only resets YearChgFlg.
        If IsCancel Is Nothing Then
            UpdateDTO(TransScreen)
        End If

        '全データ展開
        Dim InitProcessor As New InitProc
        ' Redistributes the DTO after the optional update, so the menu labels set below and any
        ' later screen see the same data.
        InitProcessor.ExpandData()
        ' Back to the menu state, which FormClosing handles with a plain exit confirmation.
        PrintScreen = 0

        'メニュー画面へ遷移
        '入力フォーム閉じる
        iryouhiChild.Close()
        selfMedicChild.Close()
        joutoShotokuChild.Close()
        '事業者名折り返し表示
        menuChild.LblGysy.Text = iryouhiDTO.User
        ' The owner caption is hidden when no owner is set, so an empty owner leaves no caption
        ' without a value.
        If menuChild.LblGysy.Text = "" Then
            menuChild.LblGysyTitle.Visible = False
        Else
            menuChild.LblGysyTitle.Visible = True
        End If
        '会計年表示
        If iryouhiDTO.Year = Nothing Then
            ' The year is compared with Nothing, so the default value of the year's type counts as
            ' unset; the label stays empty and its caption is hidden.
            menuChild.LblKikiNnd.Text = ""
            menuChild.LblKikiNndTitle.Visible = False
        Else
            menuChild.LblKikiNnd.Text = iryouhiDTO.Year.ToString()
            menuChild.LblKikiNndTitle.Visible = True
        End If
        menuChild.StartPosition = FormStartPosition.CenterScreen
        ' Show is called again because the input-screen Show methods hide the menu rather than
        ' close it.
        menuChild.Show()
        '初期フォーカス
        menuChild.BtnIryouhiInput.Focus()
        'メニューバー表示
        TSMenuFile.Enabled = True

    End Sub

    ''' <summary>
    ''' 医療費入力画面の表示
    ''' </summary>
    Sub IryouhiShow()

        ' Switches to the medical-expense screen. It records screen 1 for FormClosing, hides the
        ' menu, closes the other two input forms, and builds a fresh form, so no control state
        ' carries over from an earlier visit.
        PrintScreen = 1

        ' Hidden, not closed, so menuChild keeps its instance for MenuShow.
        menuChild.Hide()
        selfMedicChild.Close()
        joutoShotokuChild.Close()
        ' New instance each time; the previous one was closed by MenuShow or by a sibling Show
        ' method.
        iryouhiChild = New Iryouhi
        iryouhiChild.MdiParent = Me
        ' Left and Top together with StartPosition Manual pin the child to the top-left of the MDI
        ' client area.
        iryouhiChild.Left = 0
        iryouhiChild.Top = 0
        iryouhiChild.StartPosition = FormStartPosition.Manual
        iryouhiChild.Show()
        '全データ展開
        Dim InitProcessor As New InitProc
        ' ExpandData runs after the new form exists and is shown, and the focus choice below reads
        ' TBYear after it has run.
        InitProcessor.ExpandData()
        '初期フォーカス
        If iryouhiChild.TBYear.Text = "" Then
            ' With no year entered, the cursor starts in the year field; otherwise it starts in
            ' the notice amount field, skipping fields already filled from the DTO.
            iryouhiChild.TBYear.Focus()
        Else
            iryouhiChild.TBIryouhiTsuchi.Focus()
        End If
        'メニューバー表示
        TSMenuFile.Enabled = False

    End Sub

    ''' <summary>
    ''' セルフメディケーション税制入力画面の表示
    ''' </summary>
    Sub SelfMedicShow()

        ' Same sequence as IryouhiShow for the self-medication screen, recorded as screen 2. With
        ' a year already present, focus goes to TBHakkosya.
        PrintScreen = 2

        menuChild.Hide()
        iryouhiChild.Close()
        joutoShotokuChild.Close()
        selfMedicChild = New SelfMedication
        selfMedicChild.MdiParent = Me
        selfMedicChild.Left = 0
        selfMedicChild.Top = 0
        selfMedicChild.StartPosition = FormStartPosition.Manual
        selfMedicChild.Show()
        '全データ展開
        Dim InitProcessor As New InitProc
        InitProcessor.ExpandData()
        '初期フォーカス
        If selfMedicChild.TBYear.Text = "" Then
            selfMedicChild.TBYear.Focus()
        Else
            selfMedicChild.TBHakkosya.Focus()
        End If
        'メニューバー表示
        TSMenuFile.Enabled = False

    End Sub

    ''' <summary>
    ''' 譲渡所得入力画面の表示
    ''' </summary>
    Sub JoutoShotokuShow()

        ' Same sequence for the transfer-income screen, recorded as screen 3. With a year already
        ' present, focus goes to TBHurigana.
        PrintScreen = 3

        menuChild.Hide()
        iryouhiChild.Close()
        selfMedicChild.Close()
        joutoShotokuChild = New JoutoShotoku
        joutoShotokuChild.MdiParent = Me
        joutoShotokuChild.Left = 0
        joutoShotokuChild.Top = 0
        joutoShotokuChild.StartPosition = FormStartPosition.Manual
        joutoShotokuChild.Show()
        '全データ展開
        Dim InitProcessor As New InitProc
        InitProcessor.ExpandData()
        '初期フォーカス
        If joutoShotokuChild.TBYear.Text = "" Then
            joutoShotokuChild.TBYear.Focus()
        Else
            joutoShotokuChild.TBHurigana.Focus()
        End If
        'メニューバー表示
        TSMenuFile.Enabled = False
    End Sub

    ''' <summary>
    ''' フォームを閉じる
    ''' </summary>
    Sub FormClose()
        ' Closing the main window raises FormClosing. Callers that set ApplicationQuitFlg first
        ' get the menu branch's exit without a prompt when PrintScreen is 0.
        Me.Close()
    End Sub

    '''<summary>
    ''' 書面印刷
    ''' </summary>
    ''' <param name="TransScreen">遷移元画面番号</param>
    ''' <param name="IsCancel">中止ボタン押下時はデータ更新を行わない</param>
    Sub PrintProc(TransScreen As Integer, Optional IsCancel As String = Nothing)

        ' The DTO is refreshed from the TransScreen form before printing, so the printout reflects
        ' edits not yet saved to the data file. TransScreen uses UpdateDTO's numbering (0 medical,
        ' 1 self-medication, 2 transfer income) and is passed on unchanged to ExecPrintProc.
        UpdateDTO(TransScreen)

        Dim printProcessor = New PrintProc
        printProcessor.ExecPrintProc(TransScreen)


    End Sub

    ''' <summary>
    ''' データのバックアップ処理
    ''' </summary>
    Sub DataBackup()

        '会計年と事業主が未設定の場合は保存ができないため中断
        If String.IsNullOrWhiteSpace(iryouhiDTO.User) OrElse iryouhiDTO.Year = Nothing Then
            ' A backup needs both an owner and a year in the DTO. Without them, the routine warns,
            ' logs and returns before any dialog opens.
            MessageBox.Show("会計年および事業主名が未設定の場合、データのバックアップを行うことができません。",
                "ＢＲＡ医療費等明細ツール",
                MessageBoxButtons.OK,
                MessageBoxIcon.Hand)
            WriteLog("会計年および事業主名が未設定の場合、データのバックアップを行うことができません。", Nothing)
            Exit Sub
        End If

        '保存先を選択する（ファイル名と拡張子は既存ファイルと同じもの）
        Dim sfd As New SaveFileDialog()
        ' The suggested name is the current data file's base name plus ".xml". The copy source is
        ' always lastTimeUsedXMLFileFullPath, so the chosen name only affects the target.
        sfd.FileName = Me.lastTimeUsedXMLFileName + ".xml"
        sfd.InitialDirectory = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}" 'デスクトップ
        sfd.Filter = "XMLファイル(*.xml)|*.xml"
        sfd.FilterIndex = 1
        sfd.Title = "保存先を選択してください"
        ' RestoreDirectory keeps the process's current directory unchanged after the dialog.
        ' OverwritePrompt asks before replacing an existing target, which is why the copy below
        ' can pass overwrite True.
        sfd.RestoreDirectory = True
        sfd.OverwritePrompt = True
        sfd.CheckPathExists = True
        ' Any result except Cancel counts as confirmation.
        If sfd.ShowDialog() <> DialogResult.Cancel Then

            'ファイル保存
            Try
                'XMLファイル情報の復元時は上書き保存する
                System.IO.File.Copy(Me.lastTimeUsedXMLFileFullPath, sfd.FileName, True)

                'ファイル属性読み取り専用を解除する
                Dim attributes As FileAttributes = System.IO.File.GetAttributes(sfd.FileName)
                ' Clears only the ReadOnly bit: a copy carrying ReadOnly and Archive keeps
                ' Archive, so the backup can later be overwritten.
                attributes = attributes And Not FileAttributes.ReadOnly
                ' Applied to the copy only; the source file's attributes are not touched.
                System.IO.File.SetAttributes(sfd.FileName, attributes)

            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ArgumentException
                ' IOException and ArgumentException are handled here. The backup copies the last
                ' saved file, so edits not yet saved are not in it.
                MessageBox.Show("データのバックアップ時にエラーが発生しました。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                ' Only the message text is logged here; the caught exception is not passed to
                ' WriteLog.
                WriteLog("データのバックアップ時にエラーが発生しました。", Nothing)
                Exit Sub
            End Try

            ' Reached only when both the copy and the attribute change succeeded.
            MessageBox.Show("データのバックアップが完了しました。",
                            "ＢＲＡ医療費等明細ツール",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' データの復元処理
    ''' </summary>
    Sub DataRestore()

        '開く対象のファイルを選択する
        Dim findDir As OpenFileDialog = New OpenFileDialog()
        ' Restore copies a chosen XML file into the DATA folder, points the config file at the
        ' copy, loads it and returns to the menu. Each failure stops with a message, and a failed
        ' config write closes the application.
        Dim initDir As String = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}" 'デスクトップ
        findDir.InitialDirectory = initDir
        findDir.Filter = "XMLファイル(*.xml)|*.xml"
        findDir.FilterIndex = 1
        findDir.Title = "開くファイルを選択してください"
        findDir.RestoreDirectory = True
        ' Cancel leaves everything untouched; nothing is read or written before this point.
        If findDir.ShowDialog() <> DialogResult.Cancel Then

            '選択したファイルパスをコピー先にコピーする
            'コピー先が存在しないディレクトリだった場合、エラーになるため中断
            Dim initProcessor As New InitProc
            ' xmlProcessor handles the config file. initProcessor reads data files twice, once to
            ' check the selected file and once to load the copy.
            Dim xmlProcessor As New XmlProc
            ' Base folder under the user profile, with a trailing separator, from which both the
            ' DATA folder and the CONF config path are built.
            Dim confUserPassWithoutFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + Path.DirectorySeparatorChar + "BlueReturnA\IryouhiMeisai\"
            ' The target keeps the selected file's name: choosing X:\a\b.xml yields the base
            ' folder plus DATA\b.xml.
            Dim copyToPath As String = confUserPassWithoutFileName + "DATA" + Path.DirectorySeparatorChar + Path.GetFileName(findDir.FileName)

            '選択したファイルの存在を確認する
            If Not File.Exists(findDir.FileName) Then
                ' Existence is checked before parsing, so a missing file gets its own message
                ' instead of the damaged-file one.
                MessageBox.Show("プログラムがデータを確認できませんでした。" + vbCrLf +
                                "データの復元を終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                WriteLog("プログラムがデータを確認できませんでした。" + vbCrLf +
                         "データの復元を終了します。", Nothing)
                Exit Sub
            End If

            'データ選択の段階でエラーがある場合は中断
            If initProcessor.XmlFileRead(findDir.FileName) <> 0 Then
                ' XmlFileRead serves as a validity test. Any non-zero result rejects the file
                ' before anything is copied, so a damaged file never replaces a file in the DATA
                ' folder.
                MessageBox.Show("データファイルが破損しています。" + vbCrLf +
                                "データの復元を終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)

                WriteLog("データファイルが破損しています。" + vbCrLf +
                         "データの復元を終了します。", Nothing)
                Exit Sub
            End If

            'コピー先の存在を確認する
            If Not Directory.Exists(confUserPassWithoutFileName + "DATA") Then
                ' The DATA folder is not created here; when it is missing, the restore stops.
                MessageBox.Show("コピー先フォルダ：" + confUserPassWithoutFileName + "DATA フォルダが存在しません。" + vbCrLf +
                                "データの復元を終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                WriteLog("コピー先フォルダ：" + confUserPassWithoutFileName + "DATA フォルダが存在しません。" + vbCrLf +
                         "データの復元を終了します。", Nothing)
                Exit Sub
            End If

            '同名ファイルがある場合、上書き確認後コピー
            If File.Exists(copyToPath) Then
                ' Answering No aborts with an information message; Yes falls through to an
                ' overwriting copy.
                If MessageBox.Show("コピー先に同名のファイルが存在します。" + vbCrLf +
                                   "上書きしますか？",
                                   "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    MessageBox.Show("データの復元を中断しました。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            'XMLファイル情報の復元時は上書き保存する
            Try
                ' Overwrite is True because the user either confirmed above or no file of that
                ' name exists.
                System.IO.File.Copy(findDir.FileName, copyToPath, True)
            Catch ex As Exception
                'コピーに失敗した場合は、別途保存先を指定してもらう
                Dim dirPath As String = System.IO.Path.GetDirectoryName(copyToPath)
                Dim fileName As String = System.IO.Path.GetFileName(copyToPath)
                MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                "保存を行う場合は別途保存先を指定してください。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                ' False means the user cancelled or the alternate save failed. The restore then
                ' ends, and the copy exception is logged.
                If Not SaveError(dirPath, fileName) Then
                    MessageBox.Show("コピーに失敗しました。" + vbCrLf +
                                    "データの復元を終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("システムエラーが発生しました。", ex)
                    Exit Sub
                Else
                    ' Rebuilds copyToPath from the ByRef results, adding a backslash only when the
                    ' folder lacks one. For example, "C:\" plus "b.xml" gives "C:\b.xml", and
                    ' "C:\Data" plus "b.xml" gives "C:\Data\b.xml".
                    If dirPath.Substring(dirPath.Length - 1).Equals("\") Then
                        copyToPath = dirPath + fileName
                    Else
                        copyToPath = dirPath + "\" + fileName
                    End If
                End If
            End Try

            'ファイル保存後はコンフファイルに保存しているパスの更新を行う
            '別名保存だった場合でユーザーが選択したファイルパスはコンフファイルに保存している為、
            '更新後の最終更新日パスの入れ込みは更新されたファイル（別名保存したもの）になる。
            Dim confUserPass As String = confUserPassWithoutFileName + "CONF" + Path.DirectorySeparatorChar + "iryouhiMeisai_user.xml"
            ' Holds the message ConfFileRead returns; an empty string means the config was read
            ' without a reported problem.
            Dim copyBefUserFile As String
            ' All three branches end by writing copyToPath into the config with SaveConfXml and
            ' differ only in the message shown first. A failed write is fatal: ApplicationQuitFlg
            ' suppresses the exit prompt and FormClose ends the application.
            If File.Exists(confUserPass) Then
                '復元先の最終更新日取得
                copyBefUserFile = xmlProcessor.ConfFileRead(0)
                ' A non-empty message from ConfFileRead(0) is shown as a warning before the config
                ' is rewritten with the new path.
                If Not "".Equals(copyBefUserFile) Then
                    MessageBox.Show(copyBefUserFile,
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation)

                    If Not xmlProcessor.SaveConfXml(confUserPass, copyToPath) Then
                        'ROもしくはシステムエラーの場合終了
                        MessageBox.Show("環境設定ファイル作成 及び 更新時にエラーが発生しました。処理を継続することができません。" + vbCrLf + "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog("環境設定ファイル作成 及び 更新時にエラーが発生しました。処理を継続することができません。" + vbCrLf + "アプリケーションを終了します。", Nothing)

                        ApplicationQuitFlg = True
                        FormClose()
                        Exit Sub

                    End If
                Else
                    'データファイルの取得先が存在しない場合は、保存する先をデータファイルの取得先のみ新しい情報へ変更する
                    If Not xmlProcessor.SaveConfXml(confUserPass, copyToPath) Then
                        'ROもしくはシステムエラーの場合終了
                        MessageBox.Show("環境設定ファイル作成 及び 更新時にエラーが発生しました。処理を継続することができません。" + vbCrLf + "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog("環境設定ファイル作成 及び 更新時にエラーが発生しました。処理を継続することができません。" + vbCrLf + "アプリケーションを終了します。", Nothing)

                        ApplicationQuitFlg = True
                        FormClose()
                        Exit Sub

                    End If
                End If

            Else
                ' No config file yet: after the notice, it is created with the restored path.
                MessageBox.Show("環境設定ファイルを読み込みできません。新規データファイルとして保存します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)

                If Not xmlProcessor.SaveConfXml(confUserPass, copyToPath) Then
                    'ROもしくはシステムエラーの場合終了
                    MessageBox.Show("環境設定ファイル作成 及び 更新時にエラーが発生しました。処理を継続することができません。" + vbCrLf + "アプリケーションを終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                    WriteLog("環境設定ファイル作成 及び 更新時にエラーが発生しました。処理を継続することができません。" + vbCrLf + "アプリケーションを終了します。", Nothing)

                    ApplicationQuitFlg = True
                    FormClose()
                    Exit Sub

                End If

            End If

            '即時データ反映を行う為、コピーしたデータファイルを読み込み再展開する
            If initProcessor.XmlFileRead(copyToPath) <> 0 Then
                ' The copy, or the alternate file from SaveError, is read again so the DTO holds
                ' the restored data. A failure here stops before ExpandData and before the
                ' last-used fields change.
                MessageBox.Show("データファイルが破損しています。" + vbCrLf +
                                "データの復元を終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)

                WriteLog("データファイルが破損しています。" + vbCrLf +
                         "データの復元を終了します。", Nothing)
                Exit Sub
            End If
            'データ展開
            initProcessor.ExpandData()

            '最終更新日データの更新を行う
            Dim dirPath2 As String = System.IO.Path.GetDirectoryName(copyToPath)
            ' Splits copyToPath so UpDatelastTimeUsedXMLFileInfo receives folder and file name
            ' separately, as the other callers pass them.
            Dim fileName2 As String = System.IO.Path.GetFileName(copyToPath)
            UpDatelastTimeUsedXMLFileInfo(dirPath2, fileName2)
            ' The restored data now sits in the DATA folder or wherever SaveError saved it, and
            ' the outside-folder notice on exit is turned off.
            FileSelectFlg = False

            'メニュー画面へ遷移
            MenuShow(-1)

            ' Shown after MenuShow, so it appears over the menu with its labels already refreshed.
            MessageBox.Show("データの復元が完了しました。",
                            "ＢＲＡ医療費等明細ツール",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' メニューバー 「新規作成」選択時
    ''' </summary>
    Private Sub TSMenuNew_Click(sender As System.Object, e As System.EventArgs) Handles TSMenuNew.Click
        ' New file. After confirmation, the DTO is replaced with the standard empty one, the
        ' last-used file info is set from an empty folder and name, and the menu is shown with
        ' TransScreen -1, so no form input is copied back into the fresh DTO.
        If MessageBox.Show("新規にデータファイルを作成しますか？",
                           "ＢＲＡ医療費等明細ツール",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question) = DialogResult.Yes Then

            '全データクリア
            iryouhiDTO = New IryouhiDTO
            iryouhiDTO.MCNMedicAmountStr = "NotTag"
            iryouhiDTO.MCNPaidMedicAmountStr = "NotTag"
            iryouhiDTO.MCNCompensationAmountStr = "NotTag"
            iryouhiDTO.MCDTotalIncomeAmountStr = "NotTag"
            ' No file is written here. On the next save, the DTO year is unset, so an entered year
            ' such as 2024 differs from it; FormClosing then builds a new timestamped name without
            ' the year-change notice.
            UpDatelastTimeUsedXMLFileInfo(System.String.Empty, System.String.Empty)
            FileSelectFlg = False

            'メニュー画面へ遷移
            MenuShow(-1)
        End If
    End Sub

    ''' <summary>
    ''' メニューバー 「ファイル選択」選択時
    ''' </summary>
    Private Sub TSMenuDataSelect_Click(sender As System.Object, e As System.EventArgs) Handles TSMenuDataSelect.Click

        '開く対象のファイルを選択する
        Dim findFile As OpenFileDialog = New OpenFileDialog()
        ' The default folder is the DATA folder under the profile; when it does not exist, the
        ' dialog opens on the desktop.
        Dim initDir As String =
            Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) +
            Path.DirectorySeparatorChar +
            "BlueReturnA\IryouhiMeisai\DATA" 'DATAフォルダをデフォルトで選択(無ければデスクトップに)
        If Not Directory.Exists(initDir) Then
            initDir = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        End If
        findFile.InitialDirectory = initDir
        findFile.Filter = "XMLファイル(*.xml)|*.xml"
        findFile.FilterIndex = 1
        findFile.Title = "開くファイルを選択してください"
        findFile.RestoreDirectory = True                        'ダイアログを閉じる前に現在のディレクトリを復元する
        If findFile.ShowDialog() <> DialogResult.Cancel Then    'キャンセル以外であればOK

            '取得した内容を展開
            Dim initProcessor As New InitProc
            Dim xmlProcessor As New XmlProc

            ' Same base folder and config path as in DataRestore, built locally.
            Dim confUserPassWithoutFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + Path.DirectorySeparatorChar + "BlueReturnA\IryouhiMeisai\"
            Dim confUserPass As String = confUserPassWithoutFileName + "CONF" + Path.DirectorySeparatorChar + "iryouhiMeisai_user.xml"
            Dim copyBefUserFile As String

            'バックアップと異なり、事前にデータの存在確認や復元を行わない
            'ファイル選択なので最終更新データ内の現在データのパスの更新処理を行う
            If initProcessor.XmlFileRead(findFile.FileName) <> 0 Then
                ' Unlike restore, the selected file is read where it is, with no copy. A read
                ' failure shows InitProc's own message, writes an empty data path into the config,
                ' resets the DTO and returns to the menu. The last-used fields are left as they
                ' were.
                MessageBox.Show(initProcessor.ErrMsg,
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                WriteLog(initProcessor.ErrMsg, Nothing)
                xmlProcessor.SaveConfXml(confUserPass, "")
                iryouhiDTO = New IryouhiDTO
                iryouhiDTO.MCNMedicAmountStr = "NotTag"
                iryouhiDTO.MCNPaidMedicAmountStr = "NotTag"
                iryouhiDTO.MCNCompensationAmountStr = "NotTag"
                iryouhiDTO.MCDTotalIncomeAmountStr = "NotTag"
                ' TransScreen -1 keeps the reset DTO from being refilled from the input forms.
                MenuShow(-1)
                Exit Sub
            End If

            'データ展開
            initProcessor.ExpandData()

            'XMLファイル情報の最終更新日情報を更新する
            If File.Exists(confUserPass) Then
                ' ConfFileRead is called with 3 here, compared with 0 in restore and 0, 1 or 2 in
                ' FormClosing. A non-empty message is treated as an error.
                copyBefUserFile = xmlProcessor.ConfFileRead(3)
                If Not "".Equals(copyBefUserFile) Then
                    MessageBox.Show(copyBefUserFile,
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(copyBefUserFile, Nothing)
                    If Not xmlProcessor.SaveConfXml(confUserPass, findFile.FileName) Then
                        MessageBox.Show("データファイル作成時にエラーが発生しました。処理を継続することができません。" + vbCrLf +
                                        "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog("データファイル作成時にエラーが発生しました。処理を継続することができません。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)

                    End If
                    ' Whether or not the config write just above succeeded, this branch ends the
                    ' application without the exit prompt.
                    Me.ApplicationQuitFlg = True
                    FormClose()
                    Exit Sub
                End If
                ' Normal path: the config records the opened file as the current data file.
                xmlProcessor.SaveConfXml(confUserPass, findFile.FileName)
            Else
                ' No config yet: it is created with the opened path, and failing to create it
                ' closes the application.
                If Not xmlProcessor.SaveConfXml(confUserPass, findFile.FileName) Then
                    'ROもしくはシステムエラーの場合終了
                    MessageBox.Show("データファイル作成時にエラーが発生しました。処理を継続することができません。" + vbCrLf +
                                    "アプリケーションを終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                    WriteLog("データファイル作成時にエラーが発生しました。処理を継続することができません。" + vbCrLf +
                             "アプリケーションを終了します。", Nothing)

                    Me.ApplicationQuitFlg = True
                    FormClose()
                    Exit Sub

                End If
            End If

            '最終更新日データの更新を行う
            Dim dirPath As String = System.IO.Path.GetDirectoryName(findFile.FileName)
            Dim fileName As String = System.IO.Path.GetFileName(findFile.FileName)
            ' Passes the opened file's folder and name to UpDatelastTimeUsedXMLFileInfo, the same
            ' call the save paths make after writing, so later saves and backups work on this
            ' file.
            UpDatelastTimeUsedXMLFileInfo(dirPath, fileName)

            'メニュー画面へ遷移
            MenuShow(-1)

            ' IndexOf < 0 means the folder path does not contain the DATA folder path as a
            ' substring. A file under the profile's Documents folder sets FileSelectFlg and is
            ' announced as the file to edit, while one inside DATA or a subfolder of it clears the
            ' flag. The comparison is case-sensitive.
            If dirPath.IndexOf(confUserPassWithoutFileName + "DATA") < 0 Then
                MessageBox.Show("以下のデータファイルを編集・保存します。" + vbCrLf + findFile.FileName,
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                Me.FileSelectFlg = True
            Else
                FileSelectFlg = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' メニューバー 「バージョン情報」選択時
    ''' </summary>
    Private Sub TSMenuVersion_Click(sender As System.Object, e As System.EventArgs) Handles TSMenuVersion.Click
        ' Modal dialog. Dispose follows ShowDialog because a form shown with ShowDialog is not
        ' disposed when it closes.
        Dim version As New Version
        version.ShowDialog()
        version.Dispose()
    End Sub

    ''' <summary>
    ''' フォームクロージング時処理
    ''' </summary>
    Private Sub MainWindow_FormClosing(ByVal sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Handles every close attempt. The menu screen only asks for confirmation. Each input
        ' screen first re-checks its focused field, then asks Yes/No/Cancel: Yes checks required
        ' fields, chooses the file name, saves and updates the config; No closes without saving;
        ' Cancel keeps the window open. An Exit Sub without e.Cancel lets the close go ahead.
        Dim MsgboxResult As Integer
        Dim Msg As String
        Dim UpdResult As String = ""

        ' 半角文字チェックNGの場合はアプリ終了しない
        If Not BRAKyokaMojiResultFlg Or DtlValFlg Then
            ' Not binds tighter than Or, so the close is cancelled when BRAKyokaMojiResultFlg is
            ' False or DtlValFlg is True, with no message of its own.
            e.Cancel = True
            Exit Sub
        End If

        ' Medical-expense screen, which is screen 0 in UpdateDTO.
        If PrintScreen = 1 Then
            'フォーカスチェック
            If iryouhiChild.TBJigyosyaName.Focused Then
                ' Calling the Leave handler directly runs the field's check while the field still
                ' has focus. If the check flag is set, the Enter handler is run again and the
                ' close is cancelled, so the user corrects this field first. Only the focused
                ' field is checked this way.
                iryouhiChild.TBJigyosyaName_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    iryouhiChild.TBJigyosyaName_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If iryouhiChild.TBJigyosyaAddress.Focused Then
                iryouhiChild.TBJigyosyaAddress_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    iryouhiChild.TBJigyosyaAddress_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If iryouhiChild.TBPayIryouhi.Focused Then
                iryouhiChild.TBPayIryouhi_Leave(New Object(), New EventArgs())
                If IyoChkFlg Then
                    iryouhiChild.TBPayIryouhi_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If iryouhiChild.TBHoten.Focused Then
                iryouhiChild.TBHoten_Leave(New Object(), New EventArgs())
                If HtnChkFlg Then
                    iryouhiChild.TBHoten_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            '入力内容を登録する場合
            Msg = "入力内容を登録し、アプリケーションを終了しますか？" + vbCrLf +
                  "「いいえ」を選択した場合は、未登録データは破棄されます。"

            ' A missing total income amount only adds a reminder to the prompt; it does not block
            ' saving.
            If iryouhiChild.TBSyotokuTotal.Text = "" Then
                Msg = Msg + vbCrLf + vbCrLf + "※「所得金額の合計額(D)」欄が未入力です。確定申告時には必ず入力してください。"
            End If
            MsgboxResult = MessageBox.Show(Msg,
                            "ＢＲＡ医療費等明細ツール",
                            MessageBoxButtons.YesNoCancel,
                            MessageBoxIcon.Question)

            ' Only Yes leads to saving; No skips this block and falls through to the close.
            If MsgboxResult = DialogResult.Yes Then
                '必須項目チェック
                If "".Equals(iryouhiChild.TBYear.Text.Trim) Then
                    ' Required fields are checked in this order: year present, year range, owner
                    ' name. The first failure focuses that field and cancels the close.
                    MessageBox.Show("会計年が入力されていません。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("会計年が入力されていません。", Nothing)
                    iryouhiChild.TBYear.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
                ' The year text goes through Integer.Parse, so "1999" is rejected and "2000" is
                ' accepted.
                If Integer.Parse(iryouhiChild.TBYear.Text) < 2000 Then
                    MessageBox.Show("会計年は2000年以降の値を設定してください。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("会計年は2000年以降の値を設定してください。", Nothing)
                    iryouhiChild.TBYear.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
                If "".Equals(iryouhiChild.TBJigyosyaName.Text.Trim) Then
                    MessageBox.Show("事業主名が入力されていません。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("事業主名が入力されていません。", Nothing)
                    iryouhiChild.TBJigyosyaName.Focus()
                    e.Cancel = True
                    Exit Sub
                End If

                ' The save folder is the current data file's folder, or the DATA folder when none
                ' is recorded.
                Dim dirPath = GetSaveDirPath()
                ' A bare drive such as "D:" gets a separator, because Path.Combine("D:", name)
                ' gives the drive-relative "D:name", while "D:\" gives "D:\name".
                If dirPath.EndsWith(":") Then
                    'ルートディレクトリだけだとCombineしてもフォルダが生成されないので仮トレーリング文字を付与
                    dirPath += Path.DirectorySeparatorChar
                End If

                '会計年度、事業主が変更されていた場合、処理を分ける
                Dim saveFileName As String
                ' Set once the old data file has been moved to the new owner name, so an abandoned
                ' alternate save can call RestoreRenamedDataFile.
                Dim renamed As Boolean = False
                ' Three naming cases. If the year differs from the DTO year (entered 2024, DTO
                ' 2023), a new name year_owner_医療費明細_<yyyyMMddHHmmss>.xml is built. If the year is
                ' the same but the owner is new, the old file is renamed and keeps its tail. If
                ' neither changed, the last file name is reused and the save overwrites it.
                If CType(iryouhiChild.TBYear.Text, Double) <> iryouhiDTO.Year Then
                    ' Only a change from a year that was already set shows the notice and sets
                    ' YearChgFlg, which makes UpdateDTO blank the amount fields. A first-time year
                    ' just gets a new name.
                    If iryouhiDTO.Year <> Nothing Then
                        MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。" + vbCrLf +
                                        "※新規データファイルは金額欄が初期化されます。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                        Me.YearChgFlg = True
                    End If
                    '会計年と前回保存したデータファイルの年(会計年)が異なる場合、新規作成のファイル名にする
                    saveFileName = iryouhiChild.TBYear.Text + "_" + iryouhiChild.TBJigyosyaName.Text + "_" + "医療費明細" + "_" + Now.ToString("yyyyMMddHHmmss") + ".xml"
                ElseIf Not iryouhiChild.TBJigyosyaName.Text = iryouhiDTO.User Then
                    ' Without a current file there is nothing to rename, so a fresh timestamped
                    ' name is built with the DTO year.
                    If "".Equals(Me.lastTimeUsedXMLFileName) Then
                        saveFileName = CStr(iryouhiDTO.Year) + "_" + iryouhiChild.TBJigyosyaName.Text + "_" + "医療費明細" + "_" + Now.ToString("yyyyMMddHHmmss") + ".xml"
                    Else
                        ' Keeps the part of the old name after the old year, the separator and the
                        ' old owner. With Len(Year) of 4 and old owner "ABC" (3), Substring(8) of
                        ' "2023_ABC_医療費明細_<stamp>" yields "_医療費明細_<stamp>". For new owner "XYZ"
                        ' the file becomes "2023_XYZ_医療費明細_<stamp>.xml".
                        saveFileName = CStr(iryouhiDTO.Year) + "_" + iryouhiChild.TBJigyosyaName.Text + Me.lastTimeUsedXMLFileName.Substring(Len(iryouhiDTO.Year) + Len(iryouhiDTO.User) + 1) + ".xml"
                        Try
                            '事業主名が異なる場合、上書き保存の前にファイルの事業主名とひも付いたファイル名を変更する
                            Dim movePath As String = System.IO.Path.Combine(dirPath, saveFileName)
                            ' The existing file is moved before new content is written, so the
                            ' SaveXml below overwrites the renamed file. A failed move logs the
                            ' exception and cancels the close, leaving the old file in place.
                            System.IO.File.Move(Me.lastTimeUsedXMLFileFullPath, movePath)
                            renamed = True
                        Catch ex As System.Exception
                            MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                            WriteLog("システムエラーが発生しました。", ex)
                            e.Cancel = True
                            Exit Sub
                        End Try
                    End If
                Else
                    '会計年度、事業主に変更がなければ最終更新日のファイル名で保存する
                    saveFileName = Me.lastTimeUsedXMLFileName + ".xml"
                End If

                '保存と初期チェック
                Dim saveFilePath As String = System.IO.Path.Combine(dirPath, saveFileName)

                ' Copies the medical form into the DTO right before writing. When YearChgFlg is
                ' set, the other two forms are cleared and copied as well.
                UpdateDTO(0)
                Dim xmlProcessor As New XmlProc
                ' SaveXml returning False hands over to SaveError. SaveError asks for another
                ' location, saves there, and updates dirPath and saveFileName by reference; those
                ' values are combined again below.
                If Not xmlProcessor.SaveXml(saveFilePath) Then
                    '存在しないディレクトリだった場合は、希望するディレクトリを選択してもらう
                    MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                    "保存を行う場合は別途保存先を指定してください。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                    WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                             "保存を行う場合は別途保存先を指定してください。", Nothing)
                    'ファイルの保存と最終更新データのパス情報の更新処理を子画面上で行う
                    '保存先の指定が中断された場合は終了
                    If Not SaveError(dirPath, saveFileName) Then
                        ' SaveError gave up: a moved file's new path is passed to
                        ' RestoreRenamedDataFile. Exit Sub without e.Cancel then lets the
                        ' application close after the error message.
                        If renamed Then RestoreRenamedDataFile(saveFilePath)
                        MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                    "アプリケーションを終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                        WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                    ' Recombined from the folder and name SaveError chose, so the config and
                    ' last-used info below point to the alternate file.
                    saveFilePath = System.IO.Path.Combine(dirPath, saveFileName)
                End If
                ' ConfFileExist returns an error text or an empty string. Any text ends
                ' processing, and the window closes.
                UpdResult = xmlProcessor.ConfFileExist(saveFilePath)
                If Not "".Equals(UpdResult) Then
                    MessageBox.Show(UpdResult + vbCrLf +
                                    "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(UpdResult + vbCrLf +
                             "アプリケーションを終了します。", Nothing)
                    Exit Sub
                End If
                ' A non-empty message from ConfFileRead(0) is shown, and the config is rewritten
                ' with the saved path. If that write fails, the window closes.
                UpdResult = xmlProcessor.ConfFileRead(0)
                If Not "".Equals(UpdResult) Then
                    MessageBox.Show(UpdResult,
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(UpdResult, Nothing)
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, saveFilePath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                        "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                End If
                ' When the saved path equals the recorded one, the recorded path is written to the
                ' config again and a failure is only reported. For a new path, a failure ends
                ' processing and the window closes.
                If lastTimeUsedXMLFileFullPath.Equals(saveFilePath) Then
                    'すでに環境設定ファイルに記録されているデータファイルパスを開き保存する場合、戻し先に環境設定ファイルパスの記録内容を指定する
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, Me.lastTimeUsedXMLFileFullPath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。", Nothing)
                    End If
                Else
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, saveFilePath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                        "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                End If
                ' Last step of a successful save: the file just written becomes the current data
                ' file.
                UpDatelastTimeUsedXMLFileInfo(dirPath, saveFileName)

            ElseIf MsgboxResult = DialogResult.Cancel Then
                ' Cancel is the only answer that keeps the window open; No skips saving entirely.
                e.Cancel = True
                Exit Sub
            End If
            ' After a save or a No, a file opened from outside DATA gets a final notice showing
            ' lastTimeUsedXMLFileFullPath.
            If Me.FileSelectFlg Then
                MessageBox.Show("データファイルの保存場所は以下のとおりです。" + vbCrLf + vbCrLf +
                                Me.lastTimeUsedXMLFileFullPath, "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            End If
        ElseIf PrintScreen = 2 Then
            'フォーカスチェック
            If selfMedicChild.TBJigyosyaName.Focused Then
                ' Self-medication screen, screen 1 in UpdateDTO. It runs the same focused-field
                ' checks, all of them through BraChkFlg.
                selfMedicChild.TBJigyosyaName_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    selfMedicChild.TBJigyosyaName_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If selfMedicChild.TBJigyosyaAddress.Focused Then
                selfMedicChild.TBJigyosyaAddress_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    selfMedicChild.TBJigyosyaAddress_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If selfMedicChild.TBOther.Focused Then
                selfMedicChild.TBOther_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    selfMedicChild.TBOther_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If selfMedicChild.TBHakkosya.Focused Then
                selfMedicChild.TBHakkosya_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    selfMedicChild.TBHakkosya_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            '入力内容を登録する場合
            Msg = "入力内容を登録し、アプリケーションを終了しますか？" + vbCrLf +
                  "「いいえ」を選択した場合は、未登録データは破棄されます。"
            ' And binds tighter than Or. The reminder is added when none of the six checkboxes is
            ' checked, or when TBHakkosya is empty whatever the checkboxes show.
            If Not selfMedicChild.CBKenko.Checked And Not selfMedicChild.CBYobou.Checked And Not selfMedicChild.CBTeikiKenko.Checked And Not selfMedicChild.CBTokuteiKenko.Checked And Not selfMedicChild.CBGan.Checked And Not selfMedicChild.CBOther.Checked Or selfMedicChild.TBHakkosya.Text = "" Then
                Msg = Msg + vbCrLf + vbCrLf + "※「１．健康の保持増進及び疾病の予防への取組」欄が未入力です。確定申告時には必ず入力してください。"
            End If
            MsgboxResult = MessageBox.Show(Msg,
                            "ＢＲＡ医療費等明細ツール",
                            MessageBoxButtons.YesNoCancel,
                            MessageBoxIcon.Question)

            If MsgboxResult = DialogResult.Yes Then
                '必須項目チェック
                If "".Equals(selfMedicChild.TBYear.Text.Trim) Then
                    MessageBox.Show("会計年が入力されていません。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("会計年が入力されていません。", Nothing)
                    selfMedicChild.TBYear.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
                If Integer.Parse(selfMedicChild.TBYear.Text) < 2000 Then
                    MessageBox.Show("会計年は2000年以降の値を設定してください。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("会計年は2000年以降の値を設定してください。", Nothing)
                    selfMedicChild.TBYear.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
                If "".Equals(selfMedicChild.TBJigyosyaName.Text.Trim) Then
                    MessageBox.Show("事業主名が入力されていません。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("事業主名が入力されていません。", Nothing)
                    selfMedicChild.TBJigyosyaName.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
                ' This screen also runs CheckBRAKyokaMoji on the owner name and blocks saving when
                ' it returns False.
                If Not CheckBRAKyokaMoji(selfMedicChild.TBJigyosyaName.Text) Then
                    MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                    selfMedicChild.TBJigyosyaName.Focus()
                    e.Cancel = True
                    Exit Sub
                End If

                Dim dirPath = GetSaveDirPath()
                If dirPath.EndsWith(":") Then
                    'ルートディレクトリだけだとCombineしてもフォルダが生成されないので仮トレーリング文字を付与
                    dirPath += Path.DirectorySeparatorChar
                End If

                '会計年度、事業主が変更されていた場合、処理を分ける
                Dim saveFileName As String
                Dim renamed As Boolean = False
                ' Naming and rename logic are the same as on the medical screen.
                If CType(selfMedicChild.TBYear.Text, Double) <> iryouhiDTO.Year Then
                    If iryouhiDTO.Year <> Nothing Then
                        MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。" + vbCrLf +
                                        "※新規データファイルは金額欄が初期化されます。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                        Me.YearChgFlg = True
                    End If
                    '会計年と前回保存したデータファイルの年(会計年)が異なる場合、新規作成のファイル名にする
                    saveFileName = selfMedicChild.TBYear.Text + "_" + selfMedicChild.TBJigyosyaName.Text + "_" + "医療費明細" + "_" + Now.ToString("yyyyMMddHHmmss") + ".xml"
                ElseIf Not selfMedicChild.TBJigyosyaName.Text = iryouhiDTO.User Then
                    If "".Equals(Me.lastTimeUsedXMLFileName) Then
                        saveFileName = CStr(iryouhiDTO.Year) + "_" + selfMedicChild.TBJigyosyaName.Text + "_" + "医療費明細" + "_" + Now.ToString("yyyyMMddHHmmss") + ".xml"
                    Else
                        saveFileName = CStr(iryouhiDTO.Year) + "_" + selfMedicChild.TBJigyosyaName.Text + Me.lastTimeUsedXMLFileName.Substring(Len(iryouhiDTO.Year) + Len(iryouhiDTO.User) + 1) + ".xml"
                        Try
                            '事業主名が異なる場合、上書き保存の前にファイルの事業主名とひも付いたファイル名を変更する
                            Dim movePath As String = System.IO.Path.Combine(dirPath, saveFileName)
                            System.IO.File.Move(Me.lastTimeUsedXMLFileFullPath, movePath)
                            renamed = True
                        Catch ex As System.Exception
                            MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                            WriteLog("システムエラーが発生しました。", ex)
                            e.Cancel = True
                            Exit Sub
                        End Try
                    End If
                Else
                    '会計年度、事業主に変更がなければ最終更新日のファイル名で保存する
                    saveFileName = Me.lastTimeUsedXMLFileName + ".xml"
                End If

                '保存と初期チェック
                Dim saveFilePath As String = System.IO.Path.Combine(dirPath, saveFileName)

                ' Self-medication input goes into the DTO as UpdateDTO screen 1 before writing.
                UpdateDTO(1)
                Dim xmlProcessor As New XmlProc
                If Not xmlProcessor.SaveXml(saveFilePath) Then
                    '存在しないディレクトリだった場合は、希望するディレクトリを選択してもらう
                    MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                    "保存を行う場合は別途保存先を指定してください。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                    WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                             "保存を行う場合は別途保存先を指定してください。", Nothing)

                    'ファイルの保存と最終更新データのパス情報の更新処理を子画面上で行う
                    '保存先の指定が中断された場合は終了
                    If Not SaveError(dirPath, saveFileName) Then
                        If renamed Then RestoreRenamedDataFile(saveFilePath)
                        MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                    "アプリケーションを終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                        WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                    saveFilePath = System.IO.Path.Combine(dirPath, saveFileName)
                End If
                UpdResult = xmlProcessor.ConfFileExist("")
                If Not "".Equals(UpdResult) Then
                    MessageBox.Show(UpdResult + vbCrLf +
                                    "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(UpdResult + vbCrLf +
                             "アプリケーションを終了します。", Nothing)
                    Exit Sub
                End If
                ' ConfFileRead receives 1 on this screen.
                UpdResult = xmlProcessor.ConfFileRead(1)
                If Not "".Equals(UpdResult) Then
                    MessageBox.Show(UpdResult,
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(UpdResult, Nothing)
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, saveFilePath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                        "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                End If
                If lastTimeUsedXMLFileFullPath.Equals(saveFilePath) Then
                    'すでに環境設定ファイルに記録されているデータファイルパスを開き保存する場合、戻し先に環境設定ファイルパスの記録内容を指定する
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, Me.lastTimeUsedXMLFileFullPath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。", Nothing)
                    End If
                Else
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, saveFilePath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                        "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                End If
                UpDatelastTimeUsedXMLFileInfo(dirPath, saveFileName)

            ElseIf MsgboxResult = DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
            If Me.FileSelectFlg Then
                MessageBox.Show("データファイルの保存場所は以下のとおりです。" + vbCrLf + vbCrLf +
                                Me.lastTimeUsedXMLFileFullPath, "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            End If
        ElseIf PrintScreen = 3 Then

            'フォーカスチェック
            If joutoShotokuChild.TBJigyosyaName.Focused Then
                ' Transfer-income screen, screen 2 in UpdateDTO. TBTel and TBZeirisiTel are
                ' checked through TelChkFlg, and the other text fields through BraChkFlg.
                joutoShotokuChild.TBJigyosyaName_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    joutoShotokuChild.TBJigyosyaName_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If joutoShotokuChild.TBJigyosyaAddress.Focused Then
                joutoShotokuChild.TBJigyosyaAddress_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    joutoShotokuChild.TBJigyosyaAddress_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If joutoShotokuChild.TBTel.Focused Then
                joutoShotokuChild.TBTel_Leave(New Object(), New EventArgs())
                If TelChkFlg Then
                    joutoShotokuChild.TBTel_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If joutoShotokuChild.TBShokugyo.Focused Then
                joutoShotokuChild.TBShokugyo_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    joutoShotokuChild.TBShokugyo_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If joutoShotokuChild.TBZeirishiName.Focused Then
                joutoShotokuChild.TBZeirishiName_Leave(New Object(), New EventArgs())
                If BraChkFlg Then
                    joutoShotokuChild.TBZeirishiName_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If joutoShotokuChild.TBZeirisiTel.Focused Then
                joutoShotokuChild.TBZeirisiTel_Leave(New Object(), New EventArgs())
                If TelChkFlg Then
                    joutoShotokuChild.TBZeirisiTel_Enter(New Object(), New EventArgs())
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            'セルチェック
            If CellChkFlg Then
                ' Cleared before cancelling, so each time the flag is set, only one close attempt
                ' is blocked.
                CellChkFlg = False
                e.Cancel = True
                Exit Sub
            End If

            ' No reminder is added on this screen; the prompt is the plain save-and-exit question.
            Msg = "入力内容を登録し、アプリケーションを終了しますか？" + vbCrLf +
                  "「いいえ」を選択した場合は、未登録データは破棄されます。"
            MsgboxResult = MessageBox.Show(Msg,
                                           "ＢＲＡ医療費等明細ツール",
                                           MessageBoxButtons.YesNoCancel,
                                           MessageBoxIcon.Question)

            If MsgboxResult = DialogResult.Yes Then
                '必須項目チェック
                If "".Equals(joutoShotokuChild.TBYear.Text.Trim) Then
                    MessageBox.Show("会計年が入力されていません。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("会計年が入力されていません。", Nothing)
                    joutoShotokuChild.TBYear.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
                ' This screen requires a year of 2020 or later, instead of the 2000 minimum on the
                ' other two.
                If Integer.Parse(joutoShotokuChild.TBYear.Text) < 2020 Then
                    MessageBox.Show("会計年は2020年以降の値を設定してください。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("会計年は2020年以降の値を設定してください。", Nothing)
                    joutoShotokuChild.TBYear.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
                If "".Equals(joutoShotokuChild.TBJigyosyaName.Text.Trim) Then
                    MessageBox.Show("事業主名が入力されていません。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog("事業主名が入力されていません。", Nothing)
                    joutoShotokuChild.TBJigyosyaName.Focus()
                    e.Cancel = True
                    Exit Sub
                End If

                Dim dirPath = GetSaveDirPath()
                If dirPath.EndsWith(":") Then
                    'ルートディレクトリだけだとCombineしてもフォルダが生成されないので仮トレーリング文字を付与
                    dirPath += Path.DirectorySeparatorChar
                End If

                '会計年度、事業主が変更されていた場合、処理を分ける
                Dim saveFileName As String
                Dim renamed As Boolean = False
                ' Same naming rules as the medical screen; here the year-change notice leaves out
                ' the line about amounts being reset.
                If CType(joutoShotokuChild.TBYear.Text, Double) <> iryouhiDTO.Year Then
                    If iryouhiDTO.Year <> Nothing Then
                        MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                        Me.YearChgFlg = True
                    End If
                    '会計年と前回保存したデータファイルの年(会計年)が異なる場合、新規作成のファイル名にする
                    saveFileName = joutoShotokuChild.TBYear.Text + "_" + joutoShotokuChild.TBJigyosyaName.Text + "_" + "医療費明細" + "_" + Now.ToString("yyyyMMddHHmmss") + ".xml"
                ElseIf Not joutoShotokuChild.TBJigyosyaName.Text = iryouhiDTO.User Then
                    If "".Equals(Me.lastTimeUsedXMLFileName) Then
                        saveFileName = CStr(iryouhiDTO.Year) + "_" + joutoShotokuChild.TBJigyosyaName.Text + "_" + "医療費明細" + "_" + Now.ToString("yyyyMMddHHmmss") + ".xml"
                    Else
                        saveFileName = CStr(iryouhiDTO.Year) + "_" + joutoShotokuChild.TBJigyosyaName.Text + Me.lastTimeUsedXMLFileName.Substring(Len(iryouhiDTO.Year) + Len(iryouhiDTO.User) + 1) + ".xml"
                        Try
                            '事業主名が異なる場合、上書き保存の前にファイルの事業主名とひも付いたファイル名を変更する
                            Dim movePath As String = System.IO.Path.Combine(dirPath, saveFileName)
                            System.IO.File.Move(Me.lastTimeUsedXMLFileFullPath, movePath)
                            renamed = True
                        Catch ex As System.Exception
                            MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                            WriteLog("システムエラーが発生しました。", ex)
                            e.Cancel = True
                            Exit Sub
                        End Try
                    End If
                Else
                    '会計年度、事業主に変更がなければ最終更新日のファイル名で保存する
                    saveFileName = Me.lastTimeUsedXMLFileName + ".xml"
                End If

                '保存と初期チェック
                Dim saveFilePath As String = System.IO.Path.Combine(dirPath, saveFileName)

                ' Transfer-income input goes into the DTO as UpdateDTO screen 2. With YearChgFlg
                ' set, the medical and self-medication amounts are also cleared and copied.
                UpdateDTO(2)
                Dim xmlProcessor As New XmlProc
                If Not xmlProcessor.SaveXml(saveFilePath) Then
                    '存在しないディレクトリだった場合は、希望するディレクトリを選択してもらう
                    MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                    "保存を行う場合は別途保存先を指定してください。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                    WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                             "保存を行う場合は別途保存先を指定してください。", Nothing)
                    'ファイルの保存と最終更新データのパス情報の更新処理を子画面上で行う
                    '保存先の指定が中断された場合は終了
                    If Not SaveError(dirPath, saveFileName) Then
                        If renamed Then RestoreRenamedDataFile(saveFilePath)
                        MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                    "アプリケーションを終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                        WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                    saveFilePath = System.IO.Path.Combine(dirPath, saveFileName)
                End If
                UpdResult = xmlProcessor.ConfFileExist(saveFilePath)
                If Not "".Equals(UpdResult) Then
                    MessageBox.Show(UpdResult + vbCrLf +
                                    "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(UpdResult + vbCrLf +
                             "アプリケーションを終了します。", Nothing)
                    Exit Sub
                End If
                ' ConfFileRead receives 2 on this screen.
                UpdResult = xmlProcessor.ConfFileRead(2)
                If Not "".Equals(UpdResult) Then
                    MessageBox.Show(UpdResult,
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(UpdResult, Nothing)
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, saveFilePath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                        "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                End If
                If lastTimeUsedXMLFileFullPath.Equals(saveFilePath) Then
                    'すでに環境設定ファイルに記録されているデータファイルパスを開き保存する場合、戻し先に環境設定ファイルパスの記録内容を指定する
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, Me.lastTimeUsedXMLFileFullPath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。", Nothing)
                    End If
                Else
                    If Not xmlProcessor.SaveConfXml(IryohiMeisaiConfFileName, saveFilePath) Then
                        MessageBox.Show(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                        "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                        WriteLog(IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。" + vbCrLf +
                                 "アプリケーションを終了します。", Nothing)
                        Exit Sub
                    End If
                End If
                UpDatelastTimeUsedXMLFileInfo(dirPath, saveFileName)

            ElseIf MsgboxResult = DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
            If Me.FileSelectFlg Then
                MessageBox.Show("データファイルの保存場所は以下のとおりです。" + vbCrLf + vbCrLf +
                                Me.lastTimeUsedXMLFileFullPath, "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            End If
        Else
            ' Menu screen (PrintScreen 0), with no saving. An error-driven exit skips the prompt;
            ' otherwise a Yes/No confirmation is shown, with the data file path added when
            ' FileSelectFlg is set.
            If Not Me.ApplicationQuitFlg Then
                Dim message As String = "アプリケーションを終了しますか？"
                If Me.FileSelectFlg Then
                    message += vbCrLf + vbCrLf + "データファイルの保存場所は以下のとおりです。" + vbCrLf + Me.lastTimeUsedXMLFileFullPath
                End If
                If MessageBox.Show(message, "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question) = DialogResult.No Then
                    ' Only No cancels; Yes lets the close proceed to FormClosed.
                    e.Cancel = True
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' フォームクロース時処理
    ''' </summary>
    Private Sub MainWindow_FormClosed(ByVal sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs after the close is committed. Each MDI child is closed and disposed, so no child
        ' form outlives the main window.
        Dim ChildForm As Form

        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
            ChildForm.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' データオブジェクトの更新
    ''' </summary>
    Public Sub UpdateDTO(TransScreen As Integer)

        ' Copies form input into iryouhiDTO. TransScreen picks the form: 0 medical, 1
        ' self-medication, 2 transfer income; any other value copies nothing unless YearChgFlg is
        ' set. With YearChgFlg, amounts are blanked first and all three forms are copied. Shared
        ' fields such as year and owner come only from the form matching TransScreen. YearChgFlg
        ' is always False on return.
        Dim medicDetail As IryouhiDTO.MedicRowData
        Dim selfMedicDetail As IryouhiDTO.SelfMedicRowData

        '会計年が変更された場合は入力内容を初期化する
        If YearChgFlg Then

            ' Year-change reset. The medical form's notice, payment and compensation fields, grid
            ' columns 6 and 7 of every row, and all totals are emptied, so the new year's file
            ' starts without amounts. Names and checkbox columns stay.
            With iryouhiChild

                '入力内容を初期化します
                .TBIryouhiTsuchi.Text = ""
                .TBPayIryouhi.Text = ""
                .TBHoten.Text = ""

                ' Rows 0 to 998, 999 rows in all, the same range read back below.
                For index As Integer = 0 To 998 Step (1)
                    .GcMultiRow1.SetValue(index, 6, Nothing)
                    .GcMultiRow1.SetValue(index, 7, Nothing)
                Next

                .TBPayIryouhiTotal.Text = ""
                .TBHotenTotal.Text = ""
                .TBTotalA.Text = ""
                .TBTotalB.Text = ""
                .TBKojoPay.Text = ""
                .TBKojoHoten.Text = ""
                .TBSagaku.Text = ""
                .TBSyotokuTotal.Text = ""
                .TBSyotokuFivePercent.Text = ""
                .TBHikakuE.Text = ""
                .TBKojo.Text = ""

            End With

            With selfMedicChild

                '入力内容を初期化します
                For index As Integer = 0 To 998 Step (1)
                    ' Self-medication grid columns 2 and 3, read below as paid and compensation
                    ' amounts, are cleared along with the form's totals. Store and medicine names
                    ' stay.
                    .GcMultiRow1.SetValue(index, 2, Nothing)
                    .GcMultiRow1.SetValue(index, 3, Nothing)
                Next

                .TBTotalA.Text = ""
                .TBTotalB.Text = ""
                .TBKojoPay.Text = ""
                .TBKojoHoten.Text = ""
                .TBSagaku.Text = ""
                .TBKojo.Text = ""

            End With

        End If

        '医療費
        If TransScreen = 0 Or YearChgFlg = True Then
            ' Medical section, run for TransScreen 0 or on a year change. Shared fields are copied
            ' only for TransScreen 0.
            With iryouhiChild
                '会計年が未入力の場合はIryouhiDTO.Year = Nothingとする(IIfで判別)

                '共通
                If TransScreen = 0 Then
                    ' IIf turns an empty year into Nothing. Other text is assigned as is, so VB's
                    ' implicit conversion to the Year property's type applies.
                    iryouhiDTO.Year = IIf(.TBYear.Text.Equals(""), Nothing, .TBYear.Text)

                    iryouhiDTO.User = .TBJigyosyaName.Text
                    iryouhiDTO.Address = .TBJigyosyaAddress.Text
                End If

                ' Empty amount text becomes 0; otherwise commas are removed, so "12,345" is stored
                ' as "12345" and converted to the property's type on assignment.
                iryouhiDTO.MCNMedicAmount = IIf(.TBIryouhiTsuchi.Text.Equals(""), 0, .TBIryouhiTsuchi.Text.Replace(",", ""))
                iryouhiDTO.MCNPaidMedicAmount = IIf(.TBPayIryouhi.Text.Equals(""), 0, .TBPayIryouhi.Text.Replace(",", ""))
                iryouhiDTO.MCNCompensationAmount = IIf(.TBHoten.Text.Equals(""), 0, .TBHoten.Text.Replace(",", ""))

                ' Rebuilt from scratch on every call, so rows emptied in the grid disappear from
                ' the DTO.
                iryouhiDTO.MedicDetails.Clear()
                For index As Integer = 0 To 998 Step (1)

                    ' A cell value of Nothing becomes an empty string, so Trim below never meets a
                    ' null.
                    Dim IriouMCDMedicReceivedUser As String = IIf(.GcMultiRow1.Item(index, 0).Value Is Nothing, "", .GcMultiRow1.Item(index, 0).Value)
                    Dim IryouMCDHostpitalAndPharmaciesPaymentName As String = IIf(.GcMultiRow1.Item(index, 1).Value Is Nothing, "", .GcMultiRow1.Item(index, 1).Value)
                    ' Checkbox columns are stored as 1 when the cell value is True and 2
                    ' otherwise, including an empty cell.
                    Dim IryouMCDKbnMedicalRreatment As Integer = IIf(.GcMultiRow1.Item(index, 2).Value = True, 1, 2)
                    Dim IryouMCDKbnCareInsuranceService As Integer = IIf(.GcMultiRow1.Item(index, 3).Value = True, 1, 2)
                    Dim IryouMCDKbnPurchaseMedicalSupplies As Integer = IIf(.GcMultiRow1.Item(index, 4).Value = True, 1, 2)
                    Dim IryouMCDKbnOtherMedical As Integer = IIf(.GcMultiRow1.Item(index, 5).Value = True, 1, 2)
                    Dim IryouMCDPaidMedicAmount As String = IIf(.GcMultiRow1.Item(index, 6).Value Is Nothing, "", .GcMultiRow1.Item(index, 6).Value)
                    Dim IryouMCDCompensationAmount As String = IIf(.GcMultiRow1.Item(index, 7).Value Is Nothing, "", .GcMultiRow1.Item(index, 7).Value)

                    ' A row is kept when any name is non-blank after trimming, any checkbox is on,
                    ' or either amount is non-empty. All-empty rows are skipped, so the stored
                    ' list is compacted: grid rows 0 and 5 with data become list entries 0 and 1.
                    If Not "".Equals(IriouMCDMedicReceivedUser.Trim) Or
                       Not "".Equals(IryouMCDHostpitalAndPharmaciesPaymentName.Trim) Or
                       Not IryouMCDKbnMedicalRreatment = 2 Or
                       Not IryouMCDKbnCareInsuranceService = 2 Or
                       Not IryouMCDKbnPurchaseMedicalSupplies = 2 Or
                       Not IryouMCDKbnOtherMedical = 2 Or
                       Not "".Equals(IryouMCDPaidMedicAmount) Or
                       Not "".Equals(IryouMCDCompensationAmount) Then

                        medicDetail = New IryouhiDTO.MedicRowData
                        medicDetail.MCDMedicReceivedUser = IriouMCDMedicReceivedUser
                        medicDetail.MCDHostpitalAndPharmaciesPaymentName = IryouMCDHostpitalAndPharmaciesPaymentName
                        medicDetail.MCDKbnMedicalRreatment = IryouMCDKbnMedicalRreatment
                        medicDetail.MCDKbnCareInsuranceService = IryouMCDKbnCareInsuranceService
                        medicDetail.MCDKbnPurchaseMedicalSupplies = IryouMCDKbnPurchaseMedicalSupplies
                        medicDetail.MCDKbnOtherMedical = IryouMCDKbnOtherMedical
                        ' A blank row amount stays an empty string instead of 0, unlike the header
                        ' totals, so a blank cell remains distinct from zero.
                        medicDetail.MCDPaidMedicAmount = IIf("".Equals(IryouMCDPaidMedicAmount), "", IryouMCDPaidMedicAmount.Replace(",", ""))
                        medicDetail.MCDCompensationAmount = IIf("".Equals(IryouMCDCompensationAmount), "", IryouMCDCompensationAmount.Replace(",", ""))

                        iryouhiDTO.MedicDetails.Add(medicDetail)
                    End If

                Next

                ' Totals and deduction results are copied from their display fields, not
                ' recalculated here.
                iryouhiDTO.MCDSumMedicAmount = IIf(.TBPayIryouhiTotal.Text.Equals(""), 0, .TBPayIryouhiTotal.Text.Replace(",", ""))
                iryouhiDTO.MCDSumCompensationAmount = IIf(.TBHotenTotal.Text.Equals(""), 0, .TBHotenTotal.Text.Replace(",", ""))
                iryouhiDTO.MCDKbnSumMedicAmountA = IIf(.TBTotalA.Text.Equals(""), 0, .TBTotalA.Text.Replace(",", ""))
                iryouhiDTO.MCDKbnSumMedicAmountB = IIf(.TBTotalB.Text.Equals(""), 0, .TBTotalB.Text.Replace(",", ""))
                iryouhiDTO.MCDPaidMedicAmount = IIf(.TBKojoPay.Text.Equals(""), 0, .TBKojoPay.Text.Replace(",", ""))
                iryouhiDTO.MCDCompensationAmount = IIf(.TBKojoHoten.Text.Equals(""), 0, .TBKojoHoten.Text.Replace(",", ""))
                iryouhiDTO.MCDSubtractionAmount = IIf(.TBSagaku.Text.Equals(""), 0, .TBSagaku.Text.Replace(",", ""))
                iryouhiDTO.MCDTotalIncomeAmount = IIf(.TBSyotokuTotal.Text.Equals(""), 0, .TBSyotokuTotal.Text.Replace(",", ""))
                iryouhiDTO.MCDCalcTotalIncomeAmount = IIf(.TBSyotokuFivePercent.Text.Equals(""), 0, .TBSyotokuFivePercent.Text.Replace(",", ""))
                iryouhiDTO.MCDWhicheverLessAmount = IIf(.TBHikakuE.Text.Equals(""), 0, .TBHikakuE.Text.Replace(",", ""))
                iryouhiDTO.MCDMedicalExpenseDeduction = IIf(.TBKojo.Text.Equals(""), 0, .TBKojo.Text.Replace(",", ""))

            End With
        End If

        ' Self-medication section, run for TransScreen 1 or on a year change.
        If TransScreen = 1 Or YearChgFlg = True Then
            With selfMedicChild
                '共通
                If TransScreen = 1 Then
                    ' Shared fields come from this form only when it is the source screen. The six
                    ' checkboxes map to 1 for checked and 2 for not.
                    iryouhiDTO.Year = .TBYear.Text
                    iryouhiDTO.User = .TBJigyosyaName.Text
                    iryouhiDTO.Address = .TBJigyosyaAddress.Text
                    iryouhiDTO.EPDHealthCheckup = IIf(.CBKenko.Checked, 1, 2)
                    iryouhiDTO.EPDVaccination = IIf(.CBYobou.Checked, 1, 2)
                    iryouhiDTO.EPDRegularMedicalExamination = IIf(.CBTeikiKenko.Checked, 1, 2)
                    iryouhiDTO.EPDSpecificMedicalExamination = IIf(.CBTokuteiKenko.Checked, 1, 2)
                    iryouhiDTO.EPDCancerExamination = IIf(.CBGan.Checked, 1, 2)
                    iryouhiDTO.EPDOther = IIf(.CBOther.Checked, 1, 2)
                    iryouhiDTO.EPDOtherContents = .TBOther.Text
                    iryouhiDTO.EPDIssuerName = .TBHakkosya.Text
                End If

                iryouhiDTO.SelfMedicDetails.Clear()
                For index As Integer = 0 To 998 Step (1)

                    Dim DaikinPharmaciesPaymentName As String = IIf(.GcMultiRow1.Item(index, 0).Value Is Nothing, "", .GcMultiRow1.Item(index, 0).Value)
                    Dim DaikinMedicineName As String = IIf(.GcMultiRow1.Item(index, 1).Value Is Nothing, "", .GcMultiRow1.Item(index, 1).Value)
                    Dim DaikinPaidAmount As String = IIf(.GcMultiRow1.Item(index, 2).Value Is Nothing, "", .GcMultiRow1.Item(index, 2).Value)
                    Dim DaikinCompensationAmount As String = IIf(.GcMultiRow1.Item(index, 3).Value Is Nothing, "", .GcMultiRow1.Item(index, 3).Value)

                    ' Same compaction as the medical rows: a row is stored when any of its four
                    ' cells has non-blank text. Here the amounts are also trimmed before the test.
                    If Not "".Equals(DaikinPharmaciesPaymentName.Trim) Or
                       Not "".Equals(DaikinMedicineName.Trim) Or
                       Not "".Equals(DaikinPaidAmount.Trim) Or
                       Not "".Equals(DaikinCompensationAmount.Trim) Then

                        selfMedicDetail = New IryouhiDTO.SelfMedicRowData
                        selfMedicDetail.DPCPharmaciesPaymentName = DaikinPharmaciesPaymentName
                        selfMedicDetail.DPCMedicineName = DaikinMedicineName
                        ' Commas are removed from non-empty amounts; empty ones stay empty.
                        selfMedicDetail.DPCPaidAmount = IIf("".Equals(DaikinPaidAmount), "", DaikinPaidAmount.Replace(",", ""))
                        selfMedicDetail.DPCCompensationAmount = IIf("".Equals(DaikinCompensationAmount), "", DaikinCompensationAmount.Replace(",", ""))
                        iryouhiDTO.SelfMedicDetails.Add(selfMedicDetail)
                    End If
                Next

                ' Self-medication totals, with empty text stored as 0.
                iryouhiDTO.DPCTotalAmountA = IIf(.TBTotalA.Text.Equals(""), 0, .TBTotalA.Text.Replace(",", ""))
                iryouhiDTO.DPCTotalAmountB = IIf(.TBTotalB.Text.Equals(""), 0, .TBTotalB.Text.Replace(",", ""))
                iryouhiDTO.SCDPaidMedicAmount = IIf(.TBKojoPay.Text.Equals(""), 0, .TBKojoPay.Text.Replace(",", ""))
                iryouhiDTO.SCDCompensationAmount = IIf(.TBKojoHoten.Text.Equals(""), 0, .TBKojoHoten.Text.Replace(",", ""))
                iryouhiDTO.SCDSubtractionAmount = IIf(.TBSagaku.Text.Equals(""), 0, .TBSagaku.Text.Replace(",", ""))
                iryouhiDTO.SCDMedicalExpenseDeduction = IIf(.TBKojo.Text.Equals(""), 0, .TBKojo.Text.Replace(",", ""))

            End With
        End If

        '譲渡所得
        If TransScreen = 2 Or YearChgFlg = True Then
            ' Transfer income uses a single-row grid, and every value is read from row 0 by cell
            ' name.
            With joutoShotokuChild
                ' Contact data (reading, telephone, occupation, tax accountant) is copied only
                ' when this form is the source screen.
                If TransScreen = 2 Then
                    '共通
                    iryouhiDTO.Year = .TBYear.Text
                    iryouhiDTO.User = .TBJigyosyaName.Text
                    iryouhiDTO.Address = .TBJigyosyaAddress.Text
                    iryouhiDTO.Furigana = .TBHurigana.Text
                    iryouhiDTO.Telephone = .TBTel.Text
                    iryouhiDTO.Occupation = .TBShokugyo.Text
                    iryouhiDTO.TaxAccountant = .TBZeirishiName.Text
                    iryouhiDTO.TaxAccountantTelephone = .TBZeirisiTel.Text
                End If

                ' Text cells map Nothing to an empty string. Amount cells further down keep
                ' Nothing, which the property receives as its type's default value.
                iryouhiDTO.JoutoShisanName = IIf(.GcMultiRow1.Item(0, "TBJoutoMeisho").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBJoutoMeisho").Value)
                iryouhiDTO.JoutoShisanType = IIf(.GcMultiRow1.Item(0, "TBJoutoKind").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBJoutoKind").Value)
                iryouhiDTO.JoutoShisanUseStatus = IIf(.GcMultiRow1.Item(0, "TBJoutoStatus").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBJoutoStatus").Value)
                iryouhiDTO.JoutoShisanVolume = IIf(.GcMultiRow1.Item(0, "TBJoutoQuantity").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBJoutoQuantity").Value)
                iryouhiDTO.JoutoShisanLocation = IIf(.GcMultiRow1.Item(0, "TBJoutoLocation").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBJoutoLocation").Value)
                iryouhiDTO.JoutoShisanAddress = IIf(.GcMultiRow1.Item(0, "TBJoutoAddress").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBJoutoAddress").Value)
                iryouhiDTO.JoutoShisanKainushiName = IIf(.GcMultiRow1.Item(0, "TBJoutoName").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBJoutoName").Value)
                iryouhiDTO.JoutoShisanOccupation = IIf(.GcMultiRow1.Item(0, "TBJoutoOccupation").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBJoutoOccupation").Value)
                ' Each date is read from four cells (era combo, year, month, day), which GetDate
                ' packs into one letter plus six digits.
                iryouhiDTO.JoutoShisanContactDate = GetDate("ComboBaibaiGengo", "TBBaibaiYear", "TBBaibaiMonth", "TBBaibaiDay")
                iryouhiDTO.JoutoShisanDeliveryDate = GetDate("ComboHikiwatashiGengo", "TBHikiwatashiYear", "TBHikiwatashiMonth", "TBHikiwatashiDay")
                iryouhiDTO.JoutoShisanRegistDate = GetDate("ComboToukiGengo", "TBToukiYear", "TBToukiMonth", "TBToukiDay")
                ' Sale-reason checkboxes: 1 when the cell is True, 2 otherwise.
                iryouhiDTO.JoutoShisanSailReason1 = IIf(.GcMultiRow1.Item(0, "CBBuyer").Value = True, 1, 2)
                iryouhiDTO.JoutoShisanSailReason2 = IIf(.GcMultiRow1.Item(0, "CBOtherAssets").Value = True, 1, 2)
                iryouhiDTO.JoutoShisanSailReason3 = IIf(.GcMultiRow1.Item(0, "CBBusiness").Value = True, 1, 2)
                iryouhiDTO.JoutoShisanSailReason4 = IIf(.GcMultiRow1.Item(0, "CBBorrowing").Value = True, 1, 2)
                iryouhiDTO.JoutoShisanSailReason5 = IIf(.GcMultiRow1.Item(0, "CBOther").Value = True, 1, 2)
                iryouhiDTO.JoutoShisanSailReason5Str = IIf(.GcMultiRow1.Item(0, "TBOther").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBOther").Value)

                ' Repeated groups are cleared and refilled with a fixed number of entries. Here
                ' three receipts are always added, even when all their cells are empty.
                iryouhiDTO.MoneyReceipts.Clear()

                For index As Integer = 0 To 2 Step (1)

                    Dim MoneyReceipt As New IryouhiDTO.MoneyReceiptRowData

                    ' IMConst tables supply the cell names for each entry; in the two-dimensional
                    ' ones, columns 0 to 3 hold the era, year, month and day cell names.
                    MoneyReceipt.Date1 = GetDate(IMConst.MoneyReceiptsTable1(index, 0), IMConst.MoneyReceiptsTable1(index, 1), IMConst.MoneyReceiptsTable1(index, 2), IMConst.MoneyReceiptsTable1(index, 3))
                    ' An empty receipt price stays Nothing instead of becoming an empty string.
                    MoneyReceipt.Price = IIf(.GcMultiRow1.Item(0, IMConst.MoneyReceiptsTable2(index)).Value Is Nothing, Nothing, .GcMultiRow1.Item(0, IMConst.MoneyReceiptsTable2(index)).Value)

                    iryouhiDTO.MoneyReceipts.Add(MoneyReceipt)

                Next

                iryouhiDTO.JoutoShisanReceivablesDate = GetDate("ComboDaikinGengoMi", "TBDaikinYearMi", "TBDaikinMonthMi", "TBDaikinDayMi")
                iryouhiDTO.JoutoShisanReceivablesMoney = IIf(.GcMultiRow1.Item(0, "TBDaikinMoneyMi").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBDaikinMoneyMi").Value)
                iryouhiDTO.JoutoShisanTransferPrice = IIf(.GcMultiRow1.Item(0, "TBJoutoMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBJoutoMoney").Value)

                iryouhiDTO.KounyuDaikinHiyouAddress = IIf(.GcMultiRow1.Item(0, "TBBuyAddress1").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBBuyAddress1").Value)
                iryouhiDTO.KounyuDaikinHiyouName = IIf(.GcMultiRow1.Item(0, "TBBuyName1").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBBuyName1").Value)
                iryouhiDTO.KounyuDaikinHiyouDate = GetDate("ComboBuyGengo1", "TBBuyYear1", "TBBuyMonth1", "TBBuyDay1")
                iryouhiDTO.KounyuDaikinHiyouPrice = IIf(.GcMultiRow1.Item(0, "TBBuyMoney1").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBBuyMoney1").Value)

                ' Three additional purchase-cost entries, filled the same way as the receipts.
                iryouhiDTO.KounyuDaikinHiyouAdd.Clear()

                For index As Integer = 0 To 2 Step (1)

                    Dim KounyuDaikin As New IryouhiDTO.KounyuDaikinHiyouAddRowData

                    KounyuDaikin.Type = IIf(.GcMultiRow1.Item(0, IMConst.KounyuDaikinHiyouAddTable1(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.KounyuDaikinHiyouAddTable1(index)).Value)
                    KounyuDaikin.Address = IIf(.GcMultiRow1.Item(0, IMConst.KounyuDaikinHiyouAddTable2(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.KounyuDaikinHiyouAddTable2(index)).Value)
                    KounyuDaikin.Name = IIf(.GcMultiRow1.Item(0, IMConst.KounyuDaikinHiyouAddTable3(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.KounyuDaikinHiyouAddTable3(index)).Value)
                    KounyuDaikin.PaymentDate = GetDate(IMConst.KounyuDaikinHiyouAddTable4(index, 0), IMConst.KounyuDaikinHiyouAddTable4(index, 1), IMConst.KounyuDaikinHiyouAddTable4(index, 2), IMConst.KounyuDaikinHiyouAddTable4(index, 3))
                    KounyuDaikin.Price = IIf(.GcMultiRow1.Item(0, IMConst.KounyuDaikinHiyouAddTable5(index)).Value Is Nothing, Nothing, .GcMultiRow1.Item(0, IMConst.KounyuDaikinHiyouAddTable5(index)).Value)

                    iryouhiDTO.KounyuDaikinHiyouAdd.Add(KounyuDaikin)

                Next

                iryouhiDTO.KounyuDaikinHiyouSubTotal = IIf(.GcMultiRow1.Item(0, "TBBuyMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBBuyMoneyTotal").Value)
                iryouhiDTO.KounyuDaikinShutokuhiPrice = IIf(.GcMultiRow1.Item(0, "TBBuyShisanMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBBuyShisanMoney").Value)
                iryouhiDTO.KounyuDaikinShutokuhiAmortization = IIf(.GcMultiRow1.Item(0, "TBBuyShoukyakuMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBBuyShoukyakuMoney").Value)
                iryouhiDTO.KounyuDaikinShutokuhiUpper = IIf(.GcMultiRow1.Item(0, "TBBuyShutokuText").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBBuyShutokuText").Value)
                iryouhiDTO.KounyuDaikinShutokuhiLower = IIf(.GcMultiRow1.Item(0, "TBBuyShutokuMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBBuyShutokuMoney").Value)


                ' Three transfer-cost entries, each with its own payment date.
                iryouhiDTO.JoutoHiyou.Clear()

                For index As Integer = 0 To 2 Step (1)

                    Dim JoutoHiyou As New IryouhiDTO.JoutoHiyouRowData

                    JoutoHiyou.Type = IIf(.GcMultiRow1.Item(0, IMConst.JoutoHiyouTable1(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.JoutoHiyouTable1(index)).Value)
                    JoutoHiyou.Address = IIf(.GcMultiRow1.Item(0, IMConst.JoutoHiyouTable2(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.JoutoHiyouTable2(index)).Value)
                    JoutoHiyou.Name = IIf(.GcMultiRow1.Item(0, IMConst.JoutoHiyouTable3(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.JoutoHiyouTable3(index)).Value)
                    JoutoHiyou.PaymentDate = GetDate(IMConst.JoutoHiyouTable4(index, 0), IMConst.JoutoHiyouTable4(index, 1), IMConst.JoutoHiyouTable4(index, 2), IMConst.JoutoHiyouTable4(index, 3))
                    JoutoHiyou.Price = IIf(.GcMultiRow1.Item(0, IMConst.JoutoHiyouTable5(index)).Value Is Nothing, Nothing, .GcMultiRow1.Item(0, IMConst.JoutoHiyouTable5(index)).Value)

                    iryouhiDTO.JoutoHiyou.Add(JoutoHiyou)

                Next

                iryouhiDTO.JoutoHiyouTransferCost = IIf(.GcMultiRow1.Item(0, "TBPayMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBPayMoney").Value)    '入力情報(J)の譲渡費用の計
                iryouhiDTO.JoutoShotokuKingakuShortLow = IIf(.GcMultiRow1.Item(0, "CBCalc1ShortShohou").Value = True, 1, 2)
                iryouhiDTO.JoutoShotokuKingakuShortMeasures = IIf(.GcMultiRow1.Item(0, "CBCalc1ShortSohou").Value = True, 1, 2)
                iryouhiDTO.JoutoShotokuKingakuShortUpperArticle1 = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortUpJo1").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortUpJo1").Value)
                iryouhiDTO.JoutoShotokuKingakuShortUpperArticle2 = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortUpJo2").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortUpJo2").Value)
                iryouhiDTO.JoutoShotokuKingakuShortLowerArticle1 = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortDownJo1").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortDownJo1").Value)
                iryouhiDTO.JoutoShotokuKingakuShortLowerArticle2 = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortDownJo2").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortDownJo2").Value)
                iryouhiDTO.JoutoShotokuKingakuShortUpperIncome = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortShunyu").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortShunyu").Value)
                iryouhiDTO.JoutoShotokuKingakuShortIncome = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortShunyuTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortShunyuTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuShortUpperCostUpper = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortHitsuyouText").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBCalc1ShortHitsuyouText").Value)
                iryouhiDTO.JoutoShotokuKingakuShortUpperCostLower = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortHitsuyouMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortHitsuyouMoney").Value)
                iryouhiDTO.JoutoShotokuKingakuShortCostUpper = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortHitsuyouTextTotal").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBCalc1ShortHitsuyouTextTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuShortCostLower = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortHitsuyouMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortHitsuyouMoneyTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuShortUpperDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortSashihikiMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortSashihikiMoney").Value)
                iryouhiDTO.JoutoShotokuKingakuShortDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortSashihikiMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortSashihikiMoneyTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuShortUpperSpecialDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortSpecialMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortSpecialMoney").Value)
                iryouhiDTO.JoutoShotokuKingakuShortSpecialDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortSpecialMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortSpecialMoneyTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuShortUpperCapitalGains = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortShotokuMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortShotokuMoney").Value)
                iryouhiDTO.JoutoShotokuKingakuShortCapitalGains = IIf(.GcMultiRow1.Item(0, "TBCalc1ShortShotokuMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1ShortShotokuMoneyTotal").Value)

                iryouhiDTO.JoutoShotokuKingakuLongLow = IIf(.GcMultiRow1.Item(0, "CBCalc1LongShohou").Value = True, 1, 2)
                iryouhiDTO.JoutoShotokuKingakuLongMeasures = IIf(.GcMultiRow1.Item(0, "CBCalc1LongSohou").Value = True, 1, 2)
                iryouhiDTO.JoutoShotokuKingakuLongUpperArticle1 = IIf(.GcMultiRow1.Item(0, "TBCalc1LongUpJo1").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongUpJo1").Value)
                iryouhiDTO.JoutoShotokuKingakuLongUpperArticle2 = IIf(.GcMultiRow1.Item(0, "TBCalc1LongUpJo2").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongUpJo2").Value)
                iryouhiDTO.JoutoShotokuKingakuLongLowerArticle1 = IIf(.GcMultiRow1.Item(0, "TBCalc1LongDownJo1").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongDownJo1").Value)
                iryouhiDTO.JoutoShotokuKingakuLongLowerArticle2 = IIf(.GcMultiRow1.Item(0, "TBCalc1LongDownJo2").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongDownJo2").Value)
                iryouhiDTO.JoutoShotokuKingakuLongUpperIncome = IIf(.GcMultiRow1.Item(0, "TBCalc1LongShunyu").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongShunyu").Value)
                iryouhiDTO.JoutoShotokuKingakuLongIncome = IIf(.GcMultiRow1.Item(0, "TBCalc1LongShunyuTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongShunyuTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuLongUpperCostUpper = IIf(.GcMultiRow1.Item(0, "TBCalc1LongHitsuyouText").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBCalc1LongHitsuyouText").Value)
                iryouhiDTO.JoutoShotokuKingakuLongUpperCostLower = IIf(.GcMultiRow1.Item(0, "TBCalc1LongHitsuyouMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongHitsuyouMoney").Value)
                iryouhiDTO.JoutoShotokuKingakuLongCostUpper = IIf(.GcMultiRow1.Item(0, "TBCalc1LongHitsuyouTextTotal").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBCalc1LongHitsuyouTextTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuLongCostLower = IIf(.GcMultiRow1.Item(0, "TBCalc1LongHitsuyouMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongHitsuyouMoneyTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuLongUpperDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc1LongSashihikiMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongSashihikiMoney").Value)
                iryouhiDTO.JoutoShotokuKingakuLongDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc1LongSashihikiMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongSashihikiMoneyTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuLongUpperSpecialDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc1LongSpecialMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongSpecialMoney").Value)
                iryouhiDTO.JoutoShotokuKingakuLongSpecialDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc1LongSpecialMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongSpecialMoneyTotal").Value)
                iryouhiDTO.JoutoShotokuKingakuLongUpperCapitalGains = IIf(.GcMultiRow1.Item(0, "TBCalc1LongShotokuMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongShotokuMoney").Value)
                iryouhiDTO.JoutoShotokuKingakuLongCapitalGains = IIf(.GcMultiRow1.Item(0, "TBCalc1LongShotokuMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc1LongShotokuMoneyTotal").Value)

                ' Two replacement-asset entries, each carrying three dates.
                iryouhiDTO.KaikaeShisan.Clear()

                For index As Integer = 0 To 1 Step (1)

                    Dim Kaikae As New IryouhiDTO.KaikaeShisanRowData

                    Kaikae.Address = IIf(.GcMultiRow1.Item(0, IMConst.KaikaeShisanTable1(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.KaikaeShisanTable1(index)).Value)
                    Kaikae.Type = IIf(.GcMultiRow1.Item(0, IMConst.KaikaeShisanTable2(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.KaikaeShisanTable2(index)).Value)
                    Kaikae.Volume = IIf(.GcMultiRow1.Item(0, IMConst.KaikaeShisanTable3(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.KaikaeShisanTable3(index)).Value)
                    Kaikae.Use = IIf(.GcMultiRow1.Item(0, IMConst.KaikaeShisanTable4(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.KaikaeShisanTable4(index)).Value)
                    Kaikae.ContractDate = GetDate(IMConst.KaikaeShisanTable5(index, 0), IMConst.KaikaeShisanTable5(index, 1), IMConst.KaikaeShisanTable5(index, 2), IMConst.KaikaeShisanTable5(index, 3))
                    Kaikae.GetDate = GetDate(IMConst.KaikaeShisanTable6(index, 0), IMConst.KaikaeShisanTable6(index, 1), IMConst.KaikaeShisanTable6(index, 2), IMConst.KaikaeShisanTable6(index, 3))
                    Kaikae.StartDateOfUse = GetDate(IMConst.KaikaeShisanTable7(index, 0), IMConst.KaikaeShisanTable7(index, 1), IMConst.KaikaeShisanTable7(index, 2), IMConst.KaikaeShisanTable7(index, 3))

                    iryouhiDTO.KaikaeShisan.Add(Kaikae)

                Next

                iryouhiDTO.ShisanKounyuDaikin.Clear()

                ' Four cost entries for the replacement asset.
                For index As Integer = 0 To 3 Step (1)

                    Dim Shisan As New IryouhiDTO.ShisanKounyuDaikinRowData

                    Shisan.CostDetails = IIf(.GcMultiRow1.Item(0, IMConst.ShisanKounyuDaikinTable1(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.ShisanKounyuDaikinTable1(index)).Value)
                    Shisan.Address = IIf(.GcMultiRow1.Item(0, IMConst.ShisanKounyuDaikinTable2(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.ShisanKounyuDaikinTable2(index)).Value)
                    Shisan.Name = IIf(.GcMultiRow1.Item(0, IMConst.ShisanKounyuDaikinTable3(index)).Value Is Nothing, "", .GcMultiRow1.Item(0, IMConst.ShisanKounyuDaikinTable3(index)).Value)
                    Shisan.PaymentDate = GetDate(IMConst.ShisanKounyuDaikinTable4(index, 0), IMConst.ShisanKounyuDaikinTable4(index, 1), IMConst.ShisanKounyuDaikinTable4(index, 2), IMConst.ShisanKounyuDaikinTable4(index, 3))
                    Shisan.Price = IIf(.GcMultiRow1.Item(0, IMConst.ShisanKounyuDaikinTable5(index)).Value Is Nothing, Nothing, .GcMultiRow1.Item(0, IMConst.ShisanKounyuDaikinTable5(index)).Value)

                    iryouhiDTO.ShisanKounyuDaikin.Add(Shisan)

                Next

                iryouhiDTO.ShisanKounyuDaikinTotalAmount = IIf(.GcMultiRow1.Item(0, "TBChgShiharaiMoneyTotal").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBChgShiharaiMoneyTotal").Value)

                ' GetKubun maps the combo text to 1 or 2, or to 0 when neither term is selected.
                iryouhiDTO.JoutoShotokuTokuteiShisanSection = GetKubun("ComboCalc2JigyoKubun")
                iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle1 = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoUpJo1").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoUpJo1").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle2 = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoUpJo2").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoUpJo2").Value)
                iryouhiDTO.JoutoshotokuTokuteiShisanLowerArticle1 = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoDownJo1").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoDownJo1").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanLowerArticle2 = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoDownJo2").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoDownJo2").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanIncome = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoShunyuMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoShunyuMoney").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanCostUpper = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoHitsuyouText1").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBCalc2JigyoHitsuyouText1").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanCostMiddle = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoHitsuyouText2").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBCalc2JigyoHitsuyouText2").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanCostLower = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoHitsuyouMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoHitsuyouMoney").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoSashihikiMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoSashihikiMoney").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanSpecialDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoSpecialMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoSpecialMoney").Value)
                iryouhiDTO.JoutoShotokuTokuteiShisanCapitalGains = IIf(.GcMultiRow1.Item(0, "TBCalc2JigyoShotokuMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2JigyoShotokuMoney").Value)

                iryouhiDTO.JoutoShotokuKoteiShisanSection = GetKubun("ComboCalc2KoteiKubun")
                iryouhiDTO.JoutoShotokuKoteiShisanLow = IIf(.GcMultiRow1.Item(0, "CBCalc2KoteiShohou").Value = True, 1, 2)
                iryouhiDTO.JoutoShotokuKoteiShisanMeasures = IIf(.GcMultiRow1.Item(0, "CBCalc2KoteiSohou").Value = True, 1, 2)
                iryouhiDTO.JoutoShotokuKoteiShisanUpperArticle1 = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiUpJo1").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2KoteiUpJo1").Value)
                iryouhiDTO.JoutoshotokuKoteiShisanLowerArticle1 = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiDownJo2").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2KoteiDownJo2").Value)
                iryouhiDTO.JoutoShotokuKoteiShisanIncome = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiShunyuMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2KoteiShunyuMoney").Value)
                iryouhiDTO.JoutoShotokuKoteiShisanCostUpper = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiHitsuyouText1").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBCalc2KoteiHitsuyouText1").Value)
                iryouhiDTO.JoutoShotokuKoteiShisanCostMiddle = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiHitsuyouText2").Value Is Nothing, "", .GcMultiRow1.Item(0, "TBCalc2KoteiHitsuyouText2").Value)
                iryouhiDTO.JoutoShotokuKoteiShisanCostLower = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiHitsuyouMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2KoteiHitsuyouMoney").Value)
                iryouhiDTO.JoutoShotokuKoteiShisanDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiSashihikiMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2KoteiSashihikiMoney").Value)
                iryouhiDTO.JoutoShotokuKoteiShisanSpecialDeduction = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiSpecialMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2KoteiSpecialMoney").Value)
                iryouhiDTO.JoutoShotokuKoteiShisanCapitalGains = IIf(.GcMultiRow1.Item(0, "TBCalc2KoteiShotokuMoney").Value Is Nothing, Nothing, .GcMultiRow1.Item(0, "TBCalc2KoteiShotokuMoney").Value)

            End With
        End If
        ' Cleared at the end, so a year-change reset happens once per save and not on every later
        ' screen switch.
        YearChgFlg = False
    End Sub

    ''' <summary>
    ''' 日付取得
    ''' </summary>
    ''' <param name="gengoName">元号名</param>
    ''' <param name="yearName">年名</param>
    ''' <param name="monthName">月名</param>
    ''' <param name="dayName">日名</param>
    ''' <returns>日付文字列　以下の例[令和2年1月21日]の時"R020121"</returns>
    Public Function GetDate(gengoName As String, yearName As String, monthName As String, dayName As String) As String
        ' Reads the displayed text of four cells in row 0 of the transfer-income grid;
        ' EditedFormattedValue reflects what the cell shows, including an edit still in progress.
        Dim gengoStr As String = CType(joutoShotokuChild.GcMultiRow1.Rows(0).Cells(gengoName).EditedFormattedValue, String)
        Dim yearStr As String = CType(joutoShotokuChild.GcMultiRow1.Rows(0).Cells(yearName).EditedFormattedValue, String)
        Dim monthStr As String = CType(joutoShotokuChild.GcMultiRow1.Rows(0).Cells(monthName).EditedFormattedValue, String)
        Dim dayStr As String = CType(joutoShotokuChild.GcMultiRow1.Rows(0).Cells(dayName).EditedFormattedValue, String)

        Dim rtnStr As String = ""
        ' Each part is trimmed and left-padded to two digits: era 平成 with year "9", month "12" and
        ' day "3" gives "H091203". Parts longer than two characters are not cut.
        If gengoStr = "昭和" Then
            rtnStr = "S" + yearStr.Trim.PadLeft(2, "0"c) + monthStr.Trim.PadLeft(2, "0"c) + dayStr.Trim.PadLeft(2, "0"c)
        ElseIf gengoStr = "平成" Then
            rtnStr = "H" + yearStr.Trim.PadLeft(2, "0"c) + monthStr.Trim.PadLeft(2, "0"c) + dayStr.Trim.PadLeft(2, "0"c)
        ElseIf gengoStr = "令和" Then
            rtnStr = "R" + yearStr.Trim.PadLeft(2, "0"c) + monthStr.Trim.PadLeft(2, "0"c) + dayStr.Trim.PadLeft(2, "0"c)
        End If
        ' Any other era text, including an empty combo, returns an empty string whatever the date
        ' cells hold.
        Return rtnStr
    End Function

    ''' <summary>
    ''' 区分取得
    ''' </summary>
    ''' <param name="kubunName">区分名</param>
    ''' <returns>区分値　以下の例[短期]の時1</returns>
    Public Function GetKubun(kubunName As String) As Integer
        ' Same row-0 lookup as GetDate, here for one combo cell.
        Dim kubunStr As String = CType(joutoShotokuChild.GcMultiRow1.Rows(0).Cells(kubunName).EditedFormattedValue, String)

        Dim rtnKubun As Integer = 0
        If kubunStr = "短期" Then
            rtnKubun = 1
        ElseIf kubunStr = "長期" Then
            rtnKubun = 2
        End If

        ' 0 means neither 短期 nor 長期 was selected.
        Return rtnKubun
    End Function

    ''' <summary>
    ''' 最終更新日を取得できずかつ初期値としてもらったパスが存在しない場合の保存処理
    ''' </summary>
    ''' <returns>保存先指定を中断した場合、false以上の場合、true</returns>
    Public Function SaveError(ByRef saveDirPath As String, ByRef saveFileName As String) As Boolean
        '保存先を選択する（ファイル名と拡張子は既存ファイルと同じもの）
        Using sfd As New SaveFileDialog()
            ' Fallback save. It asks for a file location and writes the DTO there with
            ' XmlProc.SaveXml. On success it overwrites the caller's saveDirPath and saveFileName
            ' by reference and returns True; a cancel, a failed write or an IOException returns
            ' False. The suggested name is the current base name, not the caller's saveFileName.
            sfd.FileName = Me.lastTimeUsedXMLFileName + ".xml"
            sfd.InitialDirectory = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}" 'デスクトップ
            sfd.Filter = "XMLファイル(*.xml)|*.xml"
            sfd.FilterIndex = 1
            sfd.Title = "保存先を選択してください"
            sfd.RestoreDirectory = True
            sfd.OverwritePrompt = True
            sfd.CheckPathExists = True
            ' Cancelling returns False without a message; callers then show their own.
            If sfd.ShowDialog() = DialogResult.Cancel Then
                Return False
            Else

                'ファイル保存

                If System.IO.File.Exists(Me.lastTimeUsedXMLFileFullPath) Then    '後に作成したファイルの代入などで事業主、年度が変更されていた場合対策
                    ' Only this branch rejects the current file's exact path and catches
                    ' IOException; the Else branch writes without either step. The path test is an
                    ' exact, case-sensitive string match.
                    Try
                        '保存に失敗したファイルと同じパスが選択された場合はエラーとする
                        If Me.lastTimeUsedXMLFileFullPath.Equals(sfd.FileName) Then
                            MessageBox.Show("データのバックアップ時にエラーが発生しました。",
                                            "ＢＲＡ医療費等明細ツール",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Error)
                            WriteLog("データのバックアップ時にエラーが発生しました。", Nothing)
                            Return False
                        End If
                        Dim xmlProcessor As New XmlProc
                        If Not xmlProcessor.SaveXml(sfd.FileName) Then
                            WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                     "保存を行う場合は別途保存先を指定してください。", Nothing)
                            Return False
                        End If
                        ' Reached only after a successful write, so the caller's values change
                        ' only on success.
                        saveDirPath = System.IO.Path.GetDirectoryName(sfd.FileName)
                        saveFileName = System.IO.Path.GetFileName(sfd.FileName)

                    Catch ex As IOException
                        MessageBox.Show("データのバックアップ時にエラーが発生しました。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                        WriteLog("データのバックアップ時にエラーが発生しました。", Nothing)
                        Return False
                    End Try
                Else
                    Dim xmlProcessor As New XmlProc
                    ' Combining the directory and file name of sfd.FileName rebuilds the same path
                    ' the dialog returned.
                    Dim SaveFilePath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(sfd.FileName), System.IO.Path.GetFileName(sfd.FileName))
                    If Not xmlProcessor.SaveXml(SaveFilePath) Then
                        WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf +
                                 "保存を行う場合は別途保存先を指定してください。", Nothing)
                        Return False
                    End If
                    saveDirPath = System.IO.Path.GetDirectoryName(sfd.FileName)
                    saveFileName = System.IO.Path.GetFileName(sfd.FileName)
                End If
                ' A successful alternate save is always announced with the chosen path before True
                ' is returned.
                MessageBox.Show("データファイルの取得先へのファイル保存に失敗した為、以下へデータファイルを保存します。" + vbCrLf + sfd.FileName,
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                Return True
            End If
        End Using

    End Function

End Class

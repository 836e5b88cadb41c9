' Drives an entry form whose grid rows hold two text columns and two amount columns, totals the
' amounts into difference and deduction boxes, and saves or prints the result. The save, menu and
' print buttons share one save pipeline. It validates year and name, picks a file name, refreshes
' the DTO through MainWindow.UpdateDTO, and writes XML through XmlProc. If that write fails,
' SaveError offers a user-chosen path; the config file is then rewritten and the last-used file
' recorded. Field handlers keep text within Shift_JIS byte limits and allowed characters, and grid
' handlers format amounts, keep paid amounts at or above compensated ones, and recalculate totals
' through SumCalc.
Imports GrapeCity.Win.MultiRow
Imports System.IO

''' <summary>
''' Form-level state is limited to the fields below; file paths, the loaded DTO and the session
''' flags live on MainWindow and are read and written directly by these handlers.
''' </summary>
Public Class SelfMedication
    ''' <summary>
    ''' Set by GcMultiRow1_CellEndEdit when a text cell is rejected; the next GcMultiRow1_CellEnter
    ''' reads it together with RowPos and ColPos to send the cursor back to that cell, then clears
    ''' it.
    ''' </summary>
    Private errFlg As Boolean = False
    ''' <summary>
    ''' Row and cell index of the last rejected text cell, written together with errFlg and read
    ''' only by GcMultiRow1_CellEnter.
    ''' </summary>
    Private RowPos As Integer = 0
    Private ColPos As Integer = 0
    ''' <summary>
    ''' Shared by all text-box Enter and Leave handlers: Enter clears it, and a failed Leave check
    ''' sets it so the character or range check is skipped until a box is entered again.
    ''' </summary>
    Public errChkFlg As Boolean = False
    ''' <summary>
    ''' Set when a text box is entered while a mouse button is down, so the MouseClick that follows
    ''' selects all text once more; without it the click would replace the Enter handler's selection
    ''' with a caret.
    ''' </summary>
    Private mce As Boolean = False

    ''' <summary>
    ''' Win32 HideCaret, called on mouse down over the six computed total boxes so no text caret
    ''' shows in them.
    ''' </summary>
    Private Declare Function HideCaret Lib "user32.dll" (ByVal hwnd As IntPtr) As Boolean
    ''' <summary>
    ''' Save button: runs the shared save pipeline and stays on the form. The year-change
    ''' confirmation is the only point after validation where the user can back out; later failures
    ''' either open the fallback dialog or, for the config file, close the application.
    ''' </summary>
    Private Sub BtnSelfMedicToSave_Click(sender As Object, e As EventArgs) Handles BtnSelfMedicToSave.Click
        Dim saveFullPath As String = ""
        Dim renamed As Boolean = False
        Dim saveDirPath As String = ""
        Dim saveFileName As String = ""
        Dim errMsg As String = ""

        ' A blank year or user name stops here before any file is touched; CommonCheckProc has
        ' already shown the message and moved focus.
        If CommonCheckProc() = False Then
            Exit Sub
        End If
        ''取得元フォルダのパスを取得
        saveDirPath = MainWindow.GetSaveDirPath

        If saveDirPath.EndsWith(":") Then
            ''VBScriptのMyComputer直下から起動した時の問題対応（ex. C:）
            'ディレクトリ区切り文字を追加
            saveDirPath = saveDirPath & System.IO.Path.DirectorySeparatorChar
        End If
        '保存先ファイル名
        If TBYear.Text <> MainWindow.iryouhiDTO.Year Then
            ' The year box differs from the loaded year. A nonzero stored year means existing data
            ' is being saved under a new year, so the user must confirm and MainWindow.YearChgFlg
            ' is raised; with a stored year of 0 the file is simply created.
            If MainWindow.iryouhiDTO.Year <> 0 Then
                If MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。よろしいですか？" & vbCrLf & "※新規データファイルは金額欄が初期化されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = vbNo Then
                    Exit Sub
                End If
                MainWindow.YearChgFlg = True
            End If
            ' A changed year gets a fresh name from the year, the user name, a fixed label and a
            ' yyyyMMddHHmmss timestamp, so saves made in different seconds get different names.
            saveFileName = TBYear.Text & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
        Else
            ' Same year but a different user name: the data file has to carry the new name.
            If TBJigyosyaName.Text <> MainWindow.iryouhiDTO.User Then
                ' No previous file name is known, so a fresh timestamped name is built as in the
                ' year-change branch.
                If "".Equals(MainWindow.lastTimeUsedXMLFileName) Then
                    saveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
                Else
                    ' Keeps the part of the previous name after its year_user prefix, whose length
                    ' is the stored year's length plus the stored user's length plus one for the
                    ' underscore. With a four-character year and a two-character user, 4 + 2 + 1 =
                    ' 7 characters are dropped and the rest starts at the underscore before the
                    ' label, so only the user part changes.
                    saveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & MainWindow.lastTimeUsedXMLFileName.Substring(Len(MainWindow.iryouhiDTO.Year) + Len(MainWindow.iryouhiDTO.User) + 1) & ".xml"

                    ' The previous data file is moved to the new name before writing, so no copy
                    ' under the old user name stays behind; if the move throws, the handler exits
                    ' before SaveXml runs.
                    Try
                        'パス名を結合する
                        Dim beforeFullPath As String = Path.Combine(saveDirPath, saveFileName)
                        '変更前のファイルを名前を変更して移動
                        File.Move(MainWindow.lastTimeUsedXMLFileFullPath, beforeFullPath)
                        ' Remembered so that, if both the normal save and the fallback fail later,
                        ' the moved file's new path is handed to RestoreRenamedDataFile.
                        renamed = True
                    Catch ex As Exception
                        MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        '例外が発生した時の処理
                        LogProc.WriteLog("システムエラーが発生しました。", ex)
                        Exit Sub
                    End Try
                End If
            Else
                ' Year and user unchanged: the previously used file is written again under its own
                ' name; lastTimeUsedXMLFileName is held without the extension, so .xml is appended
                ' here.
                saveFileName = MainWindow.lastTimeUsedXMLFileName & ".xml"
            End If
        End If
        ''保存先ファイルのフルパスを設定
        saveFullPath = Path.Combine(saveDirPath, saveFileName)
        ' UpdateDTO(1) runs before SaveXml in each of the three save paths of this form.
        MainWindow.UpdateDTO(1)
        Dim XmlProcObj As New XmlProc
        ''保存処理実行
        If XmlProcObj.SaveXml(saveFullPath) = False Then
            ' On a failed write the user is told and SaveError opens a Save As dialog; its ByRef
            ' arguments replace saveDirPath and saveFileName with the chosen location when it
            ' succeeds.
            MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)
            If SaveError(saveDirPath, saveFileName) = False Then
                ' Reached only when the fallback is cancelled or also fails; the renamed flag
                ' decides whether the moved file's path goes to RestoreRenamedDataFile before
                ' giving up.
                If renamed Then RestoreRenamedDataFile(saveFullPath)
                MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "一時保存に失敗しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "一時保存に失敗しました。", Nothing)
                Exit Sub
            Else
                ' Rebuilt because SaveError changed the directory and name; the config and
                ' last-used info below must point to the file actually written.
                saveFullPath = Path.Combine(saveDirPath, saveFileName)
            End If
        End If
        ' A non-empty message from ConfFileExist is treated as fatal: it is shown and logged, and
        ' the application closes through MainWindow.FormClose.
        errMsg = XmlProcObj.ConfFileExist(saveFullPath)
        If "".Equals(errMsg) = False Then
            MessageBox.Show(errMsg & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '例外が発生した時の処理
            LogProc.WriteLog(errMsg, Nothing)
            MainWindow.FormClose()
            Exit Sub
        End If
        ' A read error from ConfFileRead is reported and then repaired by writing a new config
        ' that names the saved file; the application closes only if that write also fails.
        errMsg = XmlProcObj.ConfFileRead(1)
        If "".Equals(errMsg) = False Then
            MessageBox.Show(errMsg, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '例外が発生した時の処理
            LogProc.WriteLog(errMsg, Nothing)
            If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, saveFullPath) = False Then
                MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                '例外が発生した時の処理
                LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                MainWindow.FormClose()
                Exit Sub
            End If
        End If
        ' In both branches the config is written naming the file just saved, because the equality
        ' check makes the two arguments the same string; a failed write closes the application.
        If MainWindow.lastTimeUsedXMLFileFullPath.Equals(saveFullPath) Then
            If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, MainWindow.lastTimeUsedXMLFileFullPath) = False Then
                MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                '例外が発生した時の処理
                LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                MainWindow.FormClose()
                Exit Sub
            End If
        Else
            If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, saveFullPath) = False Then
                MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                '例外が発生した時の処理
                LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                MainWindow.FormClose()
                Exit Sub
            End If
        End If
        ' Only after the data and config writes succeed are the directory and file name passed to
        ' CommonProc.UpDatelastTimeUsedXMLFileInfo; the name-selection branches above read
        ' MainWindow.lastTimeUsedXMLFileName and lastTimeUsedXMLFileFullPath on the next save.
        CommonProc.UpDatelastTimeUsedXMLFileInfo(saveDirPath, saveFileName)
        ' ExpandData runs again after a successful save, the same call the form makes on load.
        Dim initProcObj As New InitProc
        initProcObj.ExpandData()
        ' The data is saved either way. When none of the six checkboxes is ticked or the issuer
        ' box is empty, the confirmation only becomes a warning.
        If (CBKenko.Checked = False And CBYobou.Checked = False And CBTeikiKenko.Checked = False And CBTokuteiKenko.Checked = False And CBGan.Checked = False And CBOther.Checked = False) Or TBHakkosya.Text = "" Then
            MessageBox.Show("登録しました。" & vbCrLf & vbCrLf & "※「１．健康の保持増進及び疾病の予防への取組」欄が未入力です。確定申告時には必ず入力してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("登録しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Yes runs the same save pipeline as the save button and then shows the menu. No shows the
    ''' menu with "Cancel" and saves nothing. Cancel, or closing the box, stays on the form.
    ''' </summary>
    Private Sub BtnSelfMedicToMenu_Click(sender As Object, e As EventArgs) Handles BtnSelfMedicToMenu.Click
        Dim messageBoxResult As Integer = 0
        Dim errMsg As String = ""
        ' The question gains a reminder when none of the six checkboxes is ticked or the issuer is
        ' empty; this does not block saving.
        If (CBKenko.Checked = False And CBYobou.Checked = False And CBTeikiKenko.Checked = False And CBTokuteiKenko.Checked = False And CBGan.Checked = False And CBOther.Checked = False) Or TBHakkosya.Text = "" Then
            messageBoxResult = MessageBox.Show("入力内容を登録しますか？" & vbCrLf & "「いいえ」を選択した場合は、未登録データは破棄されます。" & vbCrLf & vbCrLf & "※「１．健康の保持増進及び疾病の予防への取組」欄が未入力です。確定申告時には必ず入力してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Else
            messageBoxResult = MessageBox.Show("入力内容を登録しますか？" & vbCrLf & "「いいえ」を選択した場合は、未登録データは破棄されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        End If
        If messageBoxResult = vbYes Then
            Dim saveFullPath As String = ""
            Dim renamed As Boolean = False
            Dim saveDirPath As String = ""
            Dim saveFileName As String = ""

            ' A failed year or name check leaves the user on the form, neither saved nor navigated
            ' away.
            If CommonCheckProc() = False Then
                Exit Sub
            End If
            ''取得元フォルダのパスを取得
            saveDirPath = MainWindow.GetSaveDirPath

            If saveDirPath.EndsWith(":") Then
                ''VBScriptのMyComputer直下から起動した時の問題対応（ex. C:）
                'ディレクトリ区切り文字を追加
                saveDirPath = saveDirPath & System.IO.Path.DirectorySeparatorChar
            End If

            If TBYear.Text <> MainWindow.iryouhiDTO.Year Then
                ' Unlike the save button, a year change is only announced here and cannot be
                ' declined; YearChgFlg is still raised for a nonzero stored year.
                If MainWindow.iryouhiDTO.Year <> 0 Then
                    MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。" & vbCrLf & "※新規データファイルは金額欄が初期化されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MainWindow.YearChgFlg = True
                End If
                saveFileName = TBYear.Text & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
            Else
                If TBJigyosyaName.Text <> MainWindow.iryouhiDTO.User Then
                    If "".Equals(MainWindow.lastTimeUsedXMLFileName) Then
                        saveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
                    Else
                        ' Same suffix-keeping rename as in BtnSelfMedicToSave_Click, followed by
                        ' moving the old file to the new name.
                        saveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & MainWindow.lastTimeUsedXMLFileName.Substring(Len(MainWindow.iryouhiDTO.Year) + Len(MainWindow.iryouhiDTO.User) + 1) & ".xml"
                        Try
                            'パス名を結合する
                            Dim beforeFullPath As String = Path.Combine(saveDirPath, saveFileName)
                            '変更前のファイルを名前を変更して移動
                            File.Move(MainWindow.lastTimeUsedXMLFileFullPath, beforeFullPath)
                            renamed = True
                        Catch ex As Exception
                            MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            '例外が発生した時の処理
                            LogProc.WriteLog("システムエラーが発生しました。", ex)
                            Exit Sub
                        End Try
                    End If
                Else
                    saveFileName = MainWindow.lastTimeUsedXMLFileName & ".xml"
                End If
            End If
            ''保存先ファイルのフルパスを設定
            saveFullPath = Path.Combine(saveDirPath, saveFileName)
            MainWindow.UpdateDTO(1)
            Dim XmlProcObj As New XmlProc
            ''保存処理実行
            If XmlProcObj.SaveXml(saveFullPath) = False Then
                MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)
                ' If the fallback also fails, the user chooses between going to the menu without
                ' saving or staying on the form; both answers leave this handler before the config
                ' is touched.
                If SaveError(saveDirPath, saveFileName) = False Then
                    If renamed Then RestoreRenamedDataFile(saveFullPath)
                    If MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "入力情報を破棄してメニュー画面へ遷移してもよろしいですか？", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                        'メニュー画面表示処理
                        MainWindow.MenuShow(1, Nothing)
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                Else
                    saveFullPath = Path.Combine(saveDirPath, saveFileName)
                End If
            End If
            ' From here the steps match the save button: config existence check, repair on read
            ' error, config write and last-used update, and each config failure closes the
            ' application.
            errMsg = XmlProcObj.ConfFileExist(saveFullPath)
            If "".Equals(errMsg) = False Then
                MessageBox.Show(errMsg & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog(errMsg, Nothing)
                MainWindow.FormClose()
                Exit Sub
            End If
            errMsg = XmlProcObj.ConfFileRead(1)
            If "".Equals(errMsg) = False Then
                MessageBox.Show(errMsg, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog(errMsg, Nothing)
                If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, saveFullPath) = False Then
                    MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If
            End If
            If MainWindow.lastTimeUsedXMLFileFullPath.Equals(saveFullPath) Then
                If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, MainWindow.lastTimeUsedXMLFileFullPath) = False Then
                    MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If
            Else
                If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, saveFullPath) = False Then
                    MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If
            End If
            ' The menu is shown only after every data and config write succeeded.
            CommonProc.UpDatelastTimeUsedXMLFileInfo(saveDirPath, saveFileName)
            'メニュー画面表示処理
            MainWindow.MenuShow(1, Nothing)
        ElseIf messageBoxResult = vbNo Then
            'メニュー画面表示処理
            MainWindow.MenuShow(1, "Cancel")
        End If
    End Sub

    ''' <summary>
    ''' Answering No to the first question does nothing at all: no save and no print. Yes saves
    ''' through the shared pipeline and, if the entry is complete, prints.
    ''' </summary>
    Private Sub BtnSelfMedicToPrint_Click(sender As Object, e As EventArgs) Handles BtnSelfMedicToPrint.Click
        Dim saveFullPath As String = ""
        Dim renamed As Boolean = False
        Dim saveDirPath As String = ""
        Dim saveFileName As String = ""
        Dim errMsg As String = ""
        If MessageBox.Show("入力内容を登録しますか？" & vbCrLf & "「いいえ」を選択した場合は、未登録データは破棄されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
            If CommonCheckProc() = False Then
                Exit Sub
            End If
            ''取得元フォルダのパスを取得
            saveDirPath = MainWindow.GetSaveDirPath

            If saveDirPath.EndsWith(":") Then
                ''VBScriptのMyComputer直下から起動した時の問題対応（ex. C:）
                'ディレクトリ区切り文字を追加
                saveDirPath = saveDirPath & System.IO.Path.DirectorySeparatorChar
            End If

            If TBYear.Text <> MainWindow.iryouhiDTO.Year Then
                ' As in the menu handler, a year change is announced without a way to decline it.
                If MainWindow.iryouhiDTO.Year <> 0 Then
                    MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。" & vbCrLf & "※新規データファイルは金額欄が初期化されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MainWindow.YearChgFlg = True
                End If
                saveFileName = TBYear.Text & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
            Else
                If TBJigyosyaName.Text <> MainWindow.iryouhiDTO.User Then
                    If "".Equals(MainWindow.lastTimeUsedXMLFileName) Then
                        saveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
                    Else
                        ' Same suffix-keeping rename as in the other two handlers.
                        saveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & MainWindow.lastTimeUsedXMLFileName.Substring(Len(MainWindow.iryouhiDTO.Year) + Len(MainWindow.iryouhiDTO.User) + 1) & ".xml"
                        Try
                            'パス名を結合する
                            Dim beforeFullPath As String = Path.Combine(saveDirPath, saveFileName)
                            '変更前のファイルを名前を変更して移動
                            File.Move(MainWindow.lastTimeUsedXMLFileFullPath, beforeFullPath)
                            renamed = True
                        Catch ex As Exception
                            MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            '例外が発生した時の処理
                            LogProc.WriteLog("システムエラーが発生しました。", ex)
                            Exit Sub
                        End Try
                    End If
                Else
                    saveFileName = MainWindow.lastTimeUsedXMLFileName & ".xml"
                End If
            End If
            ''保存先ファイルのフルパスを設定
            saveFullPath = Path.Combine(saveDirPath, saveFileName)
            MainWindow.UpdateDTO(1)
            Dim XmlProcObj As New XmlProc
            ''保存処理実行
            If XmlProcObj.SaveXml(saveFullPath) = False Then
                MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)
                If SaveError(saveDirPath, saveFileName) = False Then
                    If renamed Then RestoreRenamedDataFile(saveFullPath)
                    ' When both the normal save and the fallback save fail, printing of this
                    ' statement may still go ahead.
                    If MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "印刷処理を実行してもよろしいですか？", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                        '印刷処理
                        MainWindow.PrintProc(1, Nothing)
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                Else
                    ' Points the config and last-used info at the location the user picked in the
                    ' fallback dialog.
                    saveFullPath = Path.Combine(saveDirPath, saveFileName)
                End If
            End If
            ' Config checks and writes match the save button; any config failure closes the
            ' application before printing.
            errMsg = XmlProcObj.ConfFileExist(saveFullPath)
            If "".Equals(errMsg) = False Then
                MessageBox.Show(errMsg & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog(errMsg, Nothing)
                MainWindow.FormClose()
                Exit Sub
            End If
            errMsg = XmlProcObj.ConfFileRead(1)
            If "".Equals(errMsg) = False Then
                MessageBox.Show(errMsg, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog(errMsg, Nothing)
                If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, saveFullPath) = False Then
                    MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If
            End If
            If MainWindow.lastTimeUsedXMLFileFullPath.Equals(saveFullPath) Then
                If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, MainWindow.lastTimeUsedXMLFileFullPath) = False Then
                    MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If
            Else
                If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, saveFullPath) = False Then
                    MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If
            End If
            ' The last-used info is updated before the completeness check below, so a refused
            ' print still leaves this file recorded.
            CommonProc.UpDatelastTimeUsedXMLFileInfo(saveDirPath, saveFileName)

            ' Printing, unlike saving, requires at least one of the six checkboxes and an issuer
            ' name. The data has already been saved, so this check only stops the print and moves
            ' focus to the missing field.
            If CBKenko.Checked = False And CBYobou.Checked = False And CBTeikiKenko.Checked = False And CBTokuteiKenko.Checked = False And CBGan.Checked = False And CBOther.Checked = False Then
                MessageBox.Show("「（１）取組内容」が選択されていません。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("「（１）取組内容」が選択されていません。", Nothing)
                CBKenko.Focus()
                Exit Sub
            ElseIf TBHakkosya.Text = "" Then
                MessageBox.Show("「（２）発行者名」が未入力です。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("「（２）発行者名」が未入力です。", Nothing)
                TBHakkosya.Focus()
                Exit Sub
            End If
            '印刷処理
            MainWindow.PrintProc(1, Nothing)
            ' ExpandData runs after PrintProc, matching the refresh the save button does after
            ' saving.
            Dim initProcObj As New InitProc
            initProcObj.ExpandData()
        End If
    End Sub

    ''' <summary>
    ''' Only digits and backspace get through while typing; every other key character is swallowed.
    ''' Pasted text bypasses this and is filtered by TBYear_TextChanged.
    ''' </summary>
    Private Sub TBYear_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBYear.KeyPress
        If e.KeyChar < "0"c OrElse e.KeyChar > "9"c Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter pattern shared by the text boxes: clear errChkFlg so Leave checks again, highlight the
    ''' box, select its text, and note a pressed mouse button in mce.
    ''' </summary>
    Private Sub TBYear_Enter(sender As Object, e As EventArgs) Handles TBYear.Enter
        errChkFlg = False
        TBYear.BackColor = System.Drawing.Color.LightCyan
        ' テキストを全選択
        TBYear.SelectAll()
        '↓マウスの左ボタンが押されていたらtrueにする
        If Control.MouseButtons <> 0 Then
            mce = True
        End If
    End Sub

    ''' <summary>
    ''' Runs its selection only once, after a mouse-driven Enter; later clicks place the caret
    ''' normally.
    ''' </summary>
    Private Sub TBYear_MouseClick(sender As Object, e As MouseEventArgs) Handles TBYear.MouseClick
        '↓テキストを全選択
        If mce Then
            TBYear.SelectAll()
            mce = False
        End If
    End Sub

    ''' <summary>
    ''' An empty year passes here and is caught by CommonCheckProc when saving. A year below 2000
    ''' raises errChkFlg before the message, and focus is sent back; for example 1999 is refused and
    ''' 2000 passes.
    ''' </summary>
    Private Sub TBYear_Leave(sender As Object, e As EventArgs) Handles TBYear.Leave

        TBYear.BackColor = System.Drawing.Color.LightYellow

        If errChkFlg = False Then
            If TBYear.Text <> "" Then
                If Integer.Parse(TBYear.Text) < 2000 Then
                    errChkFlg = True
                    MessageBox.Show("会計年は2000年以降の値を設定してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog("会計年は2000年以降の値を設定してください。", Nothing)
                    TBYear.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wires the button focus images, remaps the grid keys, loads initial data and sizes the grid.
    ''' </summary>
    Private Sub SelfMedication_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ボタンフォーカス外れた時と取得した時のイベントを追加
        AddHandler BtnSelfMedicToSave.LostFocus, AddressOf BtnSelfMedicToSave_LostFocus
        AddHandler BtnSelfMedicToMenu.LostFocus, AddressOf BtnSelfMedicToMenu_LostFocus
        AddHandler BtnSelfMedicToPrint.LostFocus, AddressOf BtnSelfMedicToPrint_LostFocus
        AddHandler BtnSelfMedicToSave.GotFocus, AddressOf BtnSelfMedicToSave_GotFocus
        AddHandler BtnSelfMedicToMenu.GotFocus, AddressOf BtnSelfMedicToMenu_GotFocus
        AddHandler BtnSelfMedicToPrint.GotFocus, AddressOf BtnSelfMedicToPrint_GotFocus

        ' Tab and Shift+Tab move cell by cell through the grid and pass to the next or previous
        ' form control at its ends; the existing bindings are unregistered first so the new ones
        ' replace them.
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.Tab)
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.Tab Or Keys.Shift)
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToNextCellThenControl, Keys.Tab)
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToPreviousCellThenControl, Keys.Shift Or Keys.Tab)

        ' Enter is bound to MoveToNextCell in place of whatever it was bound to before.
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.Enter)
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToNextCell, Keys.Enter)

        '初期化処理
        Dim initProcObj As New InitProc
        ' Initial data comes from InitProc.ExpandData, the same call the save and print handlers
        ' repeat after writing.
        initProcObj.ExpandData()
        ' The grid width is the template width plus the vertical scroll bar width plus 2 pixels,
        ' so the template columns fit beside the scroll bar.
        GcMultiRow1.Width = GcMultiRow1.Template.Width + SystemInformation.VerticalScrollBarWidth + 2
    End Sub

    ''' <summary>
    ''' Text columns 0 and 1 are checked for allowed characters and fed into autocomplete; amount
    ''' columns 2 and 3 are normalised, formatted and re-totalled.
    ''' </summary>
    Private Sub GcMultiRow1_CellEndEdit(sender As Object, e As CellEndEditEventArgs) Handles GcMultiRow1.CellEndEdit
        ''ブルーリターンA許容文字列チェック

        errFlg = False
        If e.CellIndex = 0 Or e.CellIndex = 1 Then
            ' Nothing or empty text skips the character check and counts as accepted.
            If GcMultiRow1(e.RowIndex, e.CellIndex).Value IsNot Nothing And "".Equals(GcMultiRow1(e.RowIndex, e.CellIndex).Value) = False Then
                If CommonProc.CheckBRAKyokaMoji(CType(GcMultiRow1(e.RowIndex, e.CellIndex).Value, String)) = False Then
                    MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                    '入力セルにフォーカス再設定
                    GcMultiRow1.BeginEdit(False)
                    ' errFlg with RowPos and ColPos lets GcMultiRow1_CellEnter pull the cursor
                    ' back to this cell when the grid moves on after the edit ends.
                    errFlg = True
                    RowPos = e.RowIndex
                    ColPos = e.CellIndex
                    ' The shared flag stays False until a later accepted or empty edit in column 0
                    ' or 1 sets it back to True.
                    MainWindow.BRAKyokaMojiResultFlg = False
                    Exit Sub
                Else
                    '項目（１）（２）について、ブルーリターンチェックに引っかからず入力があった場合は入力候補に追加する
                    If e.CellIndex = 0 Then
                        '取組内容
                        If Not SelfMedicationTemplate1.GcTextBoxCell1.AutoCompleteCustomSource.Contains(GcMultiRow1(e.RowIndex, e.CellIndex).Value) Then
                            ' Each accepted value becomes an autocomplete suggestion on the
                            ' template cell of the same column; the Contains check keeps
                            ' duplicates out.
                            SelfMedicationTemplate1.GcTextBoxCell1.AutoCompleteCustomSource.Add(GcMultiRow1(e.RowIndex, e.CellIndex).Value)
                        End If
                    Else
                        If Not SelfMedicationTemplate1.GcTextBoxCell2.AutoCompleteCustomSource.Contains(GcMultiRow1(e.RowIndex, e.CellIndex).Value) Then
                            SelfMedicationTemplate1.GcTextBoxCell2.AutoCompleteCustomSource.Add(GcMultiRow1(e.RowIndex, e.CellIndex).Value)
                        End If
                    End If
                End If
            End If
            ' Reached for an accepted or empty value in column 0 or 1.
            MainWindow.BRAKyokaMojiResultFlg = True
        ElseIf e.CellIndex = 2 Or e.CellIndex = 3 Then   'GcNumberCell1 or GcNumberCell2
            ' The value is cut at its first decimal point and then to 13 characters before
            ' parsing, then shown with grouping commas. For example "12345.67" becomes "12345" and
            ' shows as "12,345", and a 14-digit "12345678901234" is cut to "1234567890123".
            Dim wBuf As String = CType(GcMultiRow1(e.RowIndex, e.CellIndex).Value, String)
            If wBuf IsNot Nothing AndAlso Not "".Equals(wBuf.Trim) Then

                If wBuf.IndexOf(".") > 0 Then
                    wBuf = wBuf.Substring(0, wBuf.IndexOf("."))
                End If
                If wBuf.Length > 13 Then
                    wBuf = wBuf.Substring(0, 13)
                End If
                GcMultiRow1.SetValue(e.RowIndex, e.CellIndex, Long.Parse(wBuf).ToString("#,0"))
            End If
            ' Totals are recalculated even when the cell was cleared, so removing an amount lowers
            ' the sum.
            SumCalc(e.CellIndex)
        End If
    End Sub

    ''' <summary>
    ''' Strips the grouping commas that CellEndEdit added, so the editor holds plain digits; for
    ''' example "12,345" becomes "12345", and CellEndEdit formats it again when editing ends.
    ''' </summary>
    Private Sub GcMultiRow1_CellBeginEdit(sender As Object, e As GrapeCity.Win.MultiRow.CellBeginEditEventArgs) Handles GcMultiRow1.CellBeginEdit
        If e.CellIndex = 2 Or e.CellIndex = 3 Then
            Dim wBuf As String = CType(GcMultiRow1(e.RowIndex, e.CellIndex).Value, String)
            If "".Equals(wBuf) = False And wBuf IsNot Nothing Then
                GcMultiRow1.SetValue(e.RowIndex, e.CellIndex, wBuf.Replace(",", ""))
            End If
        End If
    End Sub

    ''' <summary>
    ''' For a non-empty text cell GcMultiRow1.BeginEdit(False) is called as the cell is left; for
    ''' the amount columns SumCalc runs again, so totals follow the cursor even without an edit.
    ''' </summary>
    Private Sub GcMultiRow1_CellLeave(sender As Object, e As CellEventArgs) Handles GcMultiRow1.CellLeave
        If e.CellIndex = 0 Or e.CellIndex = 1 Then
            If GcMultiRow1(e.RowIndex, e.CellIndex).Value IsNot Nothing And "".Equals(GcMultiRow1(e.RowIndex, e.CellIndex).Value) = False Then
                GcMultiRow1.BeginEdit(False)
            End If
        ElseIf e.CellIndex = 2 Or e.CellIndex = 3 Then
            SumCalc(e.CellIndex)
        End If
    End Sub

    ''' <summary>
    ''' Sums one amount column over all rows into its two boxes, then derives the difference and
    ''' deduction boxes from TBKojoPay and TBKojoHoten, whichever column was just summed.
    ''' </summary>
    Private Sub SumCalc(ByVal CellIndex As Integer)
        Dim totalVal As Long = 0
        Dim nollVal As Integer = 0
        For rowIdx As Integer = 0 To GcMultiRow1.RowCount - 1
            ' A row counts when its row state converts to a nonzero integer and its cell is not
            ' Nothing; VB's True is -1, so the bitwise And is nonzero only when both hold. Other
            ' rows add to nollVal; a whitespace-only cell adds 0, and other values are added
            ' through implicit conversion.
            If (CInt(GcMultiRow1.Rows.GetRowState(rowIdx)) And True And CInt(GcMultiRow1.GetValue(rowIdx, CellIndex) IsNot Nothing)) <> 0 Then
                totalVal = totalVal + IIf(GcMultiRow1.GetValue(rowIdx, CellIndex).ToString.Trim = "", 0, GcMultiRow1.GetValue(rowIdx, CellIndex))
            Else
                nollVal = nollVal + 1
            End If
        Next

        ' The column's boxes are blanked only when nollVal is exactly 999. Otherwise the sum,
        ' possibly 0, goes to both boxes: column 2 feeds TBTotalA and TBKojoPay, and column 3
        ' feeds TBTotalB and TBKojoHoten.
        If nollVal <> 999 Then
            If CellIndex = 2 Then
                TBTotalA.Text = totalVal.ToString("#,0")
                TBKojoPay.Text = totalVal.ToString("#,0")
            ElseIf CellIndex = 3 Then
                TBTotalB.Text = totalVal.ToString("#,0")
                TBKojoHoten.Text = totalVal.ToString("#,0")
            End If
        Else
            If CellIndex = 2 Then
                TBTotalA.Text = ""
                TBKojoPay.Text = ""
            ElseIf CellIndex = 3 Then
                TBTotalB.Text = ""
                TBKojoHoten.Text = ""
            End If
        End If

        ' The comma-formatted box text is turned back into a Long by implicit conversion, and
        ' blank counts as 0.
        Dim kojoPayValue As Long = IIf(TBKojoPay.Text = "", 0, TBKojoPay.Text)
        Dim kojoHotenValue As Long = IIf(TBKojoHoten.Text = "", 0, TBKojoHoten.Text)

        Dim sagaku As Long = kojoPayValue - kojoHotenValue

        ' Both boxes blank leaves both results blank; otherwise a negative difference shows 0 in
        ' both result boxes.
        If TBKojoPay.Text = "" And TBKojoHoten.Text = "" Then
            TBSagaku.Text = ""
            TBKojo.Text = ""
        Else
            If sagaku < 0 Then
                TBSagaku.Text = 0
                TBKojo.Text = 0
            Else
                TBSagaku.Text = sagaku.ToString("#,0")
                ' The deduction is the difference less 12000, held between 0 and 88000. For 50,000
                ' paid and 10,000 compensated, the difference is 40,000 and the deduction 28,000.
                ' For 150,000 and 20,000, the difference of 130,000 gives 118,000, capped to
                ' 88,000. A difference of 9,000 gives 0.
                If (sagaku - 12000) < 0 Then
                    TBKojo.Text = 0
                ElseIf (sagaku - 12000) > 88000 Then
                    TBKojo.Text = 88000.ToString("#,0")
                Else
                    TBKojo.Text = (sagaku - 12000).ToString("#,0")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' MaxLength is compared with the Shift_JIS byte count, not the character count, so a
    ''' full-width character, two bytes in Shift_JIS, uses two units of the limit. Once the limit is
    ''' reached, any key except backspace is swallowed.
    ''' </summary>
    Private Sub TBJigyosyaName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBJigyosyaName.KeyPress
        If System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(TBJigyosyaName.Text) >= TBJigyosyaName.MaxLength AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Catches text that gets past KeyPress, such as a paste or a two-byte character typed at one
    ''' byte under the limit, by removing characters from the end until the Shift_JIS byte count
    ''' fits. With MaxLength 10, six full-width characters (12 bytes) are cut to five (10 bytes).
    ''' </summary>
    Private Sub TBJigyosyaName_TextChanged(sender As Object, e As EventArgs) Handles TBJigyosyaName.TextChanged
        '全角最大文字数を超えている場合は、超えている分を削除する
        Dim before As String = TBJigyosyaName.Text
        While System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(before) > TBJigyosyaName.MaxLength
            before = before.Remove(before.Length - 1, 1)
        End While
        ' The caret position is clamped to the shortened length and restored after Text is
        ' reassigned; a repeated TextChanged from that assignment finds nothing left to trim.
        Dim selStart As Integer = TBJigyosyaName.SelectionStart
        If selStart > before.Count Then
            selStart = before.Count
        End If
        TBJigyosyaName.Text = before
        TBJigyosyaName.SelectionStart = selStart
    End Sub

    ''' <summary>
    ''' Same Enter pattern as TBYear_Enter.
    ''' </summary>
    Public Sub TBJigyosyaName_Enter(sender As Object, e As EventArgs) Handles TBJigyosyaName.Enter
        errChkFlg = False
        TBJigyosyaName.BackColor = System.Drawing.Color.LightCyan
        ' テキストを全選択
        TBJigyosyaName.SelectAll()
        '↓マウスの左ボタンが押されていたらtrueにする
        If Control.MouseButtons <> 0 Then
            mce = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-time select-all after a mouse-driven Enter as TBYear_MouseClick.
    ''' </summary>
    Private Sub TBJigyosyaName_MouseClick(sender As Object, e As MouseEventArgs) Handles TBJigyosyaName.MouseClick
        '↓テキストを全選択
        If mce Then
            TBJigyosyaName.SelectAll()
            mce = False
        End If
    End Sub

    ''' <summary>
    ''' Text rejected by CommonProc.CheckBRAKyokaMoji sets MainWindow.BraChkFlg, raises errChkFlg
    ''' and returns focus to the box; accepted text clears BraChkFlg, so the flag reflects the most
    ''' recently checked box.
    ''' </summary>
    Public Sub TBJigyosyaName_Leave(sender As Object, e As EventArgs) Handles TBJigyosyaName.Leave
        TBJigyosyaName.BackColor = System.Drawing.Color.LightYellow

        If errChkFlg = False Then
            ''ブルーリターンA許容文字列チェック
            If CommonProc.CheckBRAKyokaMoji(TBJigyosyaName.Text) = False Then
                MainWindow.BraChkFlg = True
                errChkFlg = True
                MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                '入力欄にフォーカスを戻す
                TBJigyosyaName.Focus()
            Else
                MainWindow.BraChkFlg = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Shift_JIS byte limit as TBJigyosyaName_KeyPress.
    ''' </summary>
    Private Sub TBJigyosyaAddress_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBJigyosyaAddress.KeyPress
        If System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(TBJigyosyaAddress.Text) >= TBJigyosyaAddress.MaxLength AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same trim-from-the-end and caret clamp as TBJigyosyaName_TextChanged.
    ''' </summary>
    Private Sub TBJigyosyaAddress_TextChanged(sender As Object, e As EventArgs) Handles TBJigyosyaAddress.TextChanged
        '全角最大文字数を超えている場合は、超えている分を削除する
        Dim before As String = TBJigyosyaAddress.Text
        While System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(before) > TBJigyosyaAddress.MaxLength
            before = before.Remove(before.Length - 1, 1)
        End While
        Dim selStart As Integer = TBJigyosyaAddress.SelectionStart
        If selStart > before.Count Then
            selStart = before.Count
        End If
        TBJigyosyaAddress.Text = before
        TBJigyosyaAddress.SelectionStart = selStart
    End Sub

    ''' <summary>
    ''' Same Enter pattern as TBYear_Enter.
    ''' </summary>
    Public Sub TBJigyosyaAddress_Enter(sender As Object, e As EventArgs) Handles TBJigyosyaAddress.Enter
        errChkFlg = False
        TBJigyosyaAddress.BackColor = System.Drawing.Color.LightCyan
        ' テキストを全選択
        TBJigyosyaAddress.SelectAll()
        '↓マウスの左ボタンが押されていたらtrueにする
        If Control.MouseButtons <> 0 Then
            mce = True
        End If
    End Sub

    Private Sub TBJigyosyaAddress_MouseClick(sender As Object, e As MouseEventArgs) Handles TBJigyosyaAddress.MouseClick
        '↓テキストを全選択
        If mce Then
            TBJigyosyaAddress.SelectAll()
            mce = False
        End If
    End Sub

    ''' <summary>
    ''' Same allowed-character check and flag handling as TBJigyosyaName_Leave.
    ''' </summary>
    Public Sub TBJigyosyaAddress_Leave(sender As Object, e As EventArgs) Handles TBJigyosyaAddress.Leave
        TBJigyosyaAddress.BackColor = System.Drawing.Color.LightYellow
        If errChkFlg = False Then
            ''ブルーリターンA許容文字列チェック
            If CommonProc.CheckBRAKyokaMoji(TBJigyosyaAddress.Text) = False Then
                MainWindow.BraChkFlg = True
                errChkFlg = True
                MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                '入力欄にフォーカスを戻す
                TBJigyosyaAddress.Focus()
            Else
                MainWindow.BraChkFlg = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' 共通入力チェック処理
    ''' </summary>
    ''' <returns>エラーの場合False、エラーなしの場合Trueが返ります</returns>
    ''' <remarks></remarks>
    Private Function CommonCheckProc() As Boolean
        ' Stops at the first blank field, year before user name, and focuses it; whitespace-only
        ' text counts as blank. Only presence is checked here, while the year range and the
        ' character checks live in the Leave handlers.
        If "".Equals(TBYear.Text.Trim) = True Then
            MessageBox.Show("会計年が入力されていません。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("会計年が入力されていません。", Nothing)
            TBYear.Focus()
            Return False
        End If
        If "".Equals(TBJigyosyaName.Text.Trim) = True Then
            MessageBox.Show("事業主名が入力されていません。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("事業主名が入力されていません。", Nothing)
            TBJigyosyaName.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Each button shows its _on image while focused and its _off image otherwise; these handlers
    ''' are attached in SelfMedication_Load.
    ''' </summary>
    Private Sub BtnSelfMedicToSave_LostFocus(sender As Object, e As EventArgs)
        ''保存ボタンのホバー画像を戻す
        BtnSelfMedicToSave.Image = My.Resources.cmn_reg_off
    End Sub

    Private Sub BtnSelfMedicToMenu_LostFocus(sender As Object, e As EventArgs)
        ''メニューボタンのホバー画像を戻す
        BtnSelfMedicToMenu.Image = My.Resources.cmn_menu_off
    End Sub
    Private Sub BtnSelfMedicToPrint_LostFocus(sender As Object, e As EventArgs)
        ''印刷ボタンのホバー画像を戻す
        BtnSelfMedicToPrint.Image = My.Resources.cmn_print_off
    End Sub


    Private Sub BtnSelfMedicToSave_GotFocus(sender As Object, e As EventArgs)
        ''保存ボタンのホバー画像を設定する
        BtnSelfMedicToSave.Image = My.Resources.cmn_reg_on
    End Sub
    Private Sub BtnSelfMedicToMenu_GotFocus(sender As Object, e As EventArgs)
        ''メニューボタンのホバー画像を設定する
        BtnSelfMedicToMenu.Image = My.Resources.cmn_menu_on
    End Sub
    Private Sub BtnSelfMedicToPrint_GotFocus(sender As Object, e As EventArgs)
        ''印刷ボタンのホバー画像を設定する
        BtnSelfMedicToPrint.Image = My.Resources.cmn_print_on
    End Sub

    ''' <summary>
    ''' Hovering also focuses the button, so the previous button's LostFocus resets its image, and
    ''' Enter in ProcessDialogKey presses the button under the mouse.
    ''' </summary>
    Private Sub BtnSelfMedicToSave_MouseEnter(sender As Object, e As EventArgs) Handles BtnSelfMedicToSave.MouseEnter
        ''保存ボタンのホバー画像を設定する
        BtnSelfMedicToSave.Image = My.Resources.cmn_reg_on
        BtnSelfMedicToSave.Focus()
    End Sub
    Private Sub BtnSelfMedicToMenu_MouseEnter(sender As Object, e As EventArgs) Handles BtnSelfMedicToMenu.MouseEnter
        ''メニューボタンのホバー画像を設定する
        BtnSelfMedicToMenu.Image = My.Resources.cmn_menu_on
        BtnSelfMedicToMenu.Focus()
    End Sub
    Private Sub BtnSelfMedicToPrint_MouseEnter(sender As Object, e As EventArgs) Handles BtnSelfMedicToPrint.MouseEnter
        ''印刷ボタンのホバー画像を設定する
        BtnSelfMedicToPrint.Image = My.Resources.cmn_print_on
        BtnSelfMedicToPrint.Focus()
    End Sub

    ''' <summary>
    ''' After a rejected text-cell edit, whichever cell is entered next, the cursor is sent back to
    ''' the stored RowPos and ColPos and editing restarts there; clearing errFlg makes this happen
    ''' once per rejection.
    ''' </summary>
    Private Sub GcMultiRow1_CellEnter(sender As Object, e As CellEventArgs) Handles GcMultiRow1.CellEnter
        If errFlg Then
            '項目（１）（２）のNGワードが混入した場合に元のセルにフォーカス再設定
            GcMultiRow1.CurrentCellPosition = New CellPosition(RowPos, ColPos)
            '入力セルにフォーカス再設定
            GcMultiRow1.BeginEdit(False)
            errFlg = False
        End If
    End Sub

    ''' <summary>
    ''' データエラーイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 数値セルのRangeは0～9999999999999です。
    ''' 最大入力可能範囲を超えた入力が行われた場合は、このイベントが発生します。
    ''' このイベントに処理が無いと入力を可能とするためVBの例外でアプリが停止してしまいます。
    ''' 従って、このイベントに処理を実装することでデータエラー時の動作を拡張できます。
    ''' エラーメッセージの出力、データ補正、編集のキャンセルなどを行ってください。
    ''' </remarks>
    Private Sub GcMultiRow1_DataError(sender As Object, e As DataErrorEventArgs) Handles GcMultiRow1.DataError
        ' The two exceptions are created only to read their type names, and comparing full names
        ' matches the exact type, not subclasses. Other exception types are neither shown nor
        ' logged, but every case ends by cancelling the edit so the bad entry is discarded.
        Dim ex As ArgumentOutOfRangeException = New ArgumentOutOfRangeException()
        Dim exFormat As FormatException = New FormatException()
        '値が範囲外の例外の場合
        If e.Exception.GetType().FullName = ex.GetType().FullName Then
            MessageBox.Show("入力した値は入力範囲外です。" & vbCrLf &
            "0 以上 9999999999999 以下の値を入力してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '例外が発生した時の処理
            LogProc.WriteLog("システムエラーが発生しました。", e.Exception)
            '例外がFormatExceptionの場合
        ElseIf e.Exception.GetType().FullName = exFormat.GetType().FullName Then
            MessageBox.Show(e.Exception.Message, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '例外が発生した時の処理
            LogProc.WriteLog("システムエラーが発生しました。", e.Exception)
        End If
        '編集のキャンセル
        EditingActions.CancelEdit.Execute(GcMultiRow1)
    End Sub

    ''' <summary>
    ''' Same Enter pattern as TBYear_Enter.
    ''' </summary>
    Public Sub TBOther_Enter(sender As Object, e As EventArgs) Handles TBOther.Enter
        errChkFlg = False
        TBOther.BackColor = System.Drawing.Color.LightCyan
        ' テキストを全選択
        TBOther.SelectAll()
        '↓マウスの左ボタンが押されていたらtrueにする
        If Control.MouseButtons <> 0 Then
            mce = True
        End If
    End Sub

    Private Sub TBOther_MouseClick(sender As Object, e As MouseEventArgs) Handles TBOther.MouseClick
        '↓テキストを全選択
        If mce Then
            TBOther.SelectAll()
            mce = False
        End If
    End Sub

    ''' <summary>
    ''' Same allowed-character check and flag handling as TBJigyosyaName_Leave.
    ''' </summary>
    Public Sub TBOther_Leave(sender As Object, e As EventArgs) Handles TBOther.Leave
        TBOther.BackColor = System.Drawing.Color.LightYellow

        If errChkFlg = False Then
            ''ブルーリターンA許容文字列チェック
            If CommonProc.CheckBRAKyokaMoji(TBOther.Text) = False Then
                MainWindow.BraChkFlg = True
                errChkFlg = True
                MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                '入力欄にフォーカスを戻す
                TBOther.Focus()
            Else
                MainWindow.BraChkFlg = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Shift_JIS byte limit as TBJigyosyaName_KeyPress.
    ''' </summary>
    Private Sub TBOther_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBOther.KeyPress
        If System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(TBOther.Text) >= TBOther.MaxLength AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same trim-from-the-end and caret clamp as TBJigyosyaName_TextChanged.
    ''' </summary>
    Private Sub TBOther_TextChanged(sender As Object, e As EventArgs) Handles TBOther.TextChanged
        '全角最大文字数を超えている場合は、超えている分を削除する
        Dim before As String = TBOther.Text
        While System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(before) > TBOther.MaxLength
            before = before.Remove(before.Length - 1, 1)
        End While
        Dim selStart As Integer = TBOther.SelectionStart
        If selStart > before.Count Then
            selStart = before.Count
        End If
        TBOther.Text = before
        TBOther.SelectionStart = selStart
    End Sub

    ''' <summary>
    ''' Same Enter pattern as TBYear_Enter.
    ''' </summary>
    Public Sub TBHakkosya_Enter(sender As Object, e As EventArgs) Handles TBHakkosya.Enter
        errChkFlg = False
        TBHakkosya.BackColor = System.Drawing.Color.LightCyan
        ' テキストを全選択
        TBHakkosya.SelectAll()
        '↓マウスの左ボタンが押されていたらtrueにする
        If Control.MouseButtons <> 0 Then
            mce = True
        End If
    End Sub

    Private Sub TBHakkosya_MouseClick(sender As Object, e As MouseEventArgs) Handles TBHakkosya.MouseClick
        '↓テキストを全選択
        If mce Then
            TBHakkosya.SelectAll()
            mce = False
        End If
    End Sub

    ''' <summary>
    ''' Same allowed-character check and flag handling as TBJigyosyaName_Leave.
    ''' </summary>
    Public Sub TBHakkosya_Leave(sender As Object, e As EventArgs) Handles TBHakkosya.Leave
        TBHakkosya.BackColor = System.Drawing.Color.LightYellow
        If errChkFlg = False Then
            ''ブルーリターンA許容文字列チェック
            If CommonProc.CheckBRAKyokaMoji(TBHakkosya.Text) = False Then
                MainWindow.BraChkFlg = True
                errChkFlg = True
                MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                '入力欄にフォーカスを戻す
                TBHakkosya.Focus()
            Else
                MainWindow.BraChkFlg = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Shift_JIS byte limit as TBJigyosyaName_KeyPress.
    ''' </summary>
    Private Sub TBHakkosya_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBHakkosya.KeyPress
        If System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(TBHakkosya.Text) >= TBHakkosya.MaxLength AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same trim-from-the-end and caret clamp as TBJigyosyaName_TextChanged.
    ''' </summary>
    Private Sub TBHakkosya_TextChanged(sender As Object, e As EventArgs) Handles TBHakkosya.TextChanged
        '全角最大文字数を超えている場合は、超えている分を削除する
        Dim before As String = TBHakkosya.Text
        While System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(before) > TBHakkosya.MaxLength
            before = before.Remove(before.Length - 1, 1)
        End While
        Dim selStart As Integer = TBHakkosya.SelectionStart
        If selStart > before.Count Then
            selStart = before.Count
        End If
        TBHakkosya.Text = before
        TBHakkosya.SelectionStart = selStart
    End Sub

    ''' <summary>
    ''' Rebuilds the text from the characters that CommonProc.IsAsciiDigit accepts and drops
    ''' everything else, so pasted text such as "1x2y3" becomes "123"; empty text is left alone.
    ''' </summary>
    Private Sub TBYear_TextChanged(sender As System.Object, e As System.EventArgs) Handles TBYear.TextChanged

        Dim strTemp As String = TBYear.Text

        Dim fReturnString As String = ""

        If "".Equals(strTemp) = False And Not strTemp Is Nothing Then

            For iLoop As Integer = 0 To (strTemp.Length - 1)

                '1文字ずつリターン文字をチェックする

                If CommonProc.IsAsciiDigit(strTemp.Substring(iLoop, 1)) = True Then

                    '半角の場合、リターン文字変数に代入

                    fReturnString = fReturnString & strTemp.Substring(iLoop, 1)

                End If

            Next iLoop
            'リターン文字をテキストに再設定

            TBYear.Text = fReturnString
        End If

    End Sub

    ''' <summary>
    ''' Enter without Alt or Ctrl works like Tab, moving forward through the tab order, or backward
    ''' with Shift. Returning True marks the key as handled; other keys go to the base handling
    ''' unchanged.
    ''' </summary>
    <Security.Permissions.UIPermission(Security.Permissions.SecurityAction.Demand, Window:=Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim ret As Boolean
        Dim ctl As Control

        ' On the three action buttons Enter is left to the base handling so it still presses the
        ' button.
        If (keyData And Keys.KeyCode) = Keys.Enter AndAlso
            (keyData And (Keys.Alt Or Keys.Control)) = Keys.None Then
            'アクティブコントロールの取得
            ctl = ActiveControl

            If Not ctl Is Nothing AndAlso
                (ctl.Name = "BtnSelfMedicToSave" Or
                ctl.Name = "BtnSelfMedicToMenu" Or
                ctl.Name = "BtnSelfMedicToPrint") Then
                'デフォルトのボタンは押せるように　
                ret = MyBase.ProcessDialogKey(keyData)
            Else

                'タブ順で次の入力コントロールへ移動
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)

                ret = True
            End If
        Else
            ret = MyBase.ProcessDialogKey(keyData)
        End If

        Return ret

    End Function

    ''' <summary>
    ''' The compensated amount (GcNumberCell2) may only be entered after a paid amount in the same
    ''' row. Otherwise the 1-based row number is reported and the cursor moves to cell index 2 of
    ''' the current row.
    ''' </summary>
    Private Sub GcMultiRow1_GcNumberCell2_Enter(sender As Object, e As CellEventArgs) Handles GcMultiRow1.CellEnter
        If e.CellName = "GcNumberCell2" Then
            Dim v_Section As GrapeCity.Win.MultiRow.Section
            Dim v_SectionName As String
            Dim v_CellIndex As Integer
            Dim v_cell As GrapeCity.Win.MultiRow.Cell

            '項目名から項目番号を取得する
            v_SectionName = "GcNumberCell1"
            ' The paid column's index is looked up in the template by the cell name GcNumberCell1.
            v_Section = GcMultiRow1.Template.Row
            v_cell = CType(v_Section.Cells(v_SectionName), GrapeCity.Win.MultiRow.Cell)
            v_CellIndex = v_cell.CellIndex

            'Nothingまたは0の場合
            If GcMultiRow1(e.RowIndex, v_CellIndex).Value Is Nothing OrElse GcMultiRow1(e.RowIndex, v_CellIndex).Value = 0 Then
                Dim recordNum As Integer
                recordNum = CInt(CType(GcMultiRow1.CurrentRow, GrapeCity.Win.MultiRow.Section).Index) + 1
                MessageBox.Show("項番" & recordNum.ToString() &
                                ChrW(12288) &
                                "支払った金額欄への入力を先に行ってから、" &
                                "保険等で補てんされる金額欄を入力ください。",
                                "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GcMultiRow1.CurrentCellPosition = New CellPosition(CType(GcMultiRow1.CurrentRow, GrapeCity.Win.MultiRow.Section).Index, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks a pending amount against the other amount in its row: the paid amount may not fall
    ''' below the compensated one, and the compensated amount may not exceed the paid one.
    ''' MainWindow.DtlValFlg is cleared at each check and set only when a mismatch is found.
    ''' </summary>
    Private Sub GcMultiRow1_CellValidating(sender As Object, e As CellValidatingEventArgs) Handles GcMultiRow1.CellValidating
        Dim v_Value_1 As Long = 0
        Dim v_Value_2 As Long = 0

        If e.CellName = "GcNumberCell1" Or e.CellName = "GcNumberCell2" Then
            Dim iBuf As Long
            ' A value that does not parse as a Long is not checked here. A Nothing value passes
            ' the guard and converts to 0 below; because CellBeginEdit strips the commas, edited
            ' text normally parses.
            If e.FormattedValue Is Nothing OrElse Long.TryParse(CStr(e.FormattedValue), iBuf) = True Then
                '保険等で補てんされる金額と支払った金額の不整合チェックを行うためのフラグ
                MainWindow.DtlValFlg = False
                If e.CellName = "GcNumberCell1" Then
                    '補てん額より支払い額が少ない場合
                    If GcMultiRow1(e.RowIndex, e.CellIndex + 1).Value Is Nothing Then
                        v_Value_2 = 0
                    Else
                        v_Value_2 = CType(GcMultiRow1(e.RowIndex, e.CellIndex + 1).Value, Long)
                    End If
                    v_Value_1 = CType(e.FormattedValue, Long)
                    ' With 8,000 already compensated, a paid amount of 5,000 is refused and 8,000
                    ' passes.
                    If v_Value_1 < v_Value_2 Then
                        '検証チェックエラーフラグをtrue
                        MainWindow.DtlValFlg = True
                        MessageBox.Show("補填金額未満の金額は入力できません。" &
                                        vbCrLf &
                                        "支払った金額より受領した補填金額が大きい場合は、" &
                                        "支払った金額と同額を補填金額に入力してください。",
                                        "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Cancelling validation keeps the user in the cell until the amount is
                        ' corrected.
                        e.Cancel = True
                    End If
                ElseIf e.CellName = "GcNumberCell2" Then
                    '支払った金額より補てん額が多い場合
                    If GcMultiRow1(e.RowIndex, e.CellIndex - 1).Value Is Nothing Then
                        v_Value_1 = 0
                    Else
                        v_Value_1 = CType(GcMultiRow1(e.RowIndex, e.CellIndex - 1).Value, Long)
                    End If
                    ' With 5,000 paid, a compensated amount of 5,000 passes and 5,001 is refused.
                    v_Value_2 = CType(e.FormattedValue, Long)
                    'エラーチェックにより不整合が検出された場合
                    If v_Value_1 < v_Value_2 Then
                        '検証チェックエラーフラグをtrue
                        MainWindow.DtlValFlg = True
                        Dim recordNum As Integer
                        recordNum = CInt(CType(GcMultiRow1.CurrentRow, GrapeCity.Win.MultiRow.Section).Index) + 1
                        MessageBox.Show("項番" & recordNum.ToString() &
                                        ChrW(12288) &
                                        "について支払った医療費を超える金額は入力できません。" &
                                        vbCrLf &
                                        "支払った医療費の金額より受領した補填金額が大きい場合は、" &
                                        "支払った医療費の金額と同額を入力してください。",
                                        "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' As above, cancelling keeps the user in the compensated cell until it no
                        ' longer exceeds the paid amount.
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checkboxes follow the text boxes' colours: LightCyan while focused, LightYellow
    ''' otherwise.
    ''' </summary>
    Private Sub CBKenko_Enter(sender As System.Object, e As System.EventArgs) Handles CBKenko.Enter
        CBKenko.BackColor = System.Drawing.Color.LightCyan
    End Sub

    Private Sub CBKenko_Leave(sender As System.Object, e As System.EventArgs) Handles CBKenko.Leave
        CBKenko.BackColor = System.Drawing.Color.LightYellow
    End Sub

    Private Sub CBYobou_Enter(sender As System.Object, e As System.EventArgs) Handles CBYobou.Enter
        CBYobou.BackColor = System.Drawing.Color.LightCyan
    End Sub

    Private Sub CBYobou_Leave(sender As System.Object, e As System.EventArgs) Handles CBYobou.Leave
        CBYobou.BackColor = System.Drawing.Color.LightYellow
    End Sub

    Private Sub CBTeikiKenko_Enter(sender As System.Object, e As System.EventArgs) Handles CBTeikiKenko.Enter
        CBTeikiKenko.BackColor = System.Drawing.Color.LightCyan
    End Sub

    Private Sub CBTeikiKenko_Leave(sender As System.Object, e As System.EventArgs) Handles CBTeikiKenko.Leave
        CBTeikiKenko.BackColor = System.Drawing.Color.LightYellow
    End Sub

    Private Sub CBTokuteiKenko_Enter(sender As System.Object, e As System.EventArgs) Handles CBTokuteiKenko.Enter
        CBTokuteiKenko.BackColor = System.Drawing.Color.LightCyan
    End Sub

    Private Sub CBTokuteiKenko_Leave(sender As System.Object, e As System.EventArgs) Handles CBTokuteiKenko.Leave
        CBTokuteiKenko.BackColor = System.Drawing.Color.LightYellow
    End Sub

    Private Sub CBGan_Enter(sender As System.Object, e As System.EventArgs) Handles CBGan.Enter
        CBGan.BackColor = System.Drawing.Color.LightCyan
    End Sub

    Private Sub CBGan_Leave(sender As System.Object, e As System.EventArgs) Handles CBGan.Leave
        CBGan.BackColor = System.Drawing.Color.LightYellow
    End Sub

    Private Sub CBOther_Enter(sender As System.Object, e As System.EventArgs) Handles CBOther.Enter
        CBOther.BackColor = System.Drawing.Color.LightCyan
    End Sub

    Private Sub CBOther_Leave(sender As System.Object, e As System.EventArgs) Handles CBOther.Leave
        CBOther.BackColor = System.Drawing.Color.LightYellow
    End Sub
    ''' <summary>
    ''' Fallback when writing to the data folder fails: the user picks another XML path, which is
    ''' written through XmlProc.SaveXml, and on success the chosen folder and file name go back
    ''' through the ByRef parameters. It returns False on cancel or a failed write, so callers can
    ''' restore a rename and stop.
    ''' </summary>
    Public Function SaveError(ByRef saveDirPath As String, ByRef saveFileName As String) As Boolean
        Using sfd As New SaveFileDialog()

            '既定のファイル名を指定する
            sfd.FileName = MainWindow.lastTimeUsedXMLFileName & ".xml"
            '保存先のフォルダ
            sfd.InitialDirectory = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}"
            '[ファイルの種類]に表示される選択肢を指定する
            sfd.Filter = "XMLファイル(*.xml)|*.xml"
            sfd.FilterIndex = 1
            'タイトルを設定する
            sfd.Title = "保存先を選択してください"
            'ダイアログを閉じる前に現在のディレクトリを復元する
            sfd.RestoreDirectory = True
            '既に存在するファイル名を指定したとき警告する
            'デフォルトでTrueなので指定する必要はない
            sfd.OverwritePrompt = True
            '存在しないパスが指定されたとき警告する
            'デフォルトでTrueなので指定する必要はない
            sfd.CheckPathExists = True

            ' Cancelling the dialog returns False and leaves saveDirPath and saveFileName
            ' unchanged.
            If sfd.ShowDialog() = DialogResult.Cancel Then
                Return False
            Else
                ' The write is the same in both branches; only this one catches an IOException,
                ' which is reported as a backup error and returned as False.
                If System.IO.File.Exists(MainWindow.lastTimeUsedXMLFileFullPath) Then
                    Try
                        Dim XmlProcObj As New XmlProc
                        '保存処理実行
                        If XmlProcObj.SaveXml(sfd.FileName) = False Then
                            LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)
                            Return False
                        Else
                            'ファイルのパス（フォルダ部分と、選択したデータファイル名を設定）
                            saveDirPath = System.IO.Path.GetDirectoryName(sfd.FileName)
                            saveFileName = System.IO.Path.GetFileName(sfd.FileName)
                        End If
                    Catch ex As IOException
                        MessageBox.Show("データのバックアップ時にエラーが発生しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        '例外が発生した時の処理
                        LogProc.WriteLog("データのバックアップ時にエラーが発生しました。", Nothing)
                        Return False
                    End Try
                Else
                    Dim XmlProcObj As New XmlProc
                    ' Splitting the chosen path and combining it again yields the same full path
                    ' that the other branch passes directly.
                    Dim SaveFullPath As String = IO.Path.Combine(System.IO.Path.GetDirectoryName(sfd.FileName), System.IO.Path.GetFileName(sfd.FileName))
                    '保存処理実行
                    If XmlProcObj.SaveXml(SaveFullPath) = False Then
                        LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)
                        Return False
                    Else
                        'ファイルのパス（フォルダ部分と、選択したデータファイル名を設定）
                        saveDirPath = System.IO.Path.GetDirectoryName(sfd.FileName)
                        saveFileName = System.IO.Path.GetFileName(sfd.FileName)
                    End If
                End If

                ' The chosen path is shown to the user before True is returned; the caller then
                ' rebuilds its full path from the updated arguments.
                MessageBox.Show("データファイルの取得先へのファイル保存に失敗した為、以下へデータファイルを保存します。" & vbCrLf & sfd.FileName, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If
        End Using
    End Function

    ''' <summary>
    ''' Clicking a computed total box would otherwise show a caret, so HideCaret is called on each
    ''' mouse down in these six boxes.
    ''' </summary>
    Private Sub TBTotalA_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBTotalA.MouseDown
        HideCaret(TBTotalA.Handle)
    End Sub

    Private Sub TBTotalB_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBTotalB.MouseDown
        HideCaret(TBTotalB.Handle)
    End Sub

    Private Sub TBKojoPay_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBKojoPay.MouseDown
        HideCaret(TBKojoPay.Handle)
    End Sub

    Private Sub TBKojoHoten_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBKojoHoten.MouseDown
        HideCaret(TBKojoHoten.Handle)
    End Sub

    Private Sub TBSagaku_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBSagaku.MouseDown
        HideCaret(TBSagaku.Handle)
    End Sub

    Private Sub TBKojo_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBKojo.MouseDown
        HideCaret(TBKojo.Handle)
    End Sub

End Class

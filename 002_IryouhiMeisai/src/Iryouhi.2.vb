' Two button handlers save the form's medical-expense entries to an XML data file in the directory
' from MainWindow.GetSaveDirPath: the save button stays on the form, and the menu button asks
' first and then returns to the menu. Both follow the same path: CommonCheckProc, then choosing a
' file name by comparing the year and business-name boxes with MainWindow.iryouhiDTO (renaming the
' previous file if the name changed), then UpdateDTO(0), XmlProc.SaveXml with a SaveError
' fallback, a check and rewrite of the config file, and finally UpDatelastTimeUsedXMLFileInfo.
' They read and change shared MainWindow state: iryouhiDTO, YearChgFlg, lastTimeUsedXMLFileName
' and lastTimeUsedXMLFileFullPath. Config-file failures close the whole application through
' MainWindow.FormClose.
Imports System.IO

Partial Public Class Iryouhi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is saved unless CommonCheckProc returns True; this handler shows no message of its
    ''' own for a failed check.
    ''' </summary>
    Private Sub BtnIryouhiToSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIryouhiToSave.Click
        ' Holds the strings returned by ConfFileExist and ConfFileRead; an empty string means
        ' carry on, and any other text is shown to the user as an error.
        Dim primaryJgysName As String = ""

        If Me.CommonCheckProc = True Then
            'デスクトップパス、ファイルパス、フォルダパス の設定
            Dim newFilePath As String = MainWindow.GetSaveDirPath
            ' A bare drive such as "D:" gets a separator appended, because Path.Combine("D:",
            ' name) would give the drive-relative "D:name" rather than "D:\name".
            If newFilePath.EndsWith(":") Then
                newFilePath = newFilePath & Path.DirectorySeparatorChar
            End If
            Dim newFileName As String
            Dim newFileFullPath As String
            Dim renamed As Boolean = False

            '年度が変更されていたら、新規データファイルとして保存する
            If Me.TBYear.Text <> MainWindow.iryouhiDTO.Year Then
                ' Reached when the typed year differs from the loaded data's year, so a new file
                ' name is built instead of reusing the current one.
                Dim newFile As DialogResult
                '変更前年度が初期値（0）でない場合のみ確認メッセージを表示
                If MainWindow.iryouhiDTO.Year <> 0 Then
                    ' The question is asked only when a year was already loaded (not 0); answering
                    ' No returns before any file is touched, and Yes sets YearChgFlg for code
                    ' elsewhere.
                    newFile = MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。よろしいですか？" & vbCrLf & "※新規データファイルは金額欄が初期化されます。",
                    "ＢＲＡ医療費等明細ツール",
                    MessageBoxButtons.YesNo,
                    MessageBoxIcon.Information)
                    If newFile = DialogResult.No Then
                        Exit Sub
                    End If
                    MainWindow.YearChgFlg = True
                End If
                ' The "yyyyMMddHHmmss" stamp adds 14 digits, so names differ between saves made in
                ' different seconds; two saves in the same second produce the same name.
                newFileName = Me.TBYear.Text & "_" & Me.TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
            Else
                '事業者名に変更が有る場合は旧新規データファイルのリネームを行う
                If Me.TBJigyosyaName.Text <> MainWindow.iryouhiDTO.User Then
                    ' With no last-used file there is nothing to rename, so a fresh timestamped
                    ' name is built, using the DTO year, which equals the typed year in this
                    ' branch.
                    If "".Equals(MainWindow.lastTimeUsedXMLFileName) Then
                        newFileName = MainWindow.iryouhiDTO.Year & "_" & Me.TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
                    Else
                        ' The last-used name is stored without ".xml"; the Substring drops its
                        ' "year_user" prefix (Len(Year) + Len(User) + 1 for the underscore) and
                        ' keeps the rest. For example, when Len(Year) is 4 and User is "ABC", 8
                        ' characters are skipped, so the old suffix and timestamp stay and only
                        ' the name part changes.
                        newFileName = MainWindow.iryouhiDTO.Year & "_" & Me.TBJigyosyaName.Text & MainWindow.lastTimeUsedXMLFileName.Substring(Len(MainWindow.iryouhiDTO.Year) + Len(MainWindow.iryouhiDTO.User) + 1) & ".xml"
                        Try
                            Dim newName As String = Path.Combine(newFilePath, newFileName)
                            ' The old file is moved to the new name before saving, so SaveXml
                            ' writes over the renamed file; renamed records this so a later total
                            ' failure can move it back.
                            File.Move(MainWindow.lastTimeUsedXMLFileFullPath, newName)
                            renamed = True
                        Catch ex As Exception
                            MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。",
                                     "ＢＲＡ医療費等明細ツール",
                                     MessageBoxButtons.OK,
                                     MessageBoxIcon.Error)
                            WriteLog("システムエラーが発生しました。", ex)
                            ' A failed move exits before UpdateDTO or any write, leaving the old
                            ' file and the DTO as they were.
                            Exit Sub
                        End Try
                    End If
                Else
                    'メニューに表示されているアクティブなデータファイルが有る場合は、そのデータファイルを編集
                    newFileName = MainWindow.lastTimeUsedXMLFileName & ".xml"
                End If
            End If
            ' Every branch above leaves newFileName set, so the combined path is always the target
            ' for this save.
            newFileFullPath = Path.Combine(newFilePath, newFileName)

            ' SaveXml receives only the path, so the data it writes must already be in shared
            ' state; UpdateDTO(0) is called first for that reason.
            Call MainWindow.UpdateDTO(0)
            Dim objXml As New XmlProc

            'データファイル作成・保存
            If objXml.SaveXml(newFileFullPath) = False Then
                ' When the normal save fails, the user is warned, and SaveError then gets the same
                ' directory and file name to try a fallback save.
                MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" &
                     vbCrLf & "保存を行う場合は別途保存先を指定してください。",
                     "ＢＲＡ医療費等明細ツール",
                     MessageBoxButtons.OK,
                     MessageBoxIcon.Exclamation)
                WriteLog("データファイルの作成および保存処理でエラーが発生しました。" &
                     vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)

                '元ファイルと同ディレクトリに日時フォルダを作成して保存
                If SaveError(newFilePath, newFileName) = False Then
                    ' When the fallback also fails, a renamed file is moved back through
                    ' RestoreRenamedDataFile so the previous data file keeps its old name, and the
                    ' handler stops.
                    If renamed Then RestoreRenamedDataFile(newFileFullPath)
                    MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" &
                         vbCrLf & "一時保存に失敗しました。",
                         "ＢＲＡ医療費等明細ツール",
                         MessageBoxButtons.OK,
                         MessageBoxIcon.Error)
                    WriteLog("データファイルの作成および保存処理でエラーが発生しました。" &
                         vbCrLf & "一時保存に失敗しました。", Nothing)
                    Exit Sub
                Else
                    ' After a successful fallback, the full path is rebuilt from newFilePath and
                    ' newFileName before the config checks use it.
                    newFileFullPath = Path.Combine(newFilePath, newFileName)
                End If
            End If

            '受診者特定情報設定ファイル存在チェック
            primaryJgysName = objXml.ConfFileExist(newFileFullPath)
            ' A non-empty result from ConfFileExist is treated as fatal: it is shown and logged,
            ' and the application closes.
            If Not "".Equals(primaryJgysName) Then
                MessageBox.Show(primaryJgysName & vbCrLf & "アプリケーションを終了します。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                WriteLog(primaryJgysName, Nothing)
                MainWindow.FormClose()
                Exit Sub
            Else
                '設定ファイルから事業者名を読み込む
                primaryJgysName = objXml.ConfFileRead(0)
                ' A non-empty ConfFileRead(0) result is shown and logged as an error, and the
                ' config file is then rewritten to point at the saved file; the application closes
                ' only if that rewrite fails.
                If Not "".Equals(primaryJgysName) Then
                    MessageBox.Show(primaryJgysName,
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(primaryJgysName, Nothing)

                    '受診者特定情報設定ファイルにデータファイル設定
                    '受診者特定情報設定ファイル作成失敗でアプリケーション終了
                    If objXml.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, newFileFullPath) = False Then
                        MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                        WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                        MainWindow.FormClose()
                        Exit Sub
                    End If
                End If
            End If

            '変更前の最終使用データファイル情報削除
            If MainWindow.lastTimeUsedXMLFileFullPath.Equals(newFileFullPath) Then
                '保存したデータファイルが最終使用データファイルだった場合
                If objXml.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, MainWindow.lastTimeUsedXMLFileFullPath) = False Then
                    ' When the saved file is the last-used one, both paths are equal, so either
                    ' branch writes the config with the saved file's path.
                    MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If
            Else
                '保存したデータファイルが最終使用データファイルでなかった場合
                If objXml.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, newFileFullPath) = False Then
                    ' A saved file that differs from the last-used one (new year, or a renamed or
                    ' new file) becomes the config's recorded data file.
                    MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If
            End If

            '前回使用したXMLファイル名及びパスを更新
            Call UpDatelastTimeUsedXMLFileInfo(newFilePath, newFileName)

            'データファイルを一度展開し直す
            Dim objInit As New InitProc
            ' The data is reloaded from disk after the last-used name and path were updated on the
            ' line above.
            objInit.ExpandData()

            ' An empty income-total box does not block saving; it only changes the confirmation
            ' into a reminder to fill it in.
            If Me.TBSyotokuTotal.Text = "" Then
                MessageBox.Show("登録しました。" &
                                vbCrLf &
                                vbCrLf &
                                "※「所得金額の合計額(D)」欄が未入力です。確定申告時には必ず入力してください。",
                                "ＢＲＡ医療費等明細ツール",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Else
                MessageBox.Show("登録しました。",
                            "ＢＲＡ医療費等明細ツール",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving for the menu runs the same save sequence as the save button, but only after the user
    ''' answers Yes.
    ''' </summary>
    Private Sub BtnIryouhiToMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIryouhiToMenu.Click
        ' Holds the DialogResult as an Integer; Yes saves, No discards and goes to the menu, and
        ' Cancel matches neither branch, so the form stays open.
        Dim response As Integer = 0
        Dim newFilePath As String
        Dim newFileName As String
        Dim newFileFullPath As String
        Dim renamed As Boolean = False
        Dim xmlCls As XmlProc
        Dim primaryJgysName As String = ""

        'データを登録してもよいかユーザに確認
        If Me.TBSyotokuTotal.Text = "" Then
            ' The YesNoCancel prompt carries the same empty income-total reminder as the save
            ' button's success message.
            response = MessageBox.Show("入力内容を登録しますか？「いいえ」を選択した場合は、未登録データは破棄されます。" &
                                            vbCrLf &
                                            vbCrLf &
                                            "※「所得金額の合計額(D)」欄が未入力です。確定申告時には必ず入力してください。",
                                            "ＢＲＡ医療費等明細ツール",
                                            MessageBoxButtons.YesNoCancel,
                                            MessageBoxIcon.Question)
        Else
            response = MessageBox.Show("入力内容を登録しますか？" &
                                            vbCrLf &
                                            "「いいえ」を選択した場合は、未登録データは破棄されます。",
                                            "ＢＲＡ医療費等明細ツール",
                                            MessageBoxButtons.YesNoCancel,
                                            MessageBoxIcon.Question)


        End If


        If response = DialogResult.Yes Then
            If Me.CommonCheckProc = True Then
                'デスクトップパス、ファイルパス、フォルダパス の設定
                newFilePath = MainWindow.GetSaveDirPath

                If newFilePath.EndsWith(":") Then
                    newFilePath = newFilePath & Path.DirectorySeparatorChar
                End If

                ' The year is compared here through CDbl; unlike the save button, there is no
                ' Yes/No choice, because the user has already agreed to save, so this is only a
                ' notice.
                If CDbl(Me.TBYear.Text) <> MainWindow.iryouhiDTO.Year Then
                    If MainWindow.iryouhiDTO.Year <> 0 Then
                        MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。" & vbCrLf & "※新規データファイルは金額欄が初期化されます。",
                         "ＢＲＡ医療費等明細ツール",
                         MessageBoxButtons.OK,
                         MessageBoxIcon.Information)
                        ' As in the save handler, YearChgFlg is set only when a year other than 0
                        ' was loaded.
                        MainWindow.YearChgFlg = True
                    End If
                    newFileName = Me.TBYear.Text & "_" & Me.TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
                Else
                    '事業者名に変更が有る場合は旧新規データファイルのリネームを行う
                    If Me.TBJigyosyaName.Text <> MainWindow.iryouhiDTO.User Then
                        If "".Equals(MainWindow.lastTimeUsedXMLFileName) Then
                            newFileName = MainWindow.iryouhiDTO.Year & "_" & Me.TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
                        Else
                            ' The same prefix-stripping rename as in the save button: the old
                            ' suffix is kept, the business-name part is replaced, and the old file
                            ' is moved first.
                            newFileName = MainWindow.iryouhiDTO.Year & "_" & Me.TBJigyosyaName.Text & MainWindow.lastTimeUsedXMLFileName.Substring(Len(MainWindow.iryouhiDTO.Year) + Len(MainWindow.iryouhiDTO.User) + 1) & ".xml"
                            Try
                                Dim newName As String = Path.Combine(newFilePath, newFileName)
                                File.Move(MainWindow.lastTimeUsedXMLFileFullPath, newName)
                                renamed = True
                            Catch ex As Exception
                                MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。",
                                         "ＢＲＡ医療費等明細ツール",
                                         MessageBoxButtons.OK,
                                         MessageBoxIcon.Error)
                                WriteLog("システムエラーが発生しました。", ex)
                                ' A failed rename keeps the user on the form without saving or
                                ' leaving.
                                Exit Sub
                            End Try
                        End If
                    Else
                        'メニューに表示されているアクティブなデータファイルが有る場合は、そのデータファイルを編集
                        newFileName = MainWindow.lastTimeUsedXMLFileName & ".xml"
                    End If
                End If
                newFileFullPath = Path.Combine(newFilePath, newFileName)

                ' UpdateDTO(0) again comes before SaveXml, which receives only the path.
                Call MainWindow.UpdateDTO(0)
                xmlCls = New XmlProc

                'データファイル作成・保存
                If xmlCls.SaveXml(newFileFullPath) = False Then
                    MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" &
                         vbCrLf & "保存を行う場合は別途保存先を指定してください。",
                         "ＢＲＡ医療費等明細ツール",
                         MessageBoxButtons.OK,
                         MessageBoxIcon.Exclamation)
                    WriteLog("データファイルの作成および保存処理でエラーが発生しました。" &
                         vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)

                    '元ファイルと同ディレクトリに日時フォルダを作成して保存
                    If SaveError(newFilePath, newFileName) = False Then
                        ' After the rename is undone, the user decides: No stays on the form with
                        ' the input kept, and Yes goes to the menu and drops the unsaved input.
                        If renamed Then RestoreRenamedDataFile(newFileFullPath)
                        'データファイル保存失敗を通知しない場合は、設定ファイル、メニューデータ検索。
                        If MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" &
                             vbCrLf & "入力情報を破棄してメニュー画面へ遷移してもよろしいですか？",
                             "ＢＲＡ医療費等明細ツール",
                             MessageBoxButtons.YesNo,
                             MessageBoxIcon.Question) <> DialogResult.Yes Then
                            Exit Sub
                        Else
                            ' The menu is shown with Nothing as its second argument on this
                            ' failure path, the same as after a successful save.
                            MainWindow.MenuShow(0, Nothing)
                            Exit Sub
                        End If
                    Else
                        ' After a successful fallback save, the path is rebuilt so the config
                        ' steps below point at the same file.
                        newFileFullPath = Path.Combine(newFilePath, newFileName)
                    End If
                End If

                '受診者特定情報設定ファイル存在チェック
                primaryJgysName = xmlCls.ConfFileExist(newFileFullPath)
                ' Fatal config conditions close the application, as in the save handler.
                If Not "".Equals(primaryJgysName) Then
                    MessageBox.Show(primaryJgysName & vbCrLf & "アプリケーションを終了します。",
                                    "ＢＲＡ医療費等明細ツール",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    WriteLog(primaryJgysName, Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                Else
                    '設定ファイルから事業者名を読み込む
                    primaryJgysName = xmlCls.ConfFileRead(0)
                    ' The config file is rewritten with the saved path after the error is
                    ' reported; only a failed write closes the application.
                    If Not "".Equals(primaryJgysName) Then
                        MessageBox.Show(primaryJgysName,
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                        WriteLog(primaryJgysName, Nothing)

                        '受診者特定情報設定ファイルにデータファイル設定
                        '受診者特定情報設定ファイル作成失敗でアプリケーション終了
                        If xmlCls.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, newFileFullPath) = False Then
                            MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。",
                                            "ＢＲＡ医療費等明細ツール",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Error)
                            WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                            MainWindow.FormClose()
                            Exit Sub
                        End If
                    End If
                End If

                '変更前の最終使用データファイル情報削除
                If MainWindow.lastTimeUsedXMLFileFullPath.Equals(newFileFullPath) Then
                    '保存したデータファイルが最終使用データファイルだった場合
                    If xmlCls.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, MainWindow.lastTimeUsedXMLFileFullPath) = False Then
                        ' The two paths are equal in this branch, so the config records the saved
                        ' file either way.
                        MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                        WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                        MainWindow.FormClose()
                        Exit Sub
                    End If
                Else
                    '保存したデータファイルが最終使用データファイルでなかった場合
                    If xmlCls.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, newFileFullPath) = False Then
                        ' A file other than the last-used one becomes the config's recorded data
                        ' file.
                        MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。",
                                        "ＢＲＡ医療費等明細ツール",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                        WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
                        MainWindow.FormClose()
                        Exit Sub
                    End If
                End If

                '前回使用したXMLファイル名及びパスを更新
                Call UpDatelastTimeUsedXMLFileInfo(newFilePath, newFileName)

                'データファイル保存失敗を通知しない場合は、設定ファイル、メニューデータ検索。
                Call MainWindow.MenuShow(0, Nothing)
            End If
        ElseIf response = DialogResult.No Then
            ' No discards the form's input; MenuShow gets "Cancel" here instead of Nothing, which
            ' marks this exit as different from the save paths.
            MainWindow.MenuShow(0, "Cancel")
        End If
    End Sub

End Class

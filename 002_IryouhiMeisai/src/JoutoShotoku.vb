Imports GrapeCity.Win.MultiRow
Imports System.IO

''' <summary>
''' Entry screen for the transfer-income statement (譲渡所得の内訳書). The header sits on the form
''' and the statement is the single row of GcMultiRow1 (JoutoShotokuTemplate), which
''' MainWindow.UpdateDTO(2) and InitProc.ExpandData address by cell name. Register, menu and print
''' save to XML the way the self-medication screen does.
''' </summary>
Public Class JoutoShotoku
    Private errFlg As Boolean = False
    Private RowPos As Integer = 0
    Private ColPos As Integer = 0
    Public errChkFlg As Boolean = False
    ''' <summary>
    ''' mce is shared by the text boxes and marks an Enter caused by a mouse click.
    ''' </summary>
    Private mce As Boolean = False

    Private Sub BtnJoutoShotokuToSave_Click(sender As Object, e As EventArgs) Handles BtnJoutoShotokuToSave.Click
        If SaveProc(0) = False Then
            Exit Sub
        End If
        Dim initProcObj As New InitProc
        initProcObj.ExpandData()
        MessageBox.Show("登録しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BtnJoutoShotokuToMenu_Click(sender As Object, e As EventArgs) Handles BtnJoutoShotokuToMenu.Click
        Dim messageBoxResult As Integer = MessageBox.Show("入力内容を登録しますか？" & vbCrLf & "「いいえ」を選択した場合は、未登録データは破棄されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        ' Yes saves and then shows the menu, and No shows the menu with "Cancel". Cancel keeps the
        ' screen open.
        If messageBoxResult = vbYes Then
            If SaveProc(1) = False Then
                Exit Sub
            End If
            'メニュー画面表示処理
            MainWindow.MenuShow(2, Nothing)
        ElseIf messageBoxResult = vbNo Then
            'メニュー画面表示処理
            MainWindow.MenuShow(2, "Cancel")
        End If
    End Sub

    Private Sub BtnJoutoShotokuToPrint_Click(sender As Object, e As EventArgs) Handles BtnJoutoShotokuToPrint.Click
        ' Answering No skips both saving and printing.
        If MessageBox.Show("入力内容を登録しますか？" & vbCrLf & "「いいえ」を選択した場合は、未登録データは破棄されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
            If SaveProc(2) = False Then
                Exit Sub
            End If
            '印刷処理
            MainWindow.PrintProc(2, Nothing)
            Dim initProcObj As New InitProc
            initProcObj.ExpandData()
        End If
    End Sub

    ''' <summary>
    ''' The save shared by the three buttons: kind 0 register, 1 menu, 2 print. It returns True
    ''' once the data file and the settings file are written. Register lets the user decline a
    ''' changed year; when the fallback save fails too, menu offers to leave without the input and
    ''' print offers to print anyway.
    ''' </summary>
    Private Function SaveProc(ByVal kind As Integer) As Boolean
        Dim saveFullPath As String = ""
        Dim renamed As Boolean = False
        Dim saveDirPath As String = ""
        Dim saveFileName As String = ""
        Dim errMsg As String = ""

        If CommonCheckProc() = False Then
            Return False
        End If
        ''取得元フォルダのパスを取得
        saveDirPath = MainWindow.GetSaveDirPath
        If saveDirPath.EndsWith(":") Then
            ''VBScriptのMyComputer直下から起動した時の問題対応（ex. C:）
            saveDirPath = saveDirPath & System.IO.Path.DirectorySeparatorChar
        End If
        '保存先ファイル名
        If TBYear.Text <> MainWindow.iryouhiDTO.Year Then
            ' A year of 0 means no data was loaded, so there is nothing to confirm. The notice
            ' does not mention cleared amounts, as in MainWindow's closing branch for this screen.
            If MainWindow.iryouhiDTO.Year <> 0 Then
                If kind = 0 Then
                    If MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。よろしいですか？", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = vbNo Then
                        Return False
                    End If
                Else
                    MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                MainWindow.YearChgFlg = True
            End If
            saveFileName = TBYear.Text & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
        ElseIf TBJigyosyaName.Text <> MainWindow.iryouhiDTO.User Then
            If "".Equals(MainWindow.lastTimeUsedXMLFileName) Then
                saveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
            Else
                ' The old year and user name are replaced at the front of the last file name.
                saveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & MainWindow.lastTimeUsedXMLFileName.Substring(Len(MainWindow.iryouhiDTO.Year) + Len(MainWindow.iryouhiDTO.User) + 1) & ".xml"
                Try
                    '変更前のファイルを名前を変更して移動
                    File.Move(MainWindow.lastTimeUsedXMLFileFullPath, Path.Combine(saveDirPath, saveFileName))
                    renamed = True
                Catch ex As Exception
                    MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog("システムエラーが発生しました。", ex)
                    Return False
                End Try
            End If
        Else
            ' With the same year and user, the save overwrites the last-used file.
            saveFileName = MainWindow.lastTimeUsedXMLFileName & ".xml"
        End If
        ''保存先ファイルのフルパスを設定
        saveFullPath = Path.Combine(saveDirPath, saveFileName)
        MainWindow.UpdateDTO(2)
        Dim XmlProcObj As New XmlProc
        ''保存処理実行
        If XmlProcObj.SaveXml(saveFullPath) = False Then
            MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)
            ' On success SaveError replaces both ByRef arguments with the folder and name chosen.
            If MainWindow.SaveError(saveDirPath, saveFileName) = False Then
                If renamed Then RestoreRenamedDataFile(saveFullPath)
                If kind = 1 Then
                    If MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "入力情報を破棄してメニュー画面へ遷移してもよろしいですか？", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                        MainWindow.MenuShow(2, "Cancel")
                    End If
                ElseIf kind = 2 Then
                    If MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "印刷処理を実行してもよろしいですか？", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                        MainWindow.PrintProc(2, Nothing)
                    End If
                Else
                    MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "一時保存に失敗しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf & "一時保存に失敗しました。", Nothing)
                End If
                Return False
            End If
            saveFullPath = Path.Combine(saveDirPath, saveFileName)
        End If
        ' A failure here closes the application instead of only aborting the save.
        errMsg = XmlProcObj.ConfFileExist(saveFullPath)
        If "".Equals(errMsg) = False Then
            MessageBox.Show(errMsg & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog(errMsg, Nothing)
            MainWindow.FormClose()
            Return False
        End If
        ' When the settings cannot be read, they are rewritten below with the path just saved.
        errMsg = XmlProcObj.ConfFileRead(1)
        If "".Equals(errMsg) = False Then
            MessageBox.Show(errMsg, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog(errMsg, Nothing)
        End If
        If XmlProcObj.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, saveFullPath) = False Then
            MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)
            MainWindow.FormClose()
            Return False
        End If
        ' This runs only after the data file and the settings have both been written.
        CommonProc.UpDatelastTimeUsedXMLFileInfo(saveDirPath, saveFileName)
        Return True
    End Function

    ''' <summary>
    ''' 共通入力チェック処理: the checks MainWindow makes for this screen on closing.
    ''' </summary>
    ''' <returns>エラーの場合False、エラーなしの場合Trueが返ります</returns>
    Private Function CommonCheckProc() As Boolean
        If "".Equals(TBYear.Text.Trim) = True Then
            MessageBox.Show("会計年が入力されていません。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("会計年が入力されていません。", Nothing)
            TBYear.Focus()
            Return False
        End If
        If Integer.Parse(TBYear.Text) < 2020 Then
            MessageBox.Show("会計年は2020年以降の値を設定してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("会計年は2020年以降の値を設定してください。", Nothing)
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

    Private Sub JoutoShotoku_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ボタンフォーカス外れた時と取得した時のイベントを追加
        AddHandler BtnJoutoShotokuToSave.LostFocus, AddressOf BtnJoutoShotokuToSave_LostFocus
        AddHandler BtnJoutoShotokuToMenu.LostFocus, AddressOf BtnJoutoShotokuToMenu_LostFocus
        AddHandler BtnJoutoShotokuToPrint.LostFocus, AddressOf BtnJoutoShotokuToPrint_LostFocus
        AddHandler BtnJoutoShotokuToSave.GotFocus, AddressOf BtnJoutoShotokuToSave_GotFocus
        AddHandler BtnJoutoShotokuToMenu.GotFocus, AddressOf BtnJoutoShotokuToMenu_GotFocus
        AddHandler BtnJoutoShotokuToPrint.GotFocus, AddressOf BtnJoutoShotokuToPrint_GotFocus

        ' Tab and Shift+Tab walk through the cells and then leave the grid; Enter moves only to
        ' the next cell.
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.Tab)
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.Tab Or Keys.Shift)
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToNextCellThenControl, Keys.Tab)
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToPreviousCellThenControl, Keys.Shift Or Keys.Tab)
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.Enter)
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToNextCell, Keys.Enter)

        ' MainWindow.JoutoShotokuShow runs InitProc.ExpandData right after Show. The grid is
        ' widened by the scrollbar so no cell is covered.
        GcMultiRow1.Width = GcMultiRow1.Template.Width + SystemInformation.VerticalScrollBarWidth + 2
    End Sub

    Private Sub TBYear_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBYear.KeyPress
        ' Only digits and Backspace can be typed. Pasted text is filtered by TBYear_TextChanged.
        If e.KeyChar < "0"c OrElse e.KeyChar > "9"c Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TBYear_TextChanged(sender As Object, e As EventArgs) Handles TBYear.TextChanged
        ' Only characters that CommonProc.IsAsciiDigit accepts are kept, which covers pasted or
        ' IME input that KeyPress cannot block.
        Dim fReturnString As String = New String(TBYear.Text.Where(Function(c) CommonProc.IsAsciiDigit(c)).ToArray())
        If fReturnString <> TBYear.Text Then
            TBYear.Text = fReturnString
        End If
    End Sub

    Private Sub TBYear_Enter(sender As Object, e As EventArgs) Handles TBYear.Enter
        TextBoxEnter(TBYear)
    End Sub

    Private Sub TBYear_Leave(sender As Object, e As EventArgs) Handles TBYear.Leave
        TBYear.BackColor = System.Drawing.Color.LightYellow
        ' This screen accepts 2020 and later only, as MainWindow checks on closing. errChkFlg
        ' stops the message from repeating while focus is forced back.
        If errChkFlg = False AndAlso TBYear.Text <> "" AndAlso Integer.Parse(TBYear.Text) < 2020 Then
            errChkFlg = True
            MessageBox.Show("会計年は2020年以降の値を設定してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("会計年は2020年以降の値を設定してください。", Nothing)
            TBYear.Focus()
        End If
    End Sub

    ' MainWindow.FormClosing calls these _Enter/_Leave handlers by name for the focused box and
    ' reads BraChkFlg, or TelChkFlg for the two phone boxes, right after Leave.
    Private Sub TBHurigana_Enter(sender As Object, e As EventArgs) Handles TBHurigana.Enter
        TextBoxEnter(TBHurigana)
    End Sub

    Private Sub TBHurigana_Leave(sender As Object, e As EventArgs) Handles TBHurigana.Leave
        TextBoxLeave(TBHurigana, MainWindow.BraChkFlg)
    End Sub

    Public Sub TBJigyosyaName_Enter(sender As Object, e As EventArgs) Handles TBJigyosyaName.Enter
        TextBoxEnter(TBJigyosyaName)
    End Sub

    Public Sub TBJigyosyaName_Leave(sender As Object, e As EventArgs) Handles TBJigyosyaName.Leave
        TextBoxLeave(TBJigyosyaName, MainWindow.BraChkFlg)
    End Sub

    Public Sub TBJigyosyaAddress_Enter(sender As Object, e As EventArgs) Handles TBJigyosyaAddress.Enter
        TextBoxEnter(TBJigyosyaAddress)
    End Sub

    Public Sub TBJigyosyaAddress_Leave(sender As Object, e As EventArgs) Handles TBJigyosyaAddress.Leave
        TextBoxLeave(TBJigyosyaAddress, MainWindow.BraChkFlg)
    End Sub

    Public Sub TBTel_Enter(sender As Object, e As EventArgs) Handles TBTel.Enter
        TextBoxEnter(TBTel)
    End Sub

    Public Sub TBTel_Leave(sender As Object, e As EventArgs) Handles TBTel.Leave
        TextBoxLeave(TBTel, MainWindow.TelChkFlg)
    End Sub

    Public Sub TBShokugyo_Enter(sender As Object, e As EventArgs) Handles TBShokugyo.Enter
        TextBoxEnter(TBShokugyo)
    End Sub

    Public Sub TBShokugyo_Leave(sender As Object, e As EventArgs) Handles TBShokugyo.Leave
        TextBoxLeave(TBShokugyo, MainWindow.BraChkFlg)
    End Sub

    Public Sub TBZeirishiName_Enter(sender As Object, e As EventArgs) Handles TBZeirishiName.Enter
        TextBoxEnter(TBZeirishiName)
    End Sub

    Public Sub TBZeirishiName_Leave(sender As Object, e As EventArgs) Handles TBZeirishiName.Leave
        TextBoxLeave(TBZeirishiName, MainWindow.BraChkFlg)
    End Sub

    Public Sub TBZeirisiTel_Enter(sender As Object, e As EventArgs) Handles TBZeirisiTel.Enter
        TextBoxEnter(TBZeirisiTel)
    End Sub

    Public Sub TBZeirisiTel_Leave(sender As Object, e As EventArgs) Handles TBZeirisiTel.Leave
        TextBoxLeave(TBZeirisiTel, MainWindow.TelChkFlg)
    End Sub

    Private Sub TextBoxEnter(ByVal tb As TextBox)
        errChkFlg = False
        tb.BackColor = System.Drawing.Color.LightCyan
        ' テキストを全選択
        tb.SelectAll()
        '↓マウスの左ボタンが押されていたらtrueにする
        If Control.MouseButtons <> 0 Then
            ' A mouse click after entering would place the caret and undo SelectAll. The flag lets
            ' MouseClick select everything once more.
            mce = True
        End If
    End Sub

    ''' <summary>
    ''' ブルーリターンA許容文字列チェック. The result goes to chkFlg (MainWindow.BraChkFlg or
    ''' TelChkFlg); while errChkFlg is set the check is skipped and chkFlg keeps its value.
    ''' </summary>
    Private Sub TextBoxLeave(ByVal tb As TextBox, ByRef chkFlg As Boolean)
        tb.BackColor = System.Drawing.Color.LightYellow
        If errChkFlg = False Then
            If CommonProc.CheckBRAKyokaMoji(tb.Text) = False Then
                chkFlg = True
                errChkFlg = True
                MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                '入力欄にフォーカスを戻す
                tb.Focus()
            Else
                chkFlg = False
            End If
        End If
    End Sub

    Private Sub TextBox_MouseClick(sender As Object, e As MouseEventArgs) Handles TBYear.MouseClick, TBHurigana.MouseClick, TBJigyosyaName.MouseClick, TBJigyosyaAddress.MouseClick, TBTel.MouseClick, TBShokugyo.MouseClick, TBZeirishiName.MouseClick, TBZeirisiTel.MouseClick
        '↓テキストを全選択
        If mce Then
            CType(sender, TextBox).SelectAll()
            ' The flag is consumed so that later clicks in the box position the caret normally.
            mce = False
        End If
    End Sub

    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBHurigana.KeyPress, TBJigyosyaName.KeyPress, TBJigyosyaAddress.KeyPress, TBTel.KeyPress, TBShokugyo.KeyPress, TBZeirishiName.KeyPress, TBZeirisiTel.KeyPress
        ' MaxLength counts Shift_JIS bytes: typing is refused beyond it, Backspace always passes.
        Dim tb As TextBox = CType(sender, TextBox)
        If System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(tb.Text) >= tb.MaxLength AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs) Handles TBHurigana.TextChanged, TBJigyosyaName.TextChanged, TBJigyosyaAddress.TextChanged, TBTel.TextChanged, TBShokugyo.TextChanged, TBZeirishiName.TextChanged, TBZeirisiTel.TextChanged
        '全角最大文字数を超えている場合は、超えている分を削除する
        Dim tb As TextBox = CType(sender, TextBox)
        Dim before As String = tb.Text
        While System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(before) > tb.MaxLength
            before = before.Remove(before.Length - 1, 1)
        End While
        If before <> tb.Text Then
            ' The caret is clamped to the shortened text.
            Dim selStart As Integer = Math.Min(tb.SelectionStart, before.Length)
            tb.Text = before
            tb.SelectionStart = selStart
        End If
    End Sub

    ''' <summary>
    ''' Enter behaves like Tab, and Shift+Enter moves backward, except on the three buttons, where
    ''' Enter clicks them. Alt+Enter and Ctrl+Enter keep the default behaviour.
    ''' </summary>
    <Security.Permissions.UIPermission(Security.Permissions.SecurityAction.Demand, Window:=Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Alt Or Keys.Control)) = Keys.None Then
            'アクティブコントロールの取得
            Dim ctl As Control = ActiveControl
            If ctl Is Nothing OrElse Not (ctl Is BtnJoutoShotokuToSave OrElse ctl Is BtnJoutoShotokuToMenu OrElse ctl Is BtnJoutoShotokuToPrint) Then
                'タブ順で次の入力コントロールへ移動
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            End If
        End If
        'デフォルトのボタンは押せるように
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Sub GcMultiRow1_CellEndEdit(sender As Object, e As CellEndEditEventArgs) Handles GcMultiRow1.CellEndEdit
        ''ブルーリターンA許容文字列チェック
        ' Only the text cells hold typed strings; the era and section combos hold fixed kanji that
        ' pass, and number and check box cells hold no string. A failure sets CellChkFlg, which
        ' MainWindow.FormClosing reads for this screen.
        errFlg = False
        Dim cellValue As Object = GcMultiRow1(e.RowIndex, e.CellIndex).Value
        If TypeOf cellValue Is String AndAlso "".Equals(cellValue) = False Then
            If CommonProc.CheckBRAKyokaMoji(CType(cellValue, String)) = False Then
                MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                '入力セルにフォーカス再設定
                GcMultiRow1.BeginEdit(False)
                errFlg = True
                RowPos = e.RowIndex
                ColPos = e.CellIndex
                MainWindow.CellChkFlg = True
                Exit Sub
            End If
        End If
        MainWindow.CellChkFlg = False
    End Sub

    Private Sub GcMultiRow1_CellEnter(sender As Object, e As CellEventArgs) Handles GcMultiRow1.CellEnter
        ' errFlg is set by CellEndEdit on a rejected value and is consumed here once, so only the
        ' next cell entry is redirected back to that cell.
        If errFlg Then
            GcMultiRow1.CurrentCellPosition = New CellPosition(RowPos, ColPos)
            '入力セルにフォーカス再設定
            GcMultiRow1.BeginEdit(False)
            errFlg = False
        End If
    End Sub

    Private Sub BtnJoutoShotokuToSave_LostFocus(sender As Object, e As EventArgs)
        ''保存ボタンのホバー画像を戻す
        BtnJoutoShotokuToSave.Image = My.Resources.cmn_reg_off
    End Sub

    Private Sub BtnJoutoShotokuToMenu_LostFocus(sender As Object, e As EventArgs)
        ''メニューボタンのホバー画像を戻す
        BtnJoutoShotokuToMenu.Image = My.Resources.cmn_menu_off
    End Sub

    Private Sub BtnJoutoShotokuToPrint_LostFocus(sender As Object, e As EventArgs)
        ''印刷ボタンのホバー画像を戻す
        BtnJoutoShotokuToPrint.Image = My.Resources.cmn_print_off
    End Sub

    Private Sub BtnJoutoShotokuToSave_GotFocus(sender As Object, e As EventArgs)
        ''保存ボタンのホバー画像を設定する
        BtnJoutoShotokuToSave.Image = My.Resources.cmn_reg_on
    End Sub

    Private Sub BtnJoutoShotokuToMenu_GotFocus(sender As Object, e As EventArgs)
        ''メニューボタンのホバー画像を設定する
        BtnJoutoShotokuToMenu.Image = My.Resources.cmn_menu_on
    End Sub

    Private Sub BtnJoutoShotokuToPrint_GotFocus(sender As Object, e As EventArgs)
        ''印刷ボタンのホバー画像を設定する
        BtnJoutoShotokuToPrint.Image = My.Resources.cmn_print_on
    End Sub

    ' Focusing the button on hover ties the hover image to focus; LostFocus restores the off image.
    Private Sub BtnJoutoShotokuToSave_MouseEnter(sender As Object, e As EventArgs) Handles BtnJoutoShotokuToSave.MouseEnter
        BtnJoutoShotokuToSave.Image = My.Resources.cmn_reg_on
        BtnJoutoShotokuToSave.Focus()
    End Sub

    Private Sub BtnJoutoShotokuToMenu_MouseEnter(sender As Object, e As EventArgs) Handles BtnJoutoShotokuToMenu.MouseEnter
        BtnJoutoShotokuToMenu.Image = My.Resources.cmn_menu_on
        BtnJoutoShotokuToMenu.Focus()
    End Sub

    Private Sub BtnJoutoShotokuToPrint_MouseEnter(sender As Object, e As EventArgs) Handles BtnJoutoShotokuToPrint.MouseEnter
        BtnJoutoShotokuToPrint.Image = My.Resources.cmn_print_on
        BtnJoutoShotokuToPrint.Focus()
    End Sub

End Class

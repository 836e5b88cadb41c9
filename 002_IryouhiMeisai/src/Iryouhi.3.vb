' Handles the medical-expense detail form: its print button, the keyboard, focus and edit events
' of its text boxes and MultiRow grid, and the totals and deduction calculation. The print button
' decides the XML file name, copies the form into MainWindow.iryouhiDTO, saves it, rewrites the
' configuration file that records the last-used data file, prints, and reloads the form through
' InitProc.ExpandData. The grid's amount columns 6 and 7 and the header amount boxes feed SumCalc,
' which fills every derived total. errChkFlg and mce are shared by the text-box handlers: Enter
' resets errChkFlg so the next Leave validates again, and mce carries a mouse-driven Enter over to
' the following click.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports GrapeCity.Win.MultiRow

Partial Public Class Iryouhi
    Inherits System.Windows.Forms.Form

#Region "フォームイベント"

    ''' <summary>
    ''' Runs only after the user confirms and CommonCheckProc passes. If the year differs from the
    ''' loaded data, a new timestamped file is named. If only the business-owner name changed, the
    ''' existing file is renamed and keeps its suffix. Otherwise the last-used name is reused. After
    ''' saving it updates the configuration file, requires the income total (D), then prints.
    ''' </summary>
    Private Sub BtnIryouhiToPrint_Click(sender As Object, e As EventArgs) Handles BtnIryouhiToPrint.Click

        Dim strMsg As String = ""

        If MessageBox.Show("入力内容を登録しますか？" + vbCrLf & "「いいえ」を選択した場合は、未登録データは破棄されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            If CommonCheckProc() = True Then

                Dim strSaveDirPath As String = MainWindow.GetSaveDirPath()
                ' A bare drive such as "D:" would make Path.Combine produce "D:name.xml", a path
                ' relative to that drive's current directory. Appending the separator gives
                ' "D:\name.xml".
                If strSaveDirPath.EndsWith(":") Then
                    strSaveDirPath = strSaveDirPath & Path.DirectorySeparatorChar
                End If
                Dim strSaveFullPath As String
                Dim renamed As Boolean = False

                ' 会計年に変更がある場合は、新規データとし、新しいＸＭＬファイルとして保存する
                Dim strSaveFileName As String
                ' A stored year of 0 means no data was loaded yet. In that case the new file is
                ' created silently and YearChgFlg is left unchanged.
                If CDbl(TBYear.Text) <> MainWindow.iryouhiDTO.Year Then
                    If MainWindow.iryouhiDTO.Year <> 0 Then
                        MessageBox.Show("会計年が変更されましたので、新規データファイルとして保存します。" + vbCrLf & "※新規データファイルは金額欄が初期化されます。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        MainWindow.YearChgFlg = True
                    End If

                    ' Produces "<year>_<owner>_医療費明細_<yyyyMMddHHmmss>.xml", so each new-year save
                    ' gets a distinct file.
                    strSaveFileName = TBYear.Text & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
                Else
                    If TBJigyosyaName.Text <> MainWindow.iryouhiDTO.User Then
                        If "".Equals(MainWindow.lastTimeUsedXMLFileName) Then
                            strSaveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & "_医療費明細_" & Now.ToString("yyyyMMddHHmmss") & ".xml"
                        Else
                            ' Drops the first Len(Year)+Len(User)+1 characters of the last file
                            ' name, which has no ".xml" extension, and puts the new owner name in
                            ' front of the remainder. For example, when Len of the year gives 4
                            ' and the old owner is "ABC", 8 characters are dropped.
                            strSaveFileName = MainWindow.iryouhiDTO.Year & "_" & TBJigyosyaName.Text & MainWindow.lastTimeUsedXMLFileName.Substring(Len(MainWindow.iryouhiDTO.Year) + Len(MainWindow.iryouhiDTO.User) + 1) & ".xml"

                            'ファイル名を変更する
                            Try
                                Dim fpath As String = System.IO.Path.Combine(strSaveDirPath, strSaveFileName)
                                ' Renames the existing file on disk so no copy is left under the
                                ' old owner name. The renamed flag lets a later save failure put
                                ' the old name back. If the move itself fails, nothing is saved.
                                File.Move(MainWindow.lastTimeUsedXMLFileFullPath, fpath)
                                renamed = True
                            Catch ex As Exception
                                MessageBox.Show("事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                LogProc.WriteLog("システムエラーが発生しました。", ex)
                                Exit Sub
                            End Try
                        End If
                    Else
                        ' lastTimeUsedXMLFileName is stored without its extension, so ".xml" is
                        ' added here and in the rename branch.
                        strSaveFileName = MainWindow.lastTimeUsedXMLFileName + ".xml"
                    End If

                End If
                strSaveFullPath = System.IO.Path.Combine(strSaveDirPath, strSaveFileName)

                ' Must run before SaveXml, because the XML is written from the DTO rather than
                ' from the controls.
                MainWindow.UpdateDTO(0)
                Dim xml As New XmlProc
                If xml.SaveXml(strSaveFullPath) = False Then
                    MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf & "保存を行う場合は別途保存先を指定してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf & "保存を行う場合は別途保存先を指定してください。", Nothing)

                    '保存エラー時にセーブ先名前入力ポップアップ処理を行う
                    If SaveError(strSaveDirPath, strSaveFileName) = False Then
                        ' When SaveError returns False, the save never happened at the new path.
                        ' The earlier rename is undone, and the user may still print the unsaved
                        ' on-screen data.
                        If renamed Then RestoreRenamedDataFile(strSaveFullPath)
                        If MessageBox.Show("データファイルの作成および保存処理でエラーが発生しました。" + vbCrLf & "印刷処理を実行してもよろしいですか？", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            'エラーメッセージに対し実行確認でＯＫの場合処理を実行
                            MainWindow.PrintProc(0, Nothing)
                        End If
                        Exit Sub
                    End If

                    ' Recombined so the path reflects the directory and name as they stand after
                    ' SaveError succeeded.
                    strSaveFullPath = System.IO.Path.Combine(strSaveDirPath, strSaveFileName)
                End If

                ' ConfFileExist and ConfFileRead return an empty string on success and a message
                ' otherwise. A missing configuration file closes the application.
                strMsg = xml.ConfFileExist(strSaveFullPath)
                If Not "".Equals(strMsg) Then
                    MessageBox.Show(strMsg + vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog(strMsg, Nothing)
                    MainWindow.FormClose()
                    Exit Sub
                End If

                ' An unreadable configuration file is not fatal: it is rewritten to point at the
                ' file just saved. Only a failure to write it closes the application.
                strMsg = xml.ConfFileRead(0)
                If Not "".Equals(strMsg) Then
                    MessageBox.Show(strMsg, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog(strMsg, Nothing)
                    If xml.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, strSaveFullPath) = False Then
                        MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)

                        MainWindow.FormClose()
                        Exit Sub
                    End If
                End If
                '最終利用XMLファイルパスに変更があるか
                If MainWindow.lastTimeUsedXMLFileFullPath.Equals(strSaveFullPath) Then
                    '保存先が変わっていない場合は更新しない
                    If xml.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, MainWindow.lastTimeUsedXMLFileFullPath) = False Then
                        ' Every failure to write the configuration file ends the application,
                        ' because the file would no longer record where the data was saved.
                        MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)

                        MainWindow.FormClose()
                        Exit Sub
                    End If
                Else
                    ' The save location or name changed (new year, renamed owner, or a path chosen
                    ' after a save error), so the configuration file is pointed at the new path.
                    If xml.SaveConfXml(MainWindow.IryohiMeisaiConfFileName, strSaveFullPath) = False Then
                        MessageBox.Show(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        LogProc.WriteLog(MainWindow.IryohiMeisaiConfFileName & "ファイル作成時にエラーが発生しました。" & vbCrLf & "アプリケーションを終了します。", Nothing)

                        MainWindow.FormClose()
                        Exit Sub
                    End If
                End If
                '最終利用XML関連情報の更新
                CommonProc.UpDatelastTimeUsedXMLFileInfo(strSaveDirPath, strSaveFileName)

                'ランタイムデータはすべてDTO格納している為、共通処理用データ格納処理にてXMLの内容をランタイムに格納
                If "".Equals(TBSyotokuTotal.Text) Then
                    ' Checked only after the save, so the data is kept even when D is blank.
                    ' Printing waits until D is filled, with 0 for a deficit.
                    MessageBox.Show("所得金額の合計額（D）欄が未入力です。" + vbCrLf + "所得金額が赤字の場合は０円を入力してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog("所得金額の合計額（D）欄が未入力です。" + vbCrLf + "所得金額が赤字の場合は０円を入力してください。", Nothing)
                    TBSyotokuTotal.Focus()
                    Exit Sub
                End If

                ' Printing uses the already-updated DTO. ExpandData then reloads the form, the
                ' same call used at load.
                MainWindow.PrintProc(0, Nothing)

                Dim obj As New InitProc
                obj.ExpandData()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Year entry accepts only ASCII digits and Backspace. This is what lets TBYear_Leave call
    ''' Integer.Parse on typed text.
    ''' </summary>
    Private Sub TBYear_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBYear.KeyPress

        Dim ch As Char = e.KeyChar

        ' 入力された文字が半角数字、又は、BackSpaceキーで無い場合はイベントをキャンセルして反映されないようにする
        If (ch < "0"c OrElse "9"c < ch) AndAlso
            ch <> ControlChars.Back Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Entering by mouse sets mce because the click that follows would put the caret in the text
    ''' and undo SelectAll. The MouseClick handler reselects once and clears the flag. A keyboard
    ''' Enter leaves mce False.
    ''' </summary>
    Private Sub TBYear_Enter(sender As Object, e As EventArgs) Handles TBYear.Enter

        errChkFlg = False
        TBYear.BackColor = Color.LightCyan
        TBYear.SelectAll()
        If Control.MouseButtons Then
            mce = True
        End If
    End Sub

    Private Sub TBYear_MouseClick(sender As Object, e As MouseEventArgs) Handles TBYear.MouseClick
        If mce = True Then
            TBYear.SelectAll()
            mce = False
        End If
    End Sub
    Private Sub TBYear_Leave(sender As Object, e As EventArgs) Handles TBYear.Leave

        TBYear.BackColor = Color.LightYellow
        If errChkFlg = False Then
            If TBYear.Text <> "" Then
                ' Rejects years below 2000, for example "1999". errChkFlg is set before the dialog
                ' and Focus, so a Leave raised while focus is pulled back skips the check until
                ' Enter resets the flag.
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
    ''' Wires the button focus handlers and remaps the grid keys. Keys.LButton Or Keys.Back has the
    ''' same value as Keys.Tab, so the combination with Shift is Shift+Tab. Tab and Shift+Tab move
    ''' cell by cell and then out of the grid to the neighbouring control, and Enter moves only
    ''' between cells.
    ''' </summary>
    Private Sub Iryouhi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AddHandler BtnIryouhiToSave.LostFocus, AddressOf BtnIryouhiToSave_LostFocus
        AddHandler BtnIryouhiToMenu.LostFocus, AddressOf BtnIryouhiToMenu_LostFocus
        AddHandler BtnIryouhiToPrint.LostFocus, AddressOf BtnIryouhiToPrint_LostFocus
        AddHandler BtnIryouhiToSave.GotFocus, AddressOf BtnIryouhiToSave_GotFocus
        AddHandler BtnIryouhiToMenu.GotFocus, AddressOf BtnIryouhiToMenu_GotFocus
        AddHandler BtnIryouhiToPrint.GotFocus, AddressOf BtnIryouhiToPrint_GotFocus

        'タブ移動ののキー設定
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.Tab)
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.LButton Or Keys.Back Or Keys.Shift)
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToNextCellThenControl, Keys.Tab)
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToPreviousCellThenControl, Keys.LButton Or Keys.Back Or Keys.Shift)

        'エンターキー設定
        GcMultiRow1.ShortcutKeyManager.Unregister(Keys.Enter)            ' 既存の設定を解除
        GcMultiRow1.ShortcutKeyManager.Register(SelectionActions.MoveToNextCell, Keys.Enter)   ' 新しい設定を登録

        Dim obj As New InitProc
        obj.ExpandData()

        ' Adds the vertical scroll bar width plus a small margin so the template's columns stay
        ' fully visible when rows overflow.
        GcMultiRow1.Width = GcMultiRow1.Template.Width + SystemInformation.VerticalScrollBarWidth + 2


    End Sub

    'Enadをした時点でのバリデートチェックなどを行う
    Private Sub GcMultiRow1_CellEndEdit(sender As Object, e As CellEndEditEventArgs) Handles GcMultiRow1.CellEndEdit

        ' Columns 0 and 1 hold names. A non-empty value with disallowed characters closes the
        ' editor and records the cell in RowPos and ColPos, with the result kept in
        ' BRAKyokaMojiResultFlg. An accepted value is added to that column's autocomplete list if
        ' it is not already there. An empty name counts as accepted.
        errFlg = False
        If e.CellIndex = 0 Or
            e.CellIndex = 1 Then
            '扶養控除対象者氏名入力時のブルーリターンＡ使用禁止文字及び漢字１・２使用禁止文字のチェック
            If Not (GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value Is Nothing) And
                Not "".Equals(GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value) Then
                If CommonProc.CheckBRAKyokaMoji(GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value) = False Then
                    MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)

                    'セルの入力状態を非表示
                    GcMultiRow1.BeginEdit(False)
                    errFlg = True
                    RowPos = e.RowIndex
                    ColPos = e.CellIndex

                    MainWindow.BRAKyokaMojiResultFlg = False
                Else
                    If e.CellIndex = 0 Then
                        If IryouhiTemplate.GcTextBoxCell1.AutoCompleteCustomSource.Contains(GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value) = False Then
                            IryouhiTemplate.GcTextBoxCell1.AutoCompleteCustomSource.Add(GcMultiRow1.Item(e.RowIndex,
                            e.CellIndex).Value)
                        End If
                    Else
                        If IryouhiTemplate.GcTextBoxCell2.AutoCompleteCustomSource.Contains(GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value) = False Then
                            IryouhiTemplate.GcTextBoxCell2.AutoCompleteCustomSource.Add(GcMultiRow1.Item(e.RowIndex,
                            e.CellIndex).Value)
                        End If
                    End If
                    MainWindow.BRAKyokaMojiResultFlg = True
                    Exit Sub
                End If
            Else
                MainWindow.BRAKyokaMojiResultFlg = True
            End If
        End If

        ' Columns 6 and 7 hold amounts. The text is cut at the first "." unless the "." comes
        ' first, limited to 13 characters, parsed as Long and reformatted. For example,
        ' "1234567.89" becomes "1234567" and then "1,234,567". The column totals are then
        ' recomputed.
        If e.CellIndex = 6 Or
            e.CellIndex = 7 Then
            'セル内容自動整理
            Dim Ret As String
            Ret = GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value
            If Not Ret Is Nothing Then
                If Not "".Equals(Ret.Trim) Then
                    '小数点以下切り捨て
                    If Ret.IndexOf(".") > 0 Then
                        Ret = Ret.Substring(0, Ret.IndexOf("."))
                    End If

                    '７桁制限(5,000,000以外)
                    '小数点以下が指定されていた場合は、小数点の前で7桁を超えていればカット
                    If Ret.Length > 13 Then
                        Ret = Ret.Substring(0, 13)
                    End If

                    '7桁以内の場合は３ケタ区切り(５,０００,０００の場合も必要)
                    GcMultiRow1.SetValue(e.RowIndex, e.CellIndex, Long.Parse(Ret).ToString("#,0"))
                End If
            End If

            SumCalc(e.CellIndex)
        End If

    End Sub
    ''' <summary>
    ''' Removes the thousands separators when editing starts, so "1,234,567" is edited as "1234567".
    ''' CellEndEdit adds them back.
    ''' </summary>
    Private Sub GcMultiRow1_CellBeginEdit(sender As Object, e As CellBeginEditEventArgs) Handles GcMultiRow1.CellBeginEdit

        If e.CellIndex = 6 Or
            e.CellIndex = 7 Then
            ' セル内容自動整理（３ケタ区切り解除）
            Dim Ret As String
            Ret = GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value

            If Not ("".Equals(Ret)) And Not Ret Is Nothing Then
                GcMultiRow1.SetValue(e.RowIndex, e.CellIndex, Ret.Replace(",", ""))
            End If
        End If

    End Sub
    ''' <summary>
    ''' Recomputes the amount totals even when the cell was only visited, not edited. Name cells
    ''' just close their editor.
    ''' </summary>
    Private Sub GcMultiRow1_CellLeave(sender As Object, e As CellEventArgs) Handles GcMultiRow1.CellLeave

        If e.CellIndex = 0 Or
            e.CellIndex = 1 Then
            If Not (GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value Is Nothing) And
                Not "".Equals(GcMultiRow1.Item(e.RowIndex, e.CellIndex).Value) Then


                'バリデートエラーの場合は入力状態を非表示
                GcMultiRow1.BeginEdit(False)

            End If
        ElseIf e.CellIndex = 6 Or
            e.CellIndex = 7 Then  '医療費又は保険金額

            SumCalc(e.CellIndex)

        End If

    End Sub

#End Region

#Region "Private Sub"
    ''' <summary>
    ''' Sums the chosen grid column, treating blank cells as 0 and counting skipped rows in wk2. It
    ''' adds the matching header box to give A (payments) or B (reimbursements) and takes the
    ''' difference A − B. It then compares that with the smaller of 5% of D and 100,000.
    ''' Separator-formatted text is converted back to Long through VB's implicit conversion.
    ''' </summary>
    Private Sub SumCalc(CellIndex As Integer)

#Disable Warning BC42016 ' 暗黙的な変換 'Long' から 'Integer' です。
        Dim wk1 As Long = 0
#Enable Warning BC42016 ' 暗黙的な変換 'Long' から 'Integer' です。
        Dim wk2 As Integer = 0
        Dim ans1 As Long

        If CellIndex = 6 Or
            CellIndex = 7 Then
            For i As Integer = 0 To GcMultiRow1.RowCount - 1
#Disable Warning BC42016 ' 暗黙的な変換 'Object' から 'Long' です。
                If GcMultiRow1.Rows.GetRowState(i) And True And Not GcMultiRow1.GetValue(i, CellIndex) Is Nothing Then
                    wk1 = wk1 + IIf(GcMultiRow1.GetValue(i, CellIndex).ToString.Trim = "", 0, GcMultiRow1.GetValue(i, CellIndex))
                Else
                    wk2 = wk2 + 1
                End If
#Enable Warning BC42016 ' 暗黙的な変換 'Object' から 'Long' です。
            Next

            ' wk2 reaching 999 counts as no entries in the column. That total is blanked, and A or
            ' B then comes from the header box alone, or is blank when that box is empty too.
            If wk2 <> 999 Then

                Dim ans2 As Long
                Dim ans3 As Long

                ans2 = IIf(TBPayIryouhi.Text = "", 0, TBPayIryouhi.Text)
                ans3 = IIf(TBHoten.Text = "", 0, TBHoten.Text)

                If CellIndex = 6 Then
                    TBPayIryouhiTotal.Text = wk1.ToString("#,0")
                    TBTotalA.Text = (ans2 + wk1).ToString("#,0")
                    TBKojoPay.Text = (ans2 + wk1).ToString("#,0")
                ElseIf CellIndex = 7 Then
                    TBHotenTotal.Text = wk1.ToString("#,0")
                    TBTotalB.Text = (ans3 + wk1).ToString("#,0")
                    TBKojoHoten.Text = (ans3 + wk1).ToString("#,0")
                End If
            Else
                If CellIndex = 6 Then
                    TBPayIryouhiTotal.Text = ""
                    If TBPayIryouhi.Text = "" Then
                        TBTotalA.Text = ""
                        TBKojoPay.Text = ""
                    Else
                        Dim ans2 As Long
                        ans2 = TBPayIryouhi.Text
                        TBTotalA.Text = (ans2 + wk1).ToString("#,0")
                        TBKojoPay.Text = (ans2 + wk1).ToString("#,0")
                    End If
                ElseIf CellIndex = 7 Then
                    TBHotenTotal.Text = ""
                    If TBHoten.Text = "" Then
                        TBTotalB.Text = ""
                        TBKojoHoten.Text = ""
                    Else
                        Dim ans2 As Long
                        ans2 = TBHoten.Text
                        TBTotalB.Text = (ans2 + wk1).ToString("#,0")
                        TBKojoHoten.Text = (ans2 + wk1).ToString("#,0")
                    End If
                End If
            End If
        End If

        Dim anser3 As Long
        anser3 = IIf(TBKojoPay.Text = "", 0, TBKojoPay.Text)

        Dim anser4 As Long
        anser4 = IIf(TBKojoHoten.Text = "", 0, TBKojoHoten.Text)

        ' Both operands are the displayed totals, so the column not passed in still contributes
        ' its last computed value.
        ans1 = anser3 - anser4

        '所得金額の合計額（Ｄ）× 5％ 小数点以下切り捨て
        Dim word As Long

        ' Floors the 5% of D. For example, D = 1,234,567 gives 61,728.35, shown as 61,728.
        word = Math.Floor(CLng(IIf(TBSyotokuTotal.Text = "", 0, TBSyotokuTotal.Text)) * 0.05)

        'ブルーリターンＡに転記する[控除額（Ｅに対応）]の金額欄の最大値 = 200万円までが記帳できます。

        Dim syoki As Long
        syoki = 0

        If TBKojoPay.Text = "" And TBKojoHoten.Text = "" Then
            TBSagaku.Text = ""
        Else
            ' A negative difference is shown as 0. The deduction is then recomputed below from the
            ' unclamped ans1, so it also ends at 0.
            If ans1 < 0 Then
                TBSagaku.Text = 0
                TBKojo.Text = 0
            Else
                TBSagaku.Text = ans1.ToString("#,0")
            End If
        End If

        '所得金額の合計額（D）が未入力の場合は[差(E-Aの5%など)]を未入力にする
        If TBSyotokuTotal.Text = "" Then
            TBSyotokuFivePercent.Text = ""
            TBHikakuE.Text = ""
        Else
            TBSyotokuFivePercent.Text = word.ToString("#,0")
            ' Caps the comparison amount at 100,000. For example, D = 3,000,000 gives 150,000,
            ' which is capped to 100,000.
            If word < 100000 Then
                syoki = word
            Else
                syoki = 100000
            End If
            TBHikakuE.Text = syoki.ToString("#,0")
        End If

        '所得金額の合計額（D）が未入力の場合は[控除額（E)]を未入力にする
        If TBSyotokuTotal.Text = "" Then
            TBKojo.Text = ""
        Else
            ' The deduction is clamped to the range 0 to 2,000,000. For example, A = 500,000, B =
            ' 100,000 and D = 1,000,000 give 400,000 − 50,000 = 350,000.
            If (ans1 - syoki) < 0 Then
                TBKojo.Text = 0
            Else
                If (ans1 - syoki) > 2000000 Then
                    TBKojo.Text = (2000000).ToString("#,0")
                Else
                    TBKojo.Text = (ans1 - syoki).ToString("#,0")
                End If
            End If
        End If

    End Sub

#End Region
#Region "Public Sub"
    ''' <summary>
    ''' MaxLength is treated as a Shift_JIS byte limit: once the text reaches it, only Backspace is
    ''' accepted. A double-byte character typed one byte below the limit can still overshoot, and
    ''' TextChanged trims that.
    ''' </summary>
    Private Sub TBJigyosyaName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBJigyosyaName.KeyPress

        Dim ch As Char = e.KeyChar
        '入力バイトを超える場合受け付けない
        If Encoding.GetEncoding("shift_jis").GetByteCount(TBJigyosyaName.Text) >= TBJigyosyaName.MaxLength AndAlso
               ch <> ControlChars.Back Then
            e.Handled = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Drops trailing characters until the Shift_JIS byte count fits, which also covers pasted
    ''' text, and keeps the caret within the new length. Assigning Text raises this handler again,
    ''' and that second pass ends at once because the text already fits.
    ''' </summary>
    Private Sub TBJigyosyaName_TextChanged(sender As Object, e As EventArgs) Handles TBJigyosyaName.TextChanged

        Dim txt As String = TBJigyosyaName.Text
        Do While Encoding.GetEncoding("shift_jis").GetByteCount(txt) > TBJigyosyaName.MaxLength
            txt = txt.Remove(txt.Length - 1, 1)
        Loop
        Dim pos As Integer = TBJigyosyaName.SelectionStart
        If pos > txt.Count() Then pos = txt.Count()
        TBJigyosyaName.Text = txt
        TBJigyosyaName.SelectionStart = pos

    End Sub
    ''' <summary>
    ''' Same focus pattern as TBYear_Enter.
    ''' </summary>
    Public Sub TBJigyosyaName_Enter(sender As Object, e As EventArgs) Handles TBJigyosyaName.Enter

        errChkFlg = False
        TBJigyosyaName.BackColor = Color.LightCyan
        TBJigyosyaName.SelectAll()
        If Control.MouseButtons Then
            mce = True
        End If
    End Sub
    Private Sub TBJigyosyaName_MouseClick(sender As Object, e As MouseEventArgs) Handles TBJigyosyaName.MouseClick
        If mce = True Then
            TBJigyosyaName.SelectAll()
            mce = False
        End If
    End Sub
    ''' <summary>
    ''' Reports disallowed characters once per visit and returns focus. The result is stored in the
    ''' shared MainWindow.BraChkFlg, which the address box's Leave also sets, so the most recent
    ''' check wins.
    ''' </summary>
    Public Sub TBJigyosyaName_Leave(sender As Object, e As EventArgs) Handles TBJigyosyaName.Leave

        TBJigyosyaName.BackColor = Color.LightYellow

        If errChkFlg = False Then
            If CommonProc.CheckBRAKyokaMoji(TBJigyosyaName.Text) = False Then
                MainWindow.BraChkFlg = True
                errChkFlg = True
                MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                TBJigyosyaName.Focus()
            Else
                MainWindow.BraChkFlg = False
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same Shift_JIS byte limit as the owner-name box.
    ''' </summary>
    Private Sub TBJigyosyaAddress_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBJigyosyaAddress.KeyPress

        Dim ch As Char = e.KeyChar
        '入力バイトを超える場合受け付けない
        If Encoding.GetEncoding("shift_jis").GetByteCount(TBJigyosyaAddress.Text) >= TBJigyosyaAddress.MaxLength AndAlso
               ch <> ControlChars.Back Then
            e.Handled = True
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Trims by bytes and keeps the caret, as in TBJigyosyaName_TextChanged.
    ''' </summary>
    Private Sub TBJigyosyaAddress_TextChanged(sender As Object, e As EventArgs) Handles TBJigyosyaAddress.TextChanged

        Dim txt As String = TBJigyosyaAddress.Text
        Do While Encoding.GetEncoding("shift_jis").GetByteCount(txt) > TBJigyosyaAddress.MaxLength
            txt = txt.Remove(txt.Length - 1, 1)
        Loop
        Dim pos As Integer = TBJigyosyaAddress.SelectionStart
        If pos > txt.Count() Then pos = txt.Count()
        TBJigyosyaAddress.Text = txt
        TBJigyosyaAddress.SelectionStart = pos

    End Sub
    Public Sub TBJigyosyaAddress_Enter(sender As Object, e As EventArgs) Handles TBJigyosyaAddress.Enter

        errChkFlg = False
        TBJigyosyaAddress.BackColor = Color.LightCyan
        TBJigyosyaAddress.SelectAll()
        If Control.MouseButtons Then
            mce = True
        End If
    End Sub

    Private Sub TBJigyosyaAddress_MouseClick(sender As Object, e As MouseEventArgs) Handles TBJigyosyaAddress.MouseClick
        If mce = True Then
            TBJigyosyaAddress.SelectAll()
            mce = False
        End If
    End Sub
    ''' <summary>
    ''' Uses the same character check and the same shared MainWindow.BraChkFlg as the owner-name
    ''' box.
    ''' </summary>
    Public Sub TBJigyosyaAddress_Leave(sender As Object, e As EventArgs) Handles TBJigyosyaAddress.Leave

        TBJigyosyaAddress.BackColor = Color.LightYellow

        If errChkFlg = False Then
            If CommonProc.CheckBRAKyokaMoji(TBJigyosyaAddress.Text) = False Then
                MainWindow.BraChkFlg = True
                errChkFlg = True
                MessageBox.Show("ブルーリターンＡで使用できない文字が含まれています。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LogProc.WriteLog("ブルーリターンＡで使用できない文字が含まれています。", Nothing)
                TBJigyosyaAddress.Focus()
            Else
                MainWindow.BraChkFlg = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Accepts only ASCII digits and Backspace, like the year box.
    ''' </summary>
    Private Sub TBIryouhiTsuchi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBIryouhiTsuchi.KeyPress

        Dim ch As Char = e.KeyChar

        ' 入力された文字が半角数字、又は、BackSpaceキーで無い場合はイベントをキャンセルして反映されないようにする
        If (ch < "0"c OrElse "9"c < ch) AndAlso
          ch <> ControlChars.Back Then
            e.Handled = True
        End If

    End Sub

#End Region
End Class

' Handles the input behaviour of the medical-expense form: money boxes that show plain digits
' while being edited and comma-grouped amounts otherwise, digit-only key filtering, and checks
' that a reimbursed amount never exceeds the amount paid. These checks run both on the stand-alone
' text boxes and on the GcMultiRow detail grid, and their outcome is reported to MainWindow
' through IyoChkFlg, HtnChkFlg and DtlValFlg. The form-level fields mce, errChkFlg and errFlg
' carry state from one focus or click event to the next. It also makes Enter act as Tab except on
' the three buttons, and provides SaveError, which lets the user pick an XML file to save to.
Imports System.IO
Imports GrapeCity.Win.MultiRow
Imports System.Security.Permissions

Partial Public Class Iryouhi
    Inherits System.Windows.Forms.Form

#Region " textbox の 入力 Format func"
    '入力textbox の 入力 Format
    '補填される額の見込額
    Private Sub TBIryouhiTsuchi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBIryouhiTsuchi.Enter
        ' Edit mode shows plain digits: a stored "12,345" is read back by CLng and rewritten as
        ' "12345", then fully selected so typing replaces it.
        TBIryouhiTsuchi.BackColor = Color.LightCyan
        If TBIryouhiTsuchi.Text <> "" Then
            Dim num As Long
            num = CLng(IIf(TBIryouhiTsuchi.Text = "", 0, TBIryouhiTsuchi.Text))
            TBIryouhiTsuchi.Text = num.ToString("D")
            TBIryouhiTsuchi.SelectAll()
            ' A mouse click that gives focus would place the caret and undo SelectAll, so mce
            ' remembers that a button was down and the MouseClick handler selects everything again
            ' once.
            If Control.MouseButtons <> Nothing Then
                mce = True
            End If
        End If
    End Sub

    Private Sub TBIryouhiTsuchi_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBIryouhiTsuchi.MouseClick
        ' Consumes the mce flag set by an Enter handler, so only the click that brought focus
        ' reselects the text and later clicks position the caret normally.
        If mce = True Then
            TBIryouhiTsuchi.SelectAll()
            mce = False
        End If
    End Sub

    Private Sub TBIryouhiTsuchi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBIryouhiTsuchi.Leave
        TBIryouhiTsuchi.BackColor = Color.LightYellow
        If TBIryouhiTsuchi.Text <> "" Then
            Dim num As Long
            num = CLng(TBIryouhiTsuchi.Text)


            ' Leaving the box switches back to display mode, e.g. 1234567 becomes "1,234,567"; an
            ' empty box is left empty.
            TBIryouhiTsuchi.Text = num.ToString("#,0")
        End If
    End Sub

    ''支払った医療費の額（実際に支出した金額）
    Private Sub TBPayIryouhi_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TBPayIryouhi.KeyPress
        ' Only the digits 0 to 9 and Backspace get through, and every other key is swallowed by
        ' setting Handled. Pasted text does not pass through KeyPress, which is why the
        ' TextChanged handlers below also strip non-digits.
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            If Not e.KeyChar = ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub
    Public Sub TBPayIryouhi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBPayIryouhi.Enter
        TBPayIryouhi.BackColor = Color.LightCyan
        ' Clearing errChkFlg on entry re-arms the check in Leave after the field has been
        ' refocused following a rejected value.
        errChkFlg = False
        If TBPayIryouhi.Text <> "" Then
            Dim num As Long
            num = CLng(TBPayIryouhi.Text)
            TBPayIryouhi.Text = num.ToString("D")
            TBPayIryouhi.SelectAll()
            If Control.MouseButtons <> Nothing Then
                mce = True
            End If
        End If
    End Sub

    Private Sub TBPayIryouhi_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBPayIryouhi.MouseClick
        If mce = True Then
            TBPayIryouhi.SelectAll()
            mce = False
        End If
    End Sub

    Public Sub TBPayIryouhi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBPayIryouhi.Leave
        TBPayIryouhi.BackColor = Color.LightYellow
        ' While errChkFlg is True, a Leave raised during the warning box or the refocus below
        ' skips the check, so the message is not shown again in a loop.
        If errChkFlg = False Then
            Dim PINum As Long
            Dim HTNum As Long
            If TBPayIryouhi.Text <> "" Then
                PINum = CLng(TBPayIryouhi.Text)
                TBPayIryouhi.Text = PINum.ToString("#,0")
            Else
                ' An empty box counts as 0 in both comparisons, so clearing the paid amount while
                ' a reimbursement of 5,000 is set is rejected just like paying 3,000.
                PINum = 0
            End If
            If TBHoten.Text <> "" Then
                HTNum = CLng(TBHoten.Text)
            Else
                HTNum = 0
            End If
            ' Equal amounts are allowed and only a paid amount below the reimbursement is refused,
            ' e.g. paid 10,000 with reimbursement 12,000 fails, while 12,000 and 12,000 passes.
            If PINum < HTNum Then
                errChkFlg = True
                'フォームモードレス終了
                MainWindow.IyoChkFlg = True
                MessageBox.Show("補填金額未満の金額は入力できません。" & vbNewLine & _
                                "支払った医療費の金額より受領した補填金額が大きい場合は、" & _
                                "支払った医療費の金額と同額を補填金額に入力してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TBPayIryouhi.Focus()
                Exit Sub
            Else
                'フォームモードレス終了
                MainWindow.IyoChkFlg = False
                ' SumCalc is reached only when the pair is consistent, with argument 6 for this
                ' box; the reimbursement box uses 7 and the income box uses 0.
                Call SumCalc(6)
            End If
        End If

    End Sub

    ''保険等で補てんされる金額
    Private Sub TBHoten_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TBHoten.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            If Not e.KeyChar = ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub
    Public Sub TBHoten_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBHoten.Enter
        TBHoten.BackColor = Color.LightCyan
        errChkFlg = False
        ' A reimbursement cannot be entered before a paid amount. Empty text or text equal to 0
        ' sends focus back to the paid box. OrElse keeps the empty string from reaching the
        ' numeric comparison with 0.
        If TBPayIryouhi.Text = "" OrElse TBPayIryouhi.Text = 0 Then
            MessageBox.Show("支払った医療費の額欄への入力を先に行ってから、" & _
                            "保険等で補てんされる金額欄を入力ください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' The highlight set two lines above is undone here because the Leave handler, which
            ' normally restores the colour, may skip this box.
            TBHoten.BackColor = Color.LightYellow
            TBPayIryouhi.Focus()
            Exit Sub
        End If
        If TBHoten.Text <> "" Then
            Dim num As Long
            num = CLng(TBHoten.Text)
            TBHoten.Text = num.ToString("D")
            TBHoten.SelectAll()
            If Control.MouseButtons <> Nothing Then
                mce = True
            End If
        End If
    End Sub

    Private Sub TBHoten_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBHoten.MouseClick
        If mce = True Then
            TBHoten.SelectAll()
            mce = False
        End If
    End Sub

    Public Sub TBHoten_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBHoten.Leave
        TBHoten.BackColor = Color.LightYellow
        If errChkFlg = False Then
            Dim PINum As Long
            Dim HTNum As Long
            ' This mirrors TBPayIryouhi_Leave with the roles swapped: the reimbursement being left
            ' is compared against the paid box, and failure is recorded in HtnChkFlg instead of
            ' IyoChkFlg.
            If TBHoten.Text <> "" Then
                HTNum = CLng(TBHoten.Text)
                TBHoten.Text = HTNum.ToString("#,0")
            Else
                HTNum = 0
            End If
            If TBPayIryouhi.Text <> "" Then
                PINum = CLng(TBPayIryouhi.Text)
            Else
                PINum = 0
            End If
            ' Example: paid 8,000 with reimbursement 8,001 is refused, while a reimbursement of
            ' 8,000 passes and triggers SumCalc(7).
            If PINum < HTNum Then
                errChkFlg = True
                'フォームモードレス終了
                MainWindow.HtnChkFlg = True
                MessageBox.Show("支払った医療費を超える金額は入力できません。" & vbNewLine & _
                                "支払った医療費の金額より受領した補填金額が大きい場合は、" & _
                                "支払った医療費の金額と同額を入力してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TBHoten.Focus()
                Exit Sub
            Else
                'フォームモードレス終了
                MainWindow.HtnChkFlg = False
                Call SumCalc(7)
            End If
        End If
    End Sub

#End Region
#Region " textbox の 金額 Format func"
    '金額textbox
    Private Sub TBSyotokuTotal_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TBSyotokuTotal.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            If Not e.KeyChar = ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TBSyotokuTotal_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBSyotokuTotal.Enter
        TBSyotokuTotal.BackColor = Color.LightCyan
        If TBSyotokuTotal.Text <> "" Then
            Dim num As Long
            num = CLng(TBSyotokuTotal.Text)
            TBSyotokuTotal.Text = num.ToString("D")
            TBSyotokuTotal.SelectAll()
            If Control.MouseButtons <> Nothing Then
                mce = True
            End If
        End If
    End Sub

    Private Sub TBSyotokuTotal_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBSyotokuTotal.MouseClick
        If mce = True Then
            TBSyotokuTotal.SelectAll()
            mce = False
        End If
    End Sub

    Private Sub TBSyotokuTotal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBSyotokuTotal.Leave
        TBSyotokuTotal.BackColor = Color.LightYellow
        If TBSyotokuTotal.Text <> "" Then
            Dim num As Long
            num = CLng(TBSyotokuTotal.Text)
            TBSyotokuTotal.Text = num.ToString("#,0")
        End If
        ' Unlike the paid and reimbursement boxes, SumCalc(0) runs on every leave, including when
        ' the income box is empty.
        Call SumCalc(0)
    End Sub
#End Region
#Region "Form共通チェック"
    'Form共通チェック
    '保存またはプレビュー時にすべてのシートに共通した項目チェックを行う
    Private Function CommonCheckProc() As Boolean
        ' The checks run in order, year first and then business name. The first blank field shows
        ' an error, is logged, gets focus and stops the check with False. Whitespace-only text
        ' counts as blank because of Trim.
        If "".Equals(TBYear.Text.Trim) Then
            MessageBox.Show("会計年が入力されていません。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("会計年が入力されていません。", Nothing)
            TBYear.Focus()
            Return False
        ElseIf "".Equals(TBJigyosyaName.Text.Trim) Then
            MessageBox.Show("事業主名が入力されていません。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("事業主名が入力されていません。", Nothing)
            TBJigyosyaName.Focus()
            Return False
        End If
        Return True
    End Function
#End Region
#Region "ボタンイメージの切り替え"
    ''' <summary>
    ''' Each focused button shows its "on" image and each unfocused one its "off" image, so the
    ''' image follows keyboard focus as well as the mouse.
    ''' </summary>
    Private Sub BtnIryouhiToSave_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnIryouhiToSave.Image = My.Resources.cmn_reg_off
    End Sub

    Private Sub BtnIryouhiToMenu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnIryouhiToMenu.Image = My.Resources.cmn_menu_off
    End Sub

    Private Sub BtnIryouhiToPrint_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnIryouhiToPrint.Image = My.Resources.cmn_print_off
    End Sub
    Private Sub BtnIryouhiToSave_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnIryouhiToSave.Image = My.Resources.cmn_reg_on
    End Sub

    Private Sub BtnIryouhiToMenu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnIryouhiToMenu.Image = My.Resources.cmn_menu_on
    End Sub

    Private Sub BtnIryouhiToPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnIryouhiToPrint.Image = My.Resources.cmn_print_on
    End Sub
    ''' <summary>
    ''' Moving the focus to the hovered button matters for ProcessDialogKey below: Enter pressed
    ''' after hovering clicks this button instead of acting as Tab.
    ''' </summary>
    Private Sub BtnIryouhiToSave_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnIryouhiToSave.MouseEnter
        BtnIryouhiToSave.Image = My.Resources.cmn_reg_on
        BtnIryouhiToSave.Focus()
    End Sub

    Private Sub BtnIryouhiToMenu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnIryouhiToMenu.MouseEnter
        BtnIryouhiToMenu.Image = My.Resources.cmn_menu_on
        BtnIryouhiToMenu.Focus()
    End Sub

    Private Sub CheckBoxCell_Enter(ByVal sender As Object, ByVal args As CellEventArgs) Handles GcMultiRow1.CellEnter
        ' Only check-box cells are highlighted; TryCast returns Nothing for any other cell type,
        ' so the method does nothing for them.
        Dim cell = TryCast(GcMultiRow1(args.RowIndex, args.CellIndex), CheckBoxCell)
        If cell IsNot Nothing Then
            ' The colour captured here is the cell's own style colour before highlighting, and it
            ' is what the leave handler puts back.
            Dim prevBackColor = cell.Style.BackColor
            cell.Style.BackColor = cell.InheritedStyle.EditingBackColor

            Dim handler As EventHandler(Of CellEventArgs)
            ' The lambda is assigned to a variable declared beforehand so it can refer to itself
            ' and unsubscribe, which makes it fire once. IsEqualCell ignores CellLeave events from
            ' other cells so that only this cell's colour is restored.
            handler = Sub(lsender, largs)
                          If args.IsEqualCell(largs) Then
                              RemoveHandler GcMultiRow1.CellLeave, handler

                              GcMultiRow1(largs.RowIndex, largs.CellIndex).Style.BackColor = prevBackColor
                          End If
                      End Sub
            AddHandler GcMultiRow1.CellLeave, handler
        End If
    End Sub
    Private Sub BtnIryouhiToPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnIryouhiToPrint.MouseEnter
        BtnIryouhiToPrint.Image = My.Resources.cmn_print_on
        BtnIryouhiToPrint.Focus()
    End Sub

#End Region
#Region "マルチロー処理"
    'マルチローへのフォーカス設定
    Private Sub GcMultiRow1_CellEnter(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles GcMultiRow1.CellEnter
        ' errFlg, RowPos and ColPos are set outside this handler. When a cell is entered while
        ' errFlg is set, focus jumps back to the stored cell, editing starts there, and the flag
        ' is cleared so the jump happens only once.
        If (errFlg = True) Then
            GcMultiRow1.CurrentCellPosition = New CellPosition(RowPos, ColPos)
            GcMultiRow1.BeginEdit(False)
            errFlg = False
        End If
    End Sub

    Private Sub GcMultiRow1_DataError(ByVal sender As Object, _
              ByVal e As DataErrorEventArgs) Handles GcMultiRow1.DataError

        ' These instances exist only to supply type names. The comparison is by exact full name,
        ' so a subclass of either exception gets no message box, although the edit is still
        ' cancelled below.
        Dim errNumber As New ArgumentOutOfRangeException
        Dim errString As New FormatException

        ' データエラーの種類でメッセージを分ける
        If (e.Exception.GetType.FullName = errNumber.GetType.FullName) Then
            ' データ型の範囲外である場合
            MessageBox.Show("入力した値は入力範囲外です。" & vbNewLine & _
                  "0 以上 9999999999999 以下の値を入力してください。", "ＢＲＡ医療費等明細ツール", _
                  MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The range message quotes the permitted span from 0 to 9999999999999, and the
            ' exception is written to the log along with it.
            LogProc.WriteLog("システムエラーが発生しました。", e.Exception)

        ElseIf (e.Exception.GetType.FullName = errString.GetType.FullName) Then
            ' データ型がフォーマットと異なっている場合
            MessageBox.Show(e.Exception.Message, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' For a format mismatch, the exception's own text is shown to the user instead of a
            ' fixed message.
            LogProc.WriteLog("システムエラーが発生しました。", e.Exception)
        End If

        ' イベントを発生させたセルを現在の値に戻す
        Call EditingActions.CancelEdit.Execute(GcMultiRow1)

    End Sub


#End Region
#Region "会計年の入力は数値のみ対応"
    ''' <summary>
    ''' Every non-digit is removed from the year, e.g. "20a4" becomes "204". Assigning Text raises
    ''' this handler again, and that pass finds nothing left to strip.
    ''' </summary>
    Private Sub TBYear_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBYear.TextChanged
        'テキストボックス内の入力文字列を取得
        Dim str As String = TBYear.Text
        Dim retStr As String = ""
        If "".Equals(str) Or str Is Nothing Then
            ' 入力時処理の実行を抜ける
            Exit Sub
        End If

        For i As Integer = 0 To str.Length - 1
            If CommonProc.IsAsciiDigit(str.Substring(i, 1)) Then
                retStr = retStr + str.Substring(i, 1)
            End If
        Next

        ''結果を入力欄の値として設定
        TBYear.Text = retStr
    End Sub
#End Region
#Region " 補填される額の見込額 Textbox の 金額表示 Format に 単位(円) 設定"
    '入力textbox の 金額表示 Formatに 単位(円)
    Private Sub TBIryouhiTsuchi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBIryouhiTsuchi.TextChanged
        'テキストボックス内の入力文字列を取得
        Dim strInput As String = TBIryouhiTsuchi.Text.Replace(",", "")
        ' The four TextChanged handlers share one pattern. With commas removed, text that is empty
        ' or parses as a Long is left alone, so values written by Enter and Leave pass untouched.
        ' Otherwise only the ASCII digits are kept and regrouped, e.g. "1,2x34" gives "1234",
        ' which is shown as "1,234".
        Dim retStr As String = ""
        Dim tmpLng As Long = 0
        If "".Equals(strInput) Or strInput Is Nothing Or Long.TryParse(strInput, tmpLng) Then
            'Long型に変換成功時と入力文字列がnull or 空欄の時は処理を抜ける
            Exit Sub
        End If
        ' The digits are collected one character at a time through CommonProc.IsAsciiDigit, which
        ' the year box also uses.
        For i As Integer = 0 To strInput.Length - 1
            If CommonProc.IsAsciiDigit(strInput.Substring(i, 1)) Then
                retStr = retStr + strInput.Substring(i, 1)
            End If
        Next

        'カンマ区切りに変換
        If "".Equals(retStr) Then
            '空欄の時は空欄で設定
            TBIryouhiTsuchi.Text = retStr
        Else
            '入力値が数値の場合
            TBIryouhiTsuchi.Text = Long.Parse(retStr).ToString("#,0")
        End If


    End Sub
#End Region
#Region " 支払った医療費の額 Textbox の 金額表示 Format に 単位(円) 設定"
    '入力textbox の 金額表示 Formatに 単位(円)
    Private Sub TBPayIryouhi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBPayIryouhi.TextChanged
        'テキストボックス内の入力文字列を取得
        Dim strInput As String = TBPayIryouhi.Text.Replace(",", "")
        Dim retStr As String = ""
        Dim tmpLng As Long = 0
        ' This follows the same pattern as TBIryouhiTsuchi_TextChanged and reformats the paid
        ' amount.
        If "".Equals(strInput) Or strInput Is Nothing Or Long.TryParse(strInput, tmpLng) Then
            'Long型に変換成功時と入力文字列がnull or 空欄の時は処理を抜ける
            Exit Sub
        End If
        For i As Integer = 0 To strInput.Length - 1
            If CommonProc.IsAsciiDigit(strInput.Substring(i, 1)) Then
                retStr = retStr + strInput.Substring(i, 1)
            End If
        Next

        'カンマ区切りに変換
        If "".Equals(retStr) Then
            '空欄の時は空欄で設定
            TBPayIryouhi.Text = retStr
        Else
            '入力値が数値の場合
            TBPayIryouhi.Text = Long.Parse(retStr).ToString("#,0")
        End If


    End Sub
#End Region
#Region " 保険等で補填される金額 Textbox の 金額表示 Format に 単位(円) 設定"
    '入力textbox の 金額表示 Formatに 単位(円)
    Private Sub TBHoten_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBHoten.TextChanged
        'テキストボックス内の入力文字列を取得
        Dim strInput As String = TBHoten.Text.Replace(",", "")
        Dim retStr As String = ""
        Dim tmpLng As Long = 0
        ' This follows the same pattern and reformats the reimbursement amount.
        If "".Equals(strInput) Or strInput Is Nothing Or Long.TryParse(strInput, tmpLng) Then
            'Long型に変換成功時と入力文字列がnull or 空欄の時は処理を抜ける
            Exit Sub
        End If
        For i As Integer = 0 To strInput.Length - 1
            If CommonProc.IsAsciiDigit(strInput.Substring(i, 1)) Then
                retStr = retStr + strInput.Substring(i, 1)
            End If
        Next

        'カンマ区切りに変換
        If "".Equals(retStr) Then
            '空欄の時は空欄で設定
            TBHoten.Text = retStr
        Else
            '入力値が数値の場合
            TBHoten.Text = Long.Parse(retStr).ToString("#,0")
        End If


    End Sub
#End Region
#Region " 総所得金額等 Textbox の 金額表示 Format に 単位(円) 設定"
    '入力textbox の 金額表示 Formatに 単位(円)
    Private Sub TBSyotokuTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBSyotokuTotal.TextChanged
        'テキストボックス内の入力文字列を取得
        Dim strInput As String = TBSyotokuTotal.Text.Replace(",", "")
        Dim retStr As String = ""
        Dim tmpLng As Long = 0
        ' This follows the same pattern and reformats the total income amount.
        If "".Equals(strInput) Or strInput Is Nothing Or Long.TryParse(strInput, tmpLng) Then
            'Long型に変換成功時と入力文字列がnull or 空欄の時は処理を抜ける
            Exit Sub
        End If
        For i As Integer = 0 To strInput.Length - 1
            If CommonProc.IsAsciiDigit(strInput.Substring(i, 1)) Then
                retStr = retStr + strInput.Substring(i, 1)
            End If
        Next

        'カンマ区切りに変換
        If "".Equals(retStr) Then
            '空欄の時は空欄で設定
            TBSyotokuTotal.Text = retStr
        Else
            '入力値が数値の場合
            TBSyotokuTotal.Text = Long.Parse(retStr).ToString("#,0")
        End If


    End Sub
#End Region
    ''' <summary>
    ''' Enter without Ctrl or Alt becomes a focus move: plain Enter goes forward like Tab, and
    ''' Shift+Enter goes backward because the Shift bit makes the forward argument False.
    ''' </summary>
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' アクティブコントロールがボタンでない時だけEnterキーでタブ移動する
        If (keyData And Keys.KeyCode) = Keys.Enter AndAlso _
         (keyData And (Keys.Control Or Keys.Alt)) = 0 Then

            Dim actCtrl As Control = Me.ActiveControl

            ' The three buttons are recognised by their Name strings, so renaming a button would
            ' make Enter on it move focus instead of clicking it.
            If (Not actCtrl Is Nothing) AndAlso _
             ((actCtrl.Name = "BtnIryouhiToSave") Or _
             (actCtrl.Name = "BtnIryouhiToMenu") Or _
             (actCtrl.Name = "BtnIryouhiToPrint")) Then

                'ボタン上でEnterキーを押した時は、ボタンのクリック処理を行う。
                Return MyBase.ProcessDialogKey(keyData)
            End If

            'アクティブコントロールがボタン以外であれば、EnterキーをTabキーとして振舞うようにする
            ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
            ' Returning True marks the key as handled, so the focused control never receives the
            ' Enter.
            Return True
        End If

        Return MyBase.ProcessDialogKey(keyData)
    End Function
    Private Sub GcMultiRow1_GcNumberCell2_Enter(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles GcMultiRow1.CellEnter
        ' In the grid, the reimbursement cell cannot be edited while the paid cell in the same row
        ' is empty or 0. The warning numbers rows from 1, and focus is then moved to cell index 6
        ' of the current row.
        If e.CellName = "GcNumberCell2" Then
            Dim tmpCellName As String = "GcNumberCell1"
            Dim tmpIndex As Integer = GcMultiRow1.Template.Row.Cells(tmpCellName).CellIndex
            If GcMultiRow1(e.RowIndex, tmpIndex).Value Is Nothing OrElse GcMultiRow1(e.RowIndex, tmpIndex).Value = 0 Then
                Dim num As Integer = GcMultiRow1.CurrentRow.Index + 1
                MessageBox.Show("項番" & num.ToString & "　支払った医療費の額欄への入力を先に行ってから、" & _
                            "保険等で補てんされる金額欄を入力ください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                GcMultiRow1.CurrentCellPosition = New CellPosition(GcMultiRow1.CurrentRow.Index, 6)
            End If
        End If
    End Sub
    ''' <summary>
    ''' This is the grid counterpart of the text-box checks. A row's paid amount (GcNumberCell1) may
    ''' not fall below its reimbursement (GcNumberCell2). The partner is read at CellIndex+1 or
    ''' CellIndex-1, so the check depends on the two cells staying adjacent in that order.
    ''' </summary>
    Private Sub GcMultiRow1_CellValidating(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellValidatingEventArgs) Handles GcMultiRow1.CellValidating
        Dim PayNum As Long = 0
        Dim HotenNum As Long = 0
        If e.CellName = "GcNumberCell1" Or e.CellName = "GcNumberCell2" Then
            Dim tmpNumber As Long
            ' The comparison runs only when the typed value is Nothing or parses as a Long.
            ' DtlValFlg is cleared first and set again only when the pair fails.
            If e.FormattedValue Is Nothing OrElse Long.TryParse(e.FormattedValue, tmpNumber) = True Then
                MainWindow.DtlValFlg = False

                'e.cell.value()が数字か判定する
                If e.CellName = "GcNumberCell1" Then
                    'セルName判定追加
                    '支払った医療費の額（実際に支出した金額）
                    If GcMultiRow1(e.RowIndex, e.CellIndex + 1).Value Is Nothing Then
                        HotenNum = 0
                    Else
                        HotenNum = CLng(GcMultiRow1(e.RowIndex, e.CellIndex + 1).Value)
                    End If
                    ' The typed value is compared against the partner's stored value. Example:
                    ' typing 5,000 into the paid cell while the reimbursement holds 6,000 is
                    ' rejected. A partner cell with no value counts as 0.
                    PayNum = CLng(e.FormattedValue)

                    If PayNum < HotenNum Then
                        MainWindow.DtlValFlg = True
                        MessageBox.Show("補填金額未満の金額は入力できません。" & vbNewLine & _
                                        "支払った医療費の金額より受領した補填金額が大きい場合は、" & _
                                        "支払った医療費の金額と同額を補填金額に入力してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Cancel keeps the user in the cell with the rejected value until it is
                        ' corrected.
                        e.Cancel = True
                        Exit Sub
                    End If
                ElseIf e.CellName = "GcNumberCell2" Then
                    'セルName判定追加
                    '保険等で補てんされる金額
                    If GcMultiRow1(e.RowIndex, e.CellIndex - 1).Value Is Nothing Then
                        PayNum = 0
                    Else
                        PayNum = CLng(GcMultiRow1(e.RowIndex, e.CellIndex - 1).Value)
                    End If
                    HotenNum = CLng(e.FormattedValue)

                    If PayNum < HotenNum Then
                        MainWindow.DtlValFlg = True
                        Dim num As Integer = GcMultiRow1.CurrentRow.Index + 1
                        MessageBox.Show("項番" & num.ToString() & "　について支払った医療費を超える金額は入力できません。" & vbNewLine & _
                                        "支払った医療費の金額より受領した補填金額が大きい場合は、" & _
                                        "支払った医療費の金額と同額を入力してください。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If
        End If

    End Sub

    Public Function SaveError(ByRef saveDirPath As String, ByRef saveFileName As String) As Boolean
        Using saveFileDiag As SaveFileDialog = New SaveFileDialog()
            ' The default file name is MainWindow.lastTimeUsedXMLFileName with ".xml" added. Only
            ' XML files are offered, and choosing an existing file asks before overwriting it.
            saveFileDiag.FileName = MainWindow.lastTimeUsedXMLFileName & ".xml"
            saveFileDiag.InitialDirectory = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}"
            saveFileDiag.Filter = "XMLファイル(*.xml)|*.xml"
            saveFileDiag.FilterIndex = 1
            saveFileDiag.Title = "保存先を選択してください"
            saveFileDiag.RestoreDirectory = True
            saveFileDiag.OverwritePrompt = True
            saveFileDiag.CheckPathExists = True

            'ダイアログを表示する
            If saveFileDiag.ShowDialog() = DialogResult.Cancel Then
                ' On Cancel the ByRef outputs are left unchanged, and False tells the caller that
                ' nothing was written.
                Return False
            End If

            ' Both branches call XmlProc.SaveXml on the chosen path, since arcTo recombines that
            ' same directory and file name. Only this branch traps IOException, which it reports
            ' as a backup error before returning False.
            If IO.File.Exists(MainWindow.lastTimeUsedXMLFileFullPath) Then
                Try
                    Dim proc As XmlProc = New XmlProc()
                    If Not proc.SaveXml(saveFileDiag.FileName) Then
                        LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbNewLine & _
                                         "保存を行う場合は別途保存先を指定してください。", Nothing)
                        Return False
                    End If

                    ' On success the chosen path is split into directory and file name and
                    ' returned to the caller through the ByRef parameters.
                    saveDirPath = Path.GetDirectoryName(saveFileDiag.FileName)
                    saveFileName = Path.GetFileName(saveFileDiag.FileName)
                Catch ex As IOException
                    MessageBox.Show("データのバックアップ時にエラーが発生しました。", "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Call LogProc.WriteLog("データのバックアップ時にエラーが発生しました。", Nothing)
                    Return False
                End Try

            Else
                'saveFileDiag.FileNameは今保存先に選択している値になっている
                Dim proc As XmlProc = New XmlProc()
                Dim arcTo As String = Path.Combine(Path.GetDirectoryName(saveFileDiag.FileName), _
                                                   Path.GetFileName(saveFileDiag.FileName))
                If Not proc.SaveXml(arcTo) Then
                    LogProc.WriteLog("データファイルの作成および保存処理でエラーが発生しました。" & vbNewLine & _
                                     "保存を行う場合は別途保存先を指定してください。", Nothing)
                    Return False
                End If

                'ファイルを保存することが出来ました
                saveDirPath = Path.GetDirectoryName(saveFileDiag.FileName)
                saveFileName = Path.GetFileName(saveFileDiag.FileName)
            End If
            ' This notice is shown after every successful save. It tells the user that saving to
            ' the original location failed and shows where the data file was written instead.
            MessageBox.Show("データファイルの取得先へのファイル保存に失敗した為、以下へデータファイルを保存します。" & vbNewLine & _
                            saveFileDiag.FileName, "ＢＲＡ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return True
        End Using
    End Function
    ''' <summary>
    ''' Each of these read-only result boxes passes its window handle to HideCaret on every mouse
    ''' press, so clicking them does not leave an insertion point showing.
    ''' </summary>
    Private Sub TBKojoPay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBKojoPay.MouseDown
        HideCaret(TBKojoPay.Handle)
    End Sub

    Private Sub TBKojoHoten_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBKojoHoten.MouseDown
        HideCaret(TBKojoHoten.Handle)
    End Sub
    Private Sub TBSagaku_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBSagaku.MouseDown
        HideCaret(TBSagaku.Handle)
    End Sub
    Private Sub TBSyotokuFivePercent_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBSyotokuFivePercent.MouseDown
        HideCaret(TBSyotokuFivePercent.Handle)
    End Sub
    Private Sub TBHikakuE_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBHikakuE.MouseDown
        HideCaret(TBHikakuE.Handle)
    End Sub
    Private Sub TBKojo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBKojo.MouseDown
        HideCaret(TBKojo.Handle)
    End Sub

    Private Sub TBPayIryouhiTotal_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBPayIryouhiTotal.MouseDown
        HideCaret(TBPayIryouhiTotal.Handle)
    End Sub
    Private Sub TBHotenTotal_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBHotenTotal.MouseDown
        HideCaret(TBHotenTotal.Handle)
    End Sub

    Private Sub TBTotalA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBTotalA.MouseDown
        HideCaret(TBTotalA.Handle)
    End Sub

    Private Sub TBTotalB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBTotalB.MouseDown
        HideCaret(TBTotalB.Handle)
    End Sub

    Private Sub LBHotenkingaku_Click(sender As Object, e As EventArgs) Handles LBHotenkingaku.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
End Class

' A TextBox that lets only full-width katakana, full-width spaces, half-width spaces and control
' characters be typed. WndProc intercepts each WM_CHAR message, turns hiragana into katakana with
' StrConv, and passes the character to OnChar. OnChar marks unwanted characters handled, so their
' message never reaches the base TextBox. OnChar asks Consist whether the one-character string
' belongs to a character kind. Consist checks the kind's bit flags and matches the text against an
' anchored character-class pattern that createRegexp assembles from those flags.
Imports System.Text.RegularExpressions

''' <summary>
''' 全角カナのみ許可テキストボックス
''' </summary>
Public Class KanaText
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    ''' Bit flags for Consist's characterKind; each value selects one branch in createRegexp, and
    ''' flags may be Or-ed together.
    ''' </summary>
    Private Const F_KTKN As Integer = 8     '全角カタカナ
    Private Const F_SPACE As Integer = 4    '全角文字スペース
    Private Const H_KTKN As Integer = 32768 '半角カタカナ
    Private Const H_SPACE As Integer = 16384      '半角文字スペース

    ''' <summary>
    ''' Literal characters placed straight into the character class: the full-width ideographic
    ''' space and the ASCII space.
    ''' </summary>
    Private Shared ReadOnly F_SPACE_REGEXP As String = "　"
    Private Shared ReadOnly H_SPACE_REGEXP As String = " "

    '*************************************************
    ' メソッド名：[KanaText]
    ' 機能　　　：初期化処理
    '*************************************************
    Public Sub New()
        Me.InitializeComponent()
        ' Turning shortcuts off blocks keys such as Ctrl+V, whose pasted text would be inserted
        ' without passing through WM_CHAR and the OnChar filter.
        Me.ShortcutsEnabled = False
    End Sub


    '*************************************************
    ' メソッド名：[WndProc]
    ' 機能　　　：文字入力の変換とチェック
    '*************************************************
    Protected Overrides Sub WndProc(ByRef msg As System.Windows.Forms.Message)
        Const WM_CHAR As Integer = 258
        Select Case msg.Msg
            Case WM_CHAR
                ' WParam carries the typed UTF-16 code unit. StrConv with Katakana maps hiragana
                ' to katakana, so あ (U+3042) is rewritten to ア (U+30A2) before it is checked,
                ' while other characters come back unchanged.
                Dim testChar As String = CStr(ChrW(msg.WParam.ToInt32()))
                Dim kanaChar As String = StrConv(testChar, VbStrConv.Katakana, 0)
                If testChar <> kanaChar Then
                    msg.WParam = CType(AscW(kanaChar), IntPtr)
                End If
                ' 対象のキーが入力されたときに発生する
                Dim e2 As New System.Windows.Forms.KeyPressEventArgs(ChrW(msg.WParam.ToInt32))
                OnChar(e2)
                If e2.Handled = True Then
                    ' Returning without calling MyBase.WndProc drops the message, so the character
                    ' never appears in the box.
                    Return 'Handled = True; 無視する
                Else
                    ' 押されたキーをセットして、実際にコントロールに入力されるようにする
                    msg.WParam = New System.IntPtr(AscW(e2.KeyChar))
                End If
        End Select
        MyBase.WndProc(msg)
    End Sub

    '*************************************************
    ' メソッド名：[OnChar]
    ' 機能　　　：キー入力チェック
    '*************************************************
    Protected Overridable Sub OnChar(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Handled is set for a non-control character that is neither full-width katakana nor a
        ' full-width space, unless it is a half-width space. For example, ｱ (U+FF71) matches
        ' H_KTKN and is rejected, and 'a' fails the H_SPACE test and is rejected. A plain ' '
        ' passes the H_SPACE test with H_KTKN false, so it is kept, and control characters such as
        ' backspace pass.
        If (Not Char.IsControl(e.KeyChar)) AndAlso
                (Not Consist(e.KeyChar.ToString(), F_KTKN)) AndAlso
                (Not Consist(e.KeyChar, F_SPACE)) AndAlso
                (Consist(e.KeyChar, H_KTKN) OrElse
                 Not Consist(e.KeyChar, H_SPACE)) Then
            e.Handled = True
        End If
    End Sub

    ''*************************************************
    '' メソッド名：[Consist]
    '' 機能　　　：指定文字チェック
    ''*************************************************
    Private Function Consist(ByVal strTarget As String, ByVal characterKind As Integer) As Boolean

        ' head and tail wrap the class as ^[...]+$, so every character of the string must be
        ' allowed; com is the pattern produced when no flag adds anything.
        Const head As String = "^["
        Const tail As String = "]+$"
        Dim com As String = head & tail

        ' Nothing or empty text never matches any kind.
        If strTarget Is Nothing OrElse strTarget.Equals("") Then
            Return False
        End If

        ' Any bit outside this mask makes the kind invalid and the result False; 64 is accepted
        ' here, but createRegexp has no branch for it, so it adds no characters.
        Dim validKind As Integer = _
            (1 Or 2 Or 4 Or 8 Or 128 Or 256 Or 512 Or 4096 Or _
             8192 Or 16 Or &H8000 Or &H4000 Or &H10000 Or _
             32 Or 64 Or &H20000)
        If (characterKind And validKind) <> characterKind Then
            Return False
        End If

        ' Flag &H20000 removes UTF-16 surrogate code units (U+D800 to U+DFFF) before matching.
        ' Text made only of surrogates counts as a match. If &H20000 was the only flag, any
        ' remaining text fails because no class would match it.
        If (characterKind And &H20000) = &H20000 Then
            Dim ss As New System.Text.StringBuilder(strTarget.Length)
            For Each c As Char In strTarget
                If AscW(c) < &HD800 OrElse &HDFFF < AscW(c) Then
                    ss.Append(c)
                End If
            Next
            strTarget = ss.ToString()
            If strTarget.Length = 0 Then
                Return True
            End If
            If characterKind = &H20000 Then
                Return False
            End If
        End If

        ' A pattern equal to "^[]+$" means no flag contributed characters, so False is returned
        ' instead of matching against an empty class.
        Dim reg As String = createRegexp(head, tail, characterKind)
        If reg.Equals(com) Then
            Return False
        End If

        Dim rc As New System.Text.RegularExpressions.Regex(reg)
        Return rc.Match(strTarget).Success
    End Function

    ''*************************************************
    '' メソッド名：[createRegexp]
    '' 機能　　　：正規表現組み立て
    ''*************************************************
    Private Function createRegexp(ByVal head As String, ByVal tail As String, ByVal characterKind As Integer) As String

        Dim re As New System.Text.StringBuilder()
        re.Append(head)

        If (characterKind And 1) <> 0 Then
            re.Append("\uff21-\uff3a\uff41-\uff5a")
        End If

        If (characterKind And 2) <> 0 Then
            re.Append("\uff10-\uff19")
        End If

        If (characterKind And 4) <> 0 Then
            '&#x3000;
            re.Append(F_SPACE_REGEXP)
        End If

        If (characterKind And 8) <> 0 Then
            '&#x30a1;-&#x30f6;&#x30fb;-&#x30fe;
            re.Append("\u30a1-\u30f6\u30fb-\u30fe\u309b\u309c")
        End If

        If (characterKind And 16) <> 0 Then
            re.Append("\u3001\u3002\uFF0C\uFF0E\u30FB\uFF1A\uFF1B\uFF1F\uFF01\u309B\u309C\u00B4\uFF40\u00A8\uFF3E\uFFE3\uFF3F\u30FD\u30FE\u309D\u309E\u3003\u4EDD\u3006\u3007\u30FC\u2015\u2010\uFF0F\uff3C\uFF5E\u2225\uFF5C\u2026\u2025\u2018\u2019\u201C\u201D\uFF08\uFF09\u3014\u3015\uFF3B\uFF3D\uFF5B\uFF5D\u3008\u3009\u300A\u300B\u300C\u300D\u300E\u300F\u3010\u3011\uFF0B\uff0D\u00B1\u00D7\u00F7\uFF1D\u2260\uFF1C\uFF1E\u2266\u2267\u221E\u2234\u2642\u2640\u00B0\u2032\u2033\u2103\uFFE5\uFF04\uFFE0\uFFE1\uFF05\uFF03\uFF06\uFF0A\uFF20\u00A7\u2606\u2605\u25CB\u25CF\u25CE\u25C7\u25C6\u25A1\u25A0\u25B3\u25B2\u25BD\u25BC\u203B\u3012\u2192\u2190\u2191\u2193\u3013")
        End If

        If (characterKind And 32) <> 0 Then
            '&#x3041;-&#x3094;&#x309b;-&#x309e;&#x30fb;&#x30fc;
            re.Append("\u3041-\u3094\u309b-\u309e\u30fb\u30fc")
        End If

        If (characterKind And 128) <> 0 Then
            '&#x0009;
            re.Append("\u0009")
        End If

        If (characterKind And 256) <> 0 Then
            '&#x000d;&#x000a;
            re.Append("\u000d\u000a")
        End If

        If (characterKind And 4096) <> 0 Then
            '&#x0041;-&#x005a;&#x0061;-&#x007a;
            re.Append("\u0041-\u005a\u0061-\u007a")
        End If

        If (characterKind And 8192) <> 0 Then
            '&#x0030;-&#x0039;
            re.Append("\u0030-\u0039")
        End If

        If (characterKind And H_SPACE) <> 0 Then
            re.Append(H_SPACE_REGEXP)
        End If

        If (characterKind And H_KTKN) <> 0 Then
            '&#xff61;-&#xff9f;
            re.Append("\uff61-\uff9f")
        End If

        If (characterKind And &H10000) <> 0 Then
            re.Append("\u0021-\u002f\u003a-\u0040\u005b-\u0060\u007b-\u007e")
        End If

        If (characterKind And 512) <> 0 Then
            ' Bit 512 adds the ASCII control characters other than tab, CR and LF, which bits 128
            ' and 256 cover.
            re.Append("\u0000-\u0008\u000b\u000c\u000e-\u001f")
        End If

        re.Append(tail)
        Return re.ToString()
    End Function

End Class

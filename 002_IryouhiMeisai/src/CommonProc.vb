Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Text

''' <summary>
''' Shared helpers; the character check and the file rewrite log any exception through LogProc
''' instead of throwing it.
''' </summary>
Public Class CommonProc

    ''' <summary>
    '''   半角禁止文字チェック処理
    ''' </summary>
    ''' <param name="checkMoji">チェック対象文字列</param>
    ''' <returns>TrueならOK/FalseならNG</returns>
    ''' <remarks></remarks>
    Public Shared Function CheckBRAKyokaMoji(ByVal checkMoji As String) As Boolean
        ' Starts as True, so Nothing and the empty string both pass the check.
        Dim ret As Boolean = True
        Try
            ''''''''''''''''''''''''''''' ''''''''''''''''''''''''''''
            '許可文字の範囲'単位による禁止文字'機種依存文字
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '半角英数記号　　　　　　　　　　　　　　　　　0x0020-0x007A
            'JISX0208の記号　　　　　　　　　　　　　　　0x00A7-0x00FF
            'ギリシャ文字　　　　　　　　　　　　　　　　　0x0391-0x03C9
            'ロシア文字　　　　　　　　　　　　　　　　　　0x0410-0x044F
            '一般記号　　　　　　　　　　　　　　　　　　　0x2000-0x206F
            'ローマ数字　　　　　　　　　　　　　　　　　　0x2160-0x2179
            '矢印　　　　　　　　　　　　　　　　　　　　　0x2190-0x2193
            '数学記号　　　　　　　　　　　　　　　　　　　0x2200-0x22FF
            '丸数字　　　　　　　　　　　　　　　　　　　　0x2460-0x2473
            '罫線素片　　　　　　　　　　　　　　　　　　　0x2500-0x254F
            '　　　　　　　　　　　　　　　　　　　　　　　　　　　　　
            '■　　　　　　　　　　　　　　　　　　　　　　　0x25A0
            '○　　　　　　　　　　　　　　　　　　　　　　　0x25CB
            '●　　　　　　　　　　　　　　　　　　　　　　　0x25CF
            '★　　　　　　　　　　　　　　　　　　　　　　　0x2605
            '◆　　　　　　　　　　　　　　　　　　　　　　　0x25C6
            '注意　　　　　　　　　　　　　　　　　　　　　　2003(0x7CFB)/2008(0x80FB)は、上記に含まれていないので別途チェックが必要
            '　　　　　　　　　　　　　　　　　　　　　　　　　　　　　
            '句読点　　　　　　　　　　　　　　　　　　　　0x3000-0x301F
            'ひらがな　　　　　　　　　　　　　　　　　　　0x3041-0x309F
            'カタカナ　　　　　　　　　　　　　　　　　　　0x30A0-0x30F6  ※カタカナ中黒は0x309E以降にある
            'カタカナ中黒、優先反復記号　　　　　　　　　　0x30FB-0x30FE
            '
            '
            '㈱　　　　　　　　　　　　　　　　　　　　　　0x3231-0x3232
            '㉿　　　　　　　　　　　　　　　　　　　　　　0x3239-0x3239
            '㊤　　　　　　　　　　　　　　　　　　　　　　0x32A4-0x32A8
            '単位　　　　　　　　　　　　　　　　　　　　　0x338E-0x338F
            'cm　　　　　　　　　　　　　　　　　　　　　　0x339C-0x339E
            'm2　　　　　　　　　　　　　　　　　　　　　　0x33A1-0x33A1
            '
            '
            '漢字　　　　　　　　　　　　　　　　　　　　　0x4E00-0x9FAF　　　※0x4E00未満の一部漢字は認識対象外扱い
            'CJK互換漢字　　　　　　　　　　　　　　　　　　0xF900-0xFAFF
            '　　　　　　　　　　　　　　　　　　　　　　　　　　　　　
            '全角英数記号　　　　　　　　　　　　　 　　　　0xFF00-0xFF5E
            '
            '改行　　　　　　　　　　　　　　　　　　　　　　0x000D,0x000A
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If Not checkMoji Is Nothing Then
                ' The whole string must match, and {0,} lets an empty string match. Tab, "{", "|",
                ' "}", "~" and half-width katakana such as U+FF71 fall outside every range and
                ' fail. The pattern allows all of U+25A0-U+25FF, not only the marks listed above.
                If Regex.IsMatch(checkMoji, "^[\u0020-\u007A\u00A7-\u00FF\u0391-\u03C9\u0410-\u044F\u2000-\u206F\u2160-\u2179\u2190-\u2193\u2200-\u22FF\u2460-\u2473\u2500-\u254F\u25A0-\u25FF\u3000-\u301F\u3041-\u309F\u30A0-\u30F6\u30FB-\u30FE\u3231-\u3232\u3239-\u3239\u32A4-\u32A8\u338E-\u338F\u339C-\u339E\u33A1-\u33A1\u4E00-\u9FAF\uF900-\uFAFF\uFF00-\uFF5E\u000d\u000a]{0,}$") = False Then
                    ret = False
                End If
            End If
            Return ret

        Catch ex As Exception

            'ログ書き込み
            LogProc.WriteLog("システムエラーが発生しました。", ex)
            ' An exception counts as NG, so the caller rejects the input.
            Return False

        End Try

    End Function

    ''' <summary>
    ''' XMLファイル情報更新処理
    ''' </summary>
    ''' <param name="FilePath">ファイルパス格納用文字列</param>
    ''' <param name="FileName">ファイル名格納用文字列</param>
    ''' <remarks></remarks>
    ''' <history></history>
    Public Shared Sub UpDatelastTimeUsedXMLFileInfo(ByVal FilePath As String, ByVal FileName As String)
        ' 空文字の場合、または変更がある場合、更新
        If "".Equals(MainWindow.lastTimeUsedXMLFileFullPath) Or
            "".Equals(MainWindow.lastTimeUsedXMLFilePath) Or
            "".Equals(MainWindow.lastTimeUsedXMLFileName) Or
            Not (FilePath & Path.DirectorySeparatorChar & FileName).Equals(MainWindow.lastTimeUsedXMLFileFullPath) Or
            Not FilePath.Equals(MainWindow.lastTimeUsedXMLFilePath) Or
            Not FileName.Equals(MainWindow.lastTimeUsedXMLFilePath & ".xml") Then

            ' Path.Combine adds a separator only when FilePath lacks one, so "C:\data\" and
            ' "a.xml" give "C:\data\a.xml".
            MainWindow.lastTimeUsedXMLFileFullPath = Path.Combine(FilePath, FileName)
            ' 末尾に以下が含まれている場合
            If FilePath.EndsWith(Path.DirectorySeparatorChar) OrElse FilePath.EndsWith(Path.AltDirectorySeparatorChar) Then
                ' 末尾の区切り文字を切った文字列を格納
                MainWindow.lastTimeUsedXMLFilePath = FilePath.Substring(0, FilePath.Length - 1)
            Else
                ' Only one trailing separator is removed, so "C:\data\" is stored as "C:\data".
                ' The name below drops its extension, so "a.xml" becomes "a".
                MainWindow.lastTimeUsedXMLFilePath = FilePath
            End If
            'ファイル名から拡張子を除いた名前を取得
            MainWindow.lastTimeUsedXMLFileName = Path.GetFileNameWithoutExtension(FileName)

        End If
    End Sub

    ''' <summary>
    ''' 事業者名変更でリネームしたデータファイルを元の名前に戻す
    ''' </summary>
    ''' <param name="renamedPath">リネーム後のデータファイルのパス</param>
    Public Shared Sub RestoreRenamedDataFile(ByVal renamedPath As String)
        Try
            File.Move(renamedPath, MainWindow.lastTimeUsedXMLFileFullPath)
        Catch ex As Exception
            LogProc.WriteLog("システムエラーが発生しました。", ex)
        End Try
    End Sub

    ''' <summary>
    ''' インポート/エクスポート時の&apos;及び&quot;を外すための処理
    ''' </summary>
    ''' <param name="FileName">ファイル名</param>
    ''' <remarks></remarks>
    ''' <history></history>
    Public Shared Sub FileReadReplaceWrite(ByVal FileName As String)
        '置換前の文字
        Dim fileText As String = ""
        '文字コード
        Dim codeType As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

        ' The file is read and rewritten whole in Shift_JIS, turning double-escaped "&amp;apos;"
        ' into "&apos;". A read failure leaves the file unchanged, and the caller is never told of
        ' any error.
        Try
            'ファイル読み込み
            fileText = File.ReadAllText(FileName, codeType)
            '置換処理
            fileText = fileText.Replace("&amp;apos;", "&apos;").Replace("&amp;quot;", "&quot;")
            '書き込み
            File.WriteAllText(FileName, fileText, codeType)

        Catch ex As Exception

            'ログ書き込み
            LogProc.WriteLog("システムエラーが発生しました。", ex)

        End Try

    End Sub

    ''' <summary>
    ''' AsciiコードのDigit（半角数字）かどうかを判定する。
    ''' </summary>
    ''' <param name="c">判定する文字</param>
    ''' <returns>cがAsciiコードのDigit（半角数字）ならtrue</returns>
    ''' <remarks>
    ''' <para>Char構造体の提供する判定メソッド（Char.IsDigit、Char.IsNumericなど）</para>
    ''' <para>は、全角数字、全角小数点、分数等、多くの数字文字に対してTrueを返します。 </para>
    ''' </remarks>
    Public Shared Function IsAsciiDigit(ByVal c As Char) As Boolean
        Return "0"c <= c AndAlso c <= "9"c
    End Function

    ''' <summary>
    ''' topコントロールに属するコントロール全てのコレクションを取得
    ''' </summary>
    ''' <param name="top"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history></history>
    Private Shared Function GetAllControls(ByVal top As Control) As Control()
        ' Depth-first: each control is listed before its own children, and recursion goes as deep
        ' as the nesting.
        Dim list As New ArrayList()
        For Each c As Control In top.Controls
            list.Add(c)
            list.AddRange(GetAllControls(c))
        Next c
        Return CType(list.ToArray(GetType(Control)), Control())
    End Function

End Class

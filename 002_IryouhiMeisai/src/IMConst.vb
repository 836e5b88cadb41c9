''' <summary>
''' 定数クラス
''' </summary>
Public Class IMConst
    'ブルーリターンＡ記載域で許可されている文字
    Public Const BRA_KYOKA_EXPRESS As String = "^[\u0020-\u007A\u00A7-\u00FF\u0391-\u03C9\u0410-\u044F\u2000-\u206F\u2160-\u2179" &
                                                            "\u2190-\u2193\u2200-\u22FF\u2460-\u2473\u2500-\u254F\u25A0-\u25FF" &
                                                            "\u3000-\u301F\u3041-\u309F\u30A0-\u30F6\u30FB-\u30FE\u3231-\u3232" &
                                                            "\u3239-\u3239\u32A4-\u32A8\u338E-\u338F\u339C-\u339E\u33A1-\u33A1" &
                                                            "\u4E00-\u9FAF\uF900-\uFAFF\uFF00-\uFF5E\u000d\u000a]{0,}$"

    'XMLファイル名用の記号
    Public Const MARK_DOT As String = "."

    'XMLファイルマーク
    Public Const EXT_XML As String = ".xml"

    'XMLファイル用日付フォーマット
    Public Const DATE_FORMAT_P1 As String = "yyyy/MM/dd HH:mm:ss"
    ''' <summary>
    ''' Both date patterns use .NET custom format specifiers: MM is the month, mm is minutes and HH
    ''' is the 24-hour clock. In DATE_FORMAT_P1, "/" and ":" are the culture's date and time
    ''' separators, not literal characters, so its output can change with the current culture unless
    ''' an invariant provider is passed. This pattern has no separators at all. It always yields 14
    ''' digits in fixed widths, running from year down to second, so such strings sort as plain text
    ''' in time order. They also contain no character a Windows file name rejects.
    ''' </summary>
    Public Const DATE_FORMAT_P2 As String = "yyyyMMddHHmmss"

    ''' <summary>
    ''' Encoding name for the Japanese Shift_JIS code page, in the form that Encoding.GetEncoding
    ''' accepts. Because it is a plain string, a misspelling shows up only when the name is resolved
    ''' at run time, not when the code compiles.
    ''' </summary>
    Public Const SHIFT_JIS As String = "shift_jis"

    '無害化対象定数
    Public Const DEC_SANI_LESS As String = "&lt;"
    ''' <summary>
    ''' The five DEC_SANI values are the predefined XML entity references for &lt;, &gt;, &amp;, "
    ''' and '. They hold only the entity text. Any code that escapes or unescapes with them has to
    ''' choose the order of the replacements itself.
    ''' </summary>
    Public Const DEC_SANI_GREAT As String = "&gt;"
    ''' <summary>
    ''' Order matters with this entity. When escaping, "&amp;" must be replaced first; otherwise
    ''' "&lt;" becomes "&amp;lt;" and a later "&amp;" pass rewrites it to "&amp;amp;lt;". When
    ''' unescaping, "&amp;amp;" must be handled last, so that "&amp;amp;lt;" comes back as the
    ''' literal text "&amp;lt;" instead of collapsing all the way to "&lt;".
    ''' </summary>
    Public Const DEC_SANI_AMP As String = "&amp;"
    ''' <summary>
    ''' Quotation-mark entity. It is needed wherever text goes inside an attribute value delimited
    ''' by double quotes, where a bare " would end the value early.
    ''' </summary>
    Public Const DEC_SANI_QUOT As String = "&quot;"
    ''' <summary>
    ''' Apostrophe entity, the counterpart for attribute values delimited by single quotes.
    ''' </summary>
    Public Const DEC_SANI_APOS As String = "&apos;"
    '無害化対象定数RPC対策
    Public Const DEC_RPC_QUOT As String = "&amp;quot;"
    ''' <summary>
    ''' These two are the forms that "&amp;quot;" and "&amp;apos;" take after one more escaping
    ''' pass, because their leading "&amp;" has itself become "&amp;amp;". For example, a single "
    ''' escaped twice reads "&amp;amp;quot;". Matching these strings lets text that went through
    ''' escaping twice be recognised as such.
    ''' </summary>
    Public Const DEC_RPC_APOS As String = "&amp;apos;"

#Region "メッセージ"

    'メッセージタイトル
    Public Const MSG_TITLE As String = "ＢＲＡ医療費等明細ツール"

    '情報メッセージ(インフォ)
    Public Const MSG_INF_SAVE_PROC_END As String = "登録しました。"
    ''' <summary>
    ''' Completion notices for the backup and restore steps. The restore has two distinct texts, one
    ''' for a restore that finished and one for a restore that was interrupted, so the two outcomes
    ''' read differently.
    ''' </summary>
    Public Const MSG_INF_DATA_BACKUP_PROC_END As String = "データのバックアップが完了しました。"
    Public Const MSG_INF_DATA_RESTORE_PROC_END As String = "データの復元が完了しました。"
    Public Const MSG_INF_DATA_RESTORE_PROC_STOP As String = "データの復元を中断しました。"

    '確認メッセージ(コンフィエルメーション)
    Public Const MSG_CNF_SAVE_END_NOT_D As String = MSG_INF_SAVE_PROC_END & vbCrLf &
                                                        vbCrLf &
                                                        "※「所得金額の合計額(D)」欄が未入力です。確定申告時には必ず入力してください。"
    ''' <summary>
    ''' Unlike MSG_CNF_MENU_END_NOT_TORIKUMI, this text keeps the question and the "いいえ" sentence on
    ''' one line with no vbCrLf between them. Only the empty line before the note separates the
    ''' parts.
    ''' </summary>
    Public Const MSG_CNF_MENU_END_NOT_D As String = "入力内容を登録しますか？「いいえ」を選択した場合は、未登録データは破棄されます。" & vbCrLf &
                                                        vbCrLf &
                                                        "※「所得金額の合計額(D)」欄が未入力です。確定申告時には必ず入力してください。"

    ''' <summary>
    ''' This same note also appears as a literal tail in MSG_CNF_SAVE_END_NOT_D and
    ''' MSG_CNF_MENU_END_NOT_D; those constants copy the text instead of referencing this one.
    ''' Changing the wording therefore means editing all three constants.
    ''' </summary>
    Public Const MSG_CNF_NOT_D As String = "※「所得金額の合計額(D)」欄が未入力です。確定申告時には必ず入力してください。"

    ''' <summary>
    ''' Built from MSG_INF_SAVE_PROC_END, so rewording the plain save notice also changes this text.
    ''' The two vbCrLf in a row leave one empty line between the notice and the note.
    ''' </summary>
    Public Const MSG_CNF_SAVE_END_NOT_TORIKUMI As String = MSG_INF_SAVE_PROC_END & vbCrLf &
                                                        vbCrLf &
                                                         "※「１．健康の保持増進及び疾病の予防への取組」欄が未入力です。確定申告時には必ず入力してください。"
    ''' <summary>
    ''' The note text is repeated literally in the constants on either side of this one. Keep all
    ''' three in step when editing.
    ''' </summary>
    Public Const MSG_CNF_NOT_TORIKUMI As String = "※「１．健康の保持増進及び疾病の予防への取組」欄が未入力です。確定申告時には必ず入力してください。"
    ''' <summary>
    ''' Its content equals MSG_CNF_DATA_SAVE_MENU, then an empty line, then MSG_CNF_NOT_TORIKUMI. It
    ''' is spelled out as literals, though, so edits to those two constants do not reach it.
    ''' </summary>
    Public Const MSG_CNF_MENU_END_NOT_TORIKUMI As String = "入力内容を登録しますか？" & vbCrLf &
                                                          "「いいえ」を選択した場合は、未登録データは破棄されます。" & vbCrLf &
                                                          vbCrLf &
                                                          "※「１．健康の保持増進及び疾病の予防への取組」欄が未入力です。確定申告時には必ず入力してください。"

    ''' <summary>
    ''' Bare exit confirmation with no save question. MSG_CNF_DATA_SAVE_END, just below, adds the
    ''' save question and a second line saying that answering "いいえ" discards unsaved input.
    ''' </summary>
    Public Const MSG_CNF_END_CONF As String = "アプリケーションを終了しますか？"
    Public Const MSG_CNF_DATA_SAVE_END As String = "入力内容を登録し、アプリケーションを終了しますか？" & vbCrLf &
                                                    "「いいえ」を選択した場合は、未登録データは破棄されます。"
    ''' <summary>
    ''' MSG_CNF_DATA_SAVE_MENU and MSG_CNF_DATA_SAVE_PRINT carry identical text under separate
    ''' names, so either can be reworded without touching the other.
    ''' </summary>
    Public Const MSG_CNF_DATA_SAVE_MENU As String = "入力内容を登録しますか？" & vbCrLf &
                                                    "「いいえ」を選択した場合は、未登録データは破棄されます。"
    Public Const MSG_CNF_DATA_SAVE_PRINT As String = "入力内容を登録しますか？" & vbCrLf &
                                                        "「いいえ」を選択した場合は、未登録データは破棄されます。"
    ''' <summary>
    ''' The four fiscal-year-change messages form two pairs. The plain forms only announce that the
    ''' data is saved as a new file, while the _REG forms also ask for confirmation ("よろしいですか？").
    ''' Within each pair, the _NOT_CLEAR form drops the second line, which warns that the amount
    ''' fields are reset.
    ''' </summary>
    Public Const MSG_CNF_NEW_DATA_SAVE As String = "会計年が変更されましたので、新規データファイルとして保存します。" & vbCrLf &
                                                    "※新規データファイルは金額欄が初期化されます。"
    Public Const MSG_CNF_NEW_DATA_SAVE_NOT_CLEAR As String = "会計年が変更されましたので、新規データファイルとして保存します。"
    Public Const MSG_CNF_NEW_DATA_SAVE_REG As String = "会計年が変更されましたので、新規データファイルとして保存します。よろしいですか？" & vbCrLf &
                                                            "※新規データファイルは金額欄が初期化されます。"
    Public Const MSG_CNF_NEW_DATA_SAVE_REG_NOT_CLEAR As String = "会計年が変更されましたので、新規データファイルとして保存します。よろしいですか？"

    ''' <summary>
    ''' Every XML_CREATE_OR_SAVE variant opens with the same first sentence. They differ only in the
    ''' second line, which states what follows the failure: saving to the desktop and exiting,
    ''' discarding input and going to the menu, choosing another save location, the temporary save
    ''' having failed, or printing anyway.
    ''' </summary>
    Public Const MSG_CNF_XML_CREATE_OR_SAVE_END As String = "データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf &
                                                            "デスクトップにデータファイルを保存し、アプリケーションを終了しますか？"
    Public Const MSG_CNF_XML_CREATE_OR_SAVE_MENU As String = "データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf &
                                                                    "入力情報を破棄してメニュー画面へ遷移してもよろしいですか？"
    Public Const MSG_CNF_XML_CREATE_OR_SAVE_REG As String = "データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf &
                                                                "保存を行う場合は別途保存先を指定してください。"
    Public Const MSG_CNF_XML_CREATE_OR_SAVE_REG_NINI As String = "データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf &
                                                                "一時保存に失敗しました。"
    Public Const MSG_CNF_XML_CREATE_OR_SAVE_PRINT As String = "データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf &
                                                                "印刷処理を実行してもよろしいですか？"

    Public Const MSG_CNF_NEW_DATA_CREATE As String = "新規にデータファイルを作成しますか？"
    ''' <summary>
    ''' Two-line prompt about a file with the same name already existing at the copy destination,
    ''' ending with the overwrite question.
    ''' </summary>
    Public Const MSG_CNF_RESTORE_FILE_OVERWRITE As String = "コピー先に同名のファイルが存在します。" & vbCrLf &
                                                            "上書きしますか？"
    ''' <summary>
    ''' These lead-ins say "以下" (the following) and contain no path themselves. The file or folder
    ''' they refer to has to be shown after them.
    ''' </summary>
    Public Const MSG_CNF_SEL_NOT_DATA_FOLEDER As String = "以下のデータファイルを編集・保存します。"
    Public Const MSG_CNF_SEL_DATA_SAVE_FOLEDER As String = "データファイルの保存場所は以下のとおりです。"
    Public Const MSG_CNF_SELECT_DATA_SAVE As String = "データファイルの取得先へのファイル保存に失敗した為、以下へデータファイルを保存します。"
    Public Const MSG_CNF_DATA_ALL_CLEAR As String = "全ての入力内容をクリアしますか？"

    'エラーメッセージ
    Public Const MSG_ERR_SYSTEM_ERR As String = "システムエラーが発生しました。"
    Public Const MSG_ERR_NOT_YEAR As String = "会計年が入力されていません。"
    Public Const MSG_ERR_NOT_NAME As String = "事業主名が入力されていません。"
    ''' <summary>
    ''' MSG_ERR_CONF_PATH_ERROR_INIT and MSG_ERR_CONF_NOT_ROOT_TAG_INIT hold identical text, as do
    ''' the _IS pair and the _AND_APL_END pair. The path-error case and the missing-root-tag case
    ''' therefore show the same words, yet each text can be edited on its own.
    ''' </summary>
    Public Const MSG_ERR_CONF_PATH_ERROR_INIT As String = "プログラムがデータを確認できませんでした。新規にデータファイルを作成します。" & vbCrLf &
                                                            "（データファイルを作成済みの場合は「ファイル」→「ファイル選択」より該当のデータを参照してください。）"
    Public Const MSG_ERR_CONF_PATH_ERROR_IS As String = "環境設定ファイルを読み込みできません。新規データファイルとして保存します。"
    ''' <summary>
    ''' References MSG_ERR_APL_END, which is declared further down. Visual Basic resolves constant
    ''' references regardless of declaration order inside a class, as long as no constant ends up
    ''' depending on itself. The vbCrLf puts the exit notice on its own line.
    ''' </summary>
    Public Const MSG_ERR_CONF_PATH_ERROR_AND_APL_END As String = "環境設定ファイルを読み込みできません。新規データファイルとして保存を試行しましたが処理を継続することができません。" & vbCrLf &
                                                                  MSG_ERR_APL_END
    Public Const MSG_ERR_CONF_NOT_ROOT_TAG_INIT As String = "プログラムがデータを確認できませんでした。新規にデータファイルを作成します。" & vbCrLf &
                                                            "（データファイルを作成済みの場合は「ファイル」→「ファイル選択」より該当のデータを参照してください。）"
    Public Const MSG_ERR_CONF_NOT_ROOT_TAG_IS As String = "環境設定ファイルを読み込みできません。新規データファイルとして保存します。"
    Public Const MSG_ERR_CONF_NOT_ROOT_TAG_AND_APL_END As String = "環境設定ファイルを読み込みできません。新規データファイルとして保存を試行しましたが処理を継続することができません。" & vbCrLf &
                                                                    MSG_ERR_APL_END
    ''' <summary>
    ''' Both data-file errors carry the same sentence. MSG_ERR_NOT_DATA_FILE differs only in its
    ''' first clause and ends with the same new-file announcement.
    ''' </summary>
    Public Const MSG_ERR_DATA_PATH_ERROR As String = "データファイルが破損しています。新規にデータファイルを作成します。"
    Public Const MSG_ERR_DATA_NOT_ROOT_TAG As String = "データファイルが破損しています。新規にデータファイルを作成します。"
    Public Const MSG_ERR_NOT_DATA_FILE As String = "プログラムがデータを確認できませんでした。新規にデータファイルを作成します。"
    ''' <summary>
    ''' The lower bounds 2000 and 2020 exist only inside these message texts. Nothing here ties them
    ''' to a numeric constant, so changing a limit means changing both the check and the wording.
    ''' </summary>
    Public Const MSG_ERR_NOT_2000_YEARS_AFTER As String = "会計年は2000年以降の値を設定してください。"

    Public Const MSG_ERR_NOT_2020_YEARS_AFTER As String = "会計年は2020年以降の値を設定してください。"
    ''' <summary>
    ''' The 2019 in this text matches END_HEISEI_YEAR by value only; the string does not reference
    ''' that constant.
    ''' </summary>
    Public Const MSG_ERR_NOT_OPEN_JOUTO_2020_YEARS_AFTER As String = "会計年が2019年以前（令和１年以前）のため、譲渡所得の内訳書の作成は出来ません。"

    ''' <summary>
    ''' Two-line message. Its second line tells the user to enter 0 when income is negative, so an
    ''' empty field and a zero are treated as different inputs.
    ''' </summary>
    Public Const MSG_ERR_NOT_SYOTOKU_TOTAL As String = "所得金額の合計額（D）欄が未入力です。" & vbCrLf &
                                                        "所得金額が赤字の場合は０円を入力してください。"
    Public Const MSG_ERR_NOT_TORIKUMI As String = "「（１）取組内容」が選択されていません。"
    Public Const MSG_ERR_NOT_HAKKO As String = "「（２）発行者名」が未入力です。"

    Public Const MSG_ERR_XML_CREATE_OR_SAVE As String = "データファイルの作成および保存処理でエラーが発生しました。" & vbCrLf &
                                                        MSG_ERR_APL_END

    ''' <summary>
    ''' BRA_KYOKA_EXPRESS, the allowed-character pattern this message refers to, is anchored with ^
    ''' and $ and uses {0,}. A string therefore matches only when every one of its characters,
    ''' including CR and LF, lies in one of the listed ranges. An empty string matches as well.
    ''' </summary>
    Public Const MSG_ERR_BRA_GAIJI_CHECK_ERR As String = "ブルーリターンＡで使用できない文字が含まれています。"
    Public Const MSG_ERR_NOT_CREATE_FOLDER As String = "フォルダ作成時にエラーが発生しました。"
    Public Const MSG_ERR_NOT_CREATE_FILE As String = "ファイル作成時にエラーが発生しました。"
    Public Const MSG_ERR_DATA_BACKUP_CREATE_FILE As String = "データのバックアップ時にエラーが発生しました。"

    Public Const MSG_ERR_NOT_CREATE_FILE_AND_APL_END As String = "データファイル作成時にエラーが発生しました。処理を継続することができません。" & vbCrLf &
                                                                    MSG_ERR_APL_END
    Public Const MSG_ERR_NOT_CREATE_CONF_FILE_AND_APL_END As String = "環境設定ファイル作成 及び 更新時にエラーが発生しました。処理を継続することができません。" & vbCrLf &
                                                                    MSG_ERR_APL_END
    ''' <summary>
    ''' The upper limit is 13 nines. That is above Int32.MaxValue (2147483647), so a value at the
    ''' limit fits only in a wider type such as Long or Decimal. As with the year limits, the bounds
    ''' live in this text and not in a numeric constant.
    ''' </summary>
    Public Const MSG_ERR_OUT_OF_RANGE_ERR As String = "入力した値は入力範囲外です。" & vbCrLf &
                                                            "0 以上 9999999999999 以下の値を入力してください。"
    Public Const MSG_ERR_NOT_DATA_BUCKUP As String = "会計年および事業主名が未設定の場合、データのバックアップを行うことができません。"
    Public Const MSG_ERR_RENAME_ERR As String = "事業主名変更にともなうデータファイル名の変更処理でエラーが発生しました。"
    Public Const MSG_ERR_APL_END As String = "アプリケーションを終了します。"
    Public Const MSG_ERR_PRINT As String = "印刷処理にてエラーが発生しました。"
    ''' <summary>
    ''' These messages come in pairs. The HOTEN_GT forms refuse a paid amount below the
    ''' compensation, and the IRYOUHI_LT forms refuse a compensation above the paid amount. The
    ''' _SELF variants say "支払った金額" where the others say "支払った医療費".
    ''' </summary>
    Public Const MSG_ERR_HOTEN_GT_IRYOUHI As String = "補填金額未満の金額は入力できません。" & vbCrLf &
                                                        "支払った医療費の金額より受領した補填金額が大きい場合は、支払った医療費の金額と同額を補填金額に入力してください。"
    Public Const MSG_ERR_IRYOUHI_LT_HOTEN As String = "支払った医療費を超える金額は入力できません。" & vbCrLf &
                                                        "支払った医療費の金額より受領した補填金額が大きい場合は、支払った医療費の金額と同額を入力してください。"
    Public Const MSG_ERR_IRYOUHI_LT_HOTEN_MEISAI As String = ChrW(&H3000) & "について支払った医療費を超える金額は入力できません。" & vbCrLf &
                                                        "支払った医療費の金額より受領した補填金額が大きい場合は、支払った医療費の金額と同額を入力してください。"
    Public Const MSG_ERR_HOTEN_GT_IRYOUHI_SELF As String = "補填金額未満の金額は入力できません。" & vbCrLf &
                                                         "支払った金額より受領した補填金額が大きい場合は、支払った金額と同額を補填金額に入力してください。"
    Public Const MSG_ERR_IRYOUHI_NOTHIING As String = "支払った医療費の額欄への入力を先に行ってから、保険等で補てんされる金額欄を入力ください。"
    ''' <summary>
    ''' A bare label with no spacing or punctuation of its own. Any separator after it has to come
    ''' from the text joined to it, such as the leading full-width space of the _MEISAI messages.
    ''' </summary>
    Public Const MSG_KOUBAN As String = "項番"
    ''' <summary>
    ''' Both _NOTHIING texts state an input order: the payment field must be filled before the
    ''' compensation field. They differ only in how the payment field is named, medical expenses
    ''' versus amount paid.
    ''' </summary>
    Public Const MSG_ERR_MEISAI_IRYOUHI_NOTHIING As String = ChrW(&H3000) & "支払った医療費の額欄への入力を先に行ってから、" &
                                                         "保険等で補てんされる金額欄を入力ください。"
    Public Const MSG_ERR_MEISAI_SHIHARAIKINGAKU_NOTHIING As String = ChrW(&H3000) & "支払った金額欄への入力を先に行ってから、" &
                                                         "保険等で補てんされる金額欄を入力ください。"
    Public Const MSG_ERR_IRYOUHI_LT_HOTEN_SELF As String = "支払った金額を超える金額は入力できません。" & vbCrLf &
                                                    "支払った金額より受領した補填金額が大きい場合は、支払った金額と同額を入力してください。"

    ''' <summary>
    ''' Each restore error ends with a second line announcing that the restore stops here, which
    ''' matches MSG_INF_DATA_RESTORE_PROC_STOP rather than the completion notice.
    ''' </summary>
    Public Const MSG_ERR_RESTORE_NOT_FILE As String = "プログラムがデータを確認できませんでした。" & vbCrLf &
                                                        "データの復元を終了します。"
    Public Const MSG_ERR_RESTORE_FILE_READ_ERROR As String = "データファイルが破損しています。" & vbCrLf &
                                                                    "データの復元を終了します。"
    ''' <summary>
    ''' The folder-missing message is split in two so that a folder path can sit between the halves.
    ''' _01 ends with a full-width colon and _02 starts with an ASCII space, so joining _01, a path
    ''' and _02 reads "コピー先フォルダ：&lt;path&gt; フォルダが存在しません。".
    ''' </summary>
    Public Const MSG_ERR_RESTORE_COPY_DST_NOT_FOLEDER_01 As String = "コピー先フォルダ："
    Public Const MSG_ERR_RESTORE_COPY_DST_NOT_FOLEDER_02 As String = " フォルダが存在しません。" & vbCrLf &
                                                                    "データの復元を終了します。"
    Public Const MSG_ERR_RESTORE_COPY_ERROR As String = "コピーに失敗しました。" & vbCrLf &
                                                        "データの復元を終了します。"
    ''' <summary>
    ''' Rejects an era plus year and month (or year, month and day) that does not name a real date,
    ''' as opposed to the single-field messages below, which report a part that is empty.
    ''' </summary>
    Public Const MSG_ERR_NGP_NOT_REALITY As String = "元号と年月（または年月日）の入力内容が不正です。" & vbCrLf &
                                                        "実在する元号と年月（または年月日）を入力してください。"
    ''' <summary>
    ''' One message for each of the four date parts: era, year, month and day. This is the same
    ''' column order that GENGO_INDEX through DAY_INDEX give to the name tables at the end of the
    ''' class.
    ''' </summary>
    Public Const MSG_ERR_GENGO_NOT_INPUT As String = "年号が入力されていません。"
    Public Const MSG_ERR_YEAR_NOT_INPUT As String = "年が入力されていません。"
    Public Const MSG_ERR_MONTH_NOT_INPUT As String = "月が入力されていません。"
    Public Const MSG_ERR_DAY_NOT_INPUT As String = "日が入力されていません。"
    ''' <summary>
    ''' The expected form is area code, local code and subscriber number joined by hyphens, and the
    ''' text says the hyphens must be typed.
    ''' </summary>
    Public Const MSG_ERR_TEL_NO_ERROR As String = "入力された電話番号の表記が正しくありません。" & vbCrLf &
                                            "「市外局番-市内局番-加入者番号」の形式で、ハイフン(-)を含めて入力してください。"

#End Region

    Public Const INIT_CALLER_NUM As Integer = 2
    ''' <summary>
    ''' Both folder paths are relative, so they need a base folder in front of them.
    ''' IRYOHI_FOLDER_NAME ends with "\", so plain concatenation with DATA_FOLDER_NAME gives exactly
    ''' IRYOHI_FOLDER_NAME_2, and Path.Combine gives the same result.
    ''' </summary>
    Public Const IRYOHI_FOLDER_NAME As String = "BlueReturnA\IryouhiMeisai\"
    Public Const IRYOHI_FOLDER_NAME_2 As String = "BlueReturnA\IryouhiMeisai\DATA"
    ''' <summary>
    ''' These two names carry no separator. Joining them onto a path without a trailing "\" needs
    ''' Path.Combine or an explicit "\".
    ''' </summary>
    Public Const CONF_FOLDER_NAME As String = "CONF"
    Public Const DATA_FOLDER_NAME As String = "DATA"
    ''' <summary>
    ''' CONF_FILE_NAME already ends with ".xml". DATA_FILE_NAME has no extension and underscores at
    ''' both ends, so it can sit between two other name parts without extra separators; EXT_XML and
    ''' MARK_DOT are kept separately for completing built names.
    ''' </summary>
    Public Const CONF_FILE_NAME As String = "iryouhiMeisai_user.xml"
    ''' <summary>
    ''' Root element and child element names for the settings XML. XML names are case-sensitive, so
    ''' these must match the file's element names exactly.
    ''' </summary>
    Public Const CONF_ROOT_TAG As String = "IryouhiMeisai"
    Public Const CONF_FILEPATH_TAG As String = "XmlFileOpenPath"
    Public Const DATA_FILE_NAME As String = "_医療費明細_"
    ''' <summary>
    ''' Per-page row capacities. The two medical-expense statements differ only on the first page
    ''' (16 rows versus 18) and share 25 rows on the second page.
    ''' </summary>
    Public Const IRYOHI_1PAGE_ROW_NUM As Integer = 16
    Public Const IRYOHI_2PAGE_ROW_NUM As Integer = 25
    Public Const SELF_1PAGE_ROW_NUM As Integer = 18
    Public Const SELF_2PAGE_ROW_NUM As Integer = 25
    Public Const IRYOUHI_JOB_NAME As String = "医療費控除の明細書"
    Public Const SELF_JOB_NAME As String = "セルフメディケーション税制の明細書"
    Public Const JOUTO_JOB_NAME As String = "譲渡所得の内訳書"
    ''' <summary>
    ''' Stored as Integer years so they can be compared directly with a four-digit year.
    ''' END_HEISEI_YEAR equals the 2019 written in MSG_ERR_NOT_OPEN_JOUTO_2020_YEARS_AFTER.
    ''' </summary>
    Public Const END_HEISEI_YEAR As Integer = 2019
    Public Const START_HEISEI_YEAR As Integer = 1989
    ''' <summary>
    ''' Uses the WinForms file-dialog filter syntax of "description|pattern" pairs. This string
    ''' holds one pair; further entries are added as more "|description|pattern" segments.
    ''' </summary>
    Public Const DLG_EXT_FILTER As String = "XMLファイル(*.xml)|*.xml"
    Public Const SAVE_DLG_TITLE As String = "保存先を選択してください"
    Public Const LOAD_DLG_TITLE As String = "開くファイルを選択してください"
    ''' <summary>
    ''' The three form screens use the consecutive values 0, 1 and 2, so they can serve as
    ''' zero-based indexes. The menu's -1 falls outside any such index range.
    ''' </summary>
    Public Const MENU_SCREEN_NUM As Integer = -1
    ''' <summary>
    ''' The "::{...}" form is the Windows shell parsing name for a namespace folder given by its
    ''' class identifier, not a file-system path.
    ''' </summary>
    Public Const MY_COMPUTER_PATH As String = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}"
    Public Const IRYOHI_SCREEN_NUM As Integer = 0
    Public Const SELFMEDIC_SCREEN_NUM As Integer = 1
    Public Const JOUTOSHOTOKU_SCREEN_NUM As Integer = 2
    ''' <summary>
    ''' Five Integer bounds; by their names, _S marks a start and _E an end. REIWA has a start but
    ''' no end, so it is the only open-ended one of the three.
    ''' </summary>
    Public Const SHOUWA_S As Integer = 11225
    Public Const SHOUWA_E As Integer = 640107
    Public Const HEISEI_S As Integer = 10108
    Public Const HEISEI_E As Integer = 310430
    Public Const REIWA_S As Integer = 10501
    ''' <summary>
    ''' Column indexes for the two-dimensional name tables below. For example,
    ''' MoneyReceiptsTable1(1, MONTH_INDEX) is row 1, column 2, which is "TBDaikinMonth2".
    ''' </summary>
    Public Const GENGO_INDEX As Integer = 0
    Public Const YEAR_INDEX As Integer = 1
    Public Const MONTH_INDEX As Integer = 2
    Public Const DAY_INDEX As Integer = 3
    Public Const KUBUN_SHORT As Integer = 1
    Public Const KUBUN_LONG As Integer = 2
    ''' <summary>
    ''' Each count equals the number of entries in its table group: three for MoneyReceipts,
    ''' KounyuDaikinHiyouAdd and JoutoHiyou, two for KaikaeShisan and four for ShisanKounyuDaikin.
    ''' The counts are not derived from the arrays, so adding a row means updating both.
    ''' MoneyReceiptsTable1.GetLength(0) is 3, matching MONEY_RECEIPTS_COUNT.
    ''' </summary>
    Public Const MONEY_RECEIPTS_COUNT As Integer = 3
    Public Const KOUNYU_DAIKIN_HIYOU_ADD_COUNT As Integer = 3
    Public Const JOUTO_HIYOU_COUNT As Integer = 3
    Public Const KAIKAE_SHISAN_COUNT As Integer = 2
    Public Const SHISAN_KOUNYU_DAIKIN_COUNT As Integer = 4
    ''' <summary>
    ''' Element names for the data XML. The *_ROOT constants name container elements, and the other
    ''' names are the leaf elements beneath them.
    ''' </summary>
    Public Const XML_RPREF_ROOT As String = "RPREF"
    Public Const XML_REPEAT_ROOT As String = "REPEAT"
    Public Const XML_PROGRAM_ROOT As String = "IRYOUHI_MEISAI"
    Public Const XML_YEAR_TAG As String = "YEAR"
    Public Const XML_NAME_TAG As String = "NAME"
    Public Const XML_ADDRESS_TAG As String = "ADDRESS"
    Public Const XML_IRYOUHI_ROOT As String = "IRYOUHI"
    Public Const XML_IRYOUHI_KOUJO_TAG As String = "IRYOUHI_KOUJOGAKU"
    ''' <summary>
    ''' Page containers under each section: KOB560 and KOB565 under IRYOUHI, KOB570 and KOB575 under
    ''' SELF_MEDICATION, and KOC020-1 and KOC020-2 under JOUTO_SOUGOU, as the JOIN_ paths further
    ''' down confirm for the pages they cover.
    ''' </summary>
    Public Const XML_IRYOUHI_1PAGE_ROOT As String = "KOB560"
    Public Const XML_DHE00010_TAG As String = "DHE00010"
    Public Const XML_DHE00020_TAG As String = "DHE00020"
    Public Const XML_DHE00030_TAG As String = "DHE00030"
    Public Const XML_IRYOUHI_1PAGE_TAG As String = "DHC00010"
    ''' <summary>
    ''' Each _ATTR_TAG constant holds the same string as its _TAG twin. The two are separate
    ''' constants, so changing one leaves the other as it was.
    ''' </summary>
    Public Const XML_DHC00020_ATTR_TAG As String = "DHC00020"
    Public Const XML_DHC00020_TAG As String = "DHC00020"
    Public Const XML_DHC00050_TAG As String = "DHC00050"
    Public Const XML_DHC00230_TAG As String = "DHC00230"
    Public Const XML_DHC00240_TAG As String = "DHC00240"
    Public Const XML_DHC00250_TAG As String = "DHC00250"
    Public Const XML_DHC00260_TAG As String = "DHC00260"
    Public Const XML_DHC00080_TAG As String = "DHC00080"
    Public Const XML_DHC00090_TAG As String = "DHC00090"
    Public Const XML_DHD00040_TAG As String = "DHD00040"
    Public Const XML_DHD00060_TAG As String = "DHD00060"
    Public Const XML_IRYOUHI_2PAGE_ROOT As String = "KOB565"
    Public Const XML_IRYOUHI_2PAGE_TAG As String = "KLC00010"
    Public Const XML_KLC00020_ATTR_TAG As String = "KLC00020"
    Public Const XML_KLC00020_TAG As String = "KLC00020"
    Public Const XML_KLC00030_TAG As String = "KLC00030"
    Public Const XML_KLC00050_TAG As String = "KLC00050"
    Public Const XML_KLC00060_TAG As String = "KLC00060"
    Public Const XML_KLC00070_TAG As String = "KLC00070"
    Public Const XML_KLC00080_TAG As String = "KLC00080"
    Public Const XML_KLC00090_TAG As String = "KLC00090"
    Public Const XML_KLC00100_TAG As String = "KLC00100"
    Public Const XML_SELFMEDIC_ROOT As String = "SELF_MEDICATION"
    Public Const XML_SELF_KOUJO_TAG As String = "SELF_KOUJOGAKU"
    Public Const XML_SELFMEDIC_1PAGE_ROOT As String = "KOB570"
    Public Const XML_KMC00020_TAG As String = "KMC00020"
    Public Const XML_KMC00030_TAG As String = "KMC00030"
    Public Const XML_KMC00040_TAG As String = "KMC00040"
    Public Const XML_KMC00050_TAG As String = "KMC00050"
    Public Const XML_KMC00060_TAG As String = "KMC00060"
    Public Const XML_KMC00080_TAG As String = "KMC00080"
    Public Const XML_KMC00090_TAG As String = "KMC00090"
    Public Const XML_KMC00100_TAG As String = "KMC00100"
    Public Const XML_SELFMEDIC_1PAGE_TAG As String = "KMD00010"
    Public Const XML_KMD00020_ATTR_TAG As String = "KMD00020"
    Public Const XML_KMD00020_TAG As String = "KMD00020"
    Public Const XML_KMD00030_TAG As String = "KMD00030"
    Public Const XML_KMD00040_TAG As String = "KMD00040"
    Public Const XML_KMD00050_TAG As String = "KMD00050"
    Public Const XML_SELFMEDIC_2PAGE_ROOT As String = "KOB575"
    Public Const XML_SELFMEDIC_2PAGE_TAG As String = "KNC00010"
    Public Const XML_KNC00020_ATTR_TAG As String = "KNC00020"
    Public Const XML_KNC00020_TAG As String = "KNC00020"
    Public Const XML_KNC00030_TAG As String = "KNC00030"
    Public Const XML_KNC00040_TAG As String = "KNC00040"
    Public Const XML_KNC00050_TAG As String = "KNC00050"
    Public Const XML_JOUTOSHOTOKU_UCHIWAKE_ROOT As String = "JOUTO_SOUGOU"
    ''' <summary>
    ''' The identifier reads FIRIGANA, but the string, which is what appears in the XML, is
    ''' "FURIGANA".
    ''' </summary>
    Public Const XML_FIRIGANA_TAG As String = "FURIGANA"
    Public Const XML_TELEPHONE_TAG As String = "TELEPHONE"
    Public Const XML_OCCUPATION_TAG As String = "OCCUPATION"
    Public Const XML_TAXACCOUNTANT_TAG As String = "TAXACCOUNTANT"
    Public Const XML_TAXACCOUNTANT_TELEPHONE_TAG As String = "TAXACCOUNTANT_TELEPHONE"
    ''' <summary>
    ''' A hyphen is a valid XML name character after the first position, so "KOC020-1" is a legal
    ''' element name.
    ''' </summary>
    Public Const XML_JOUTOSHOTOKU_UCHIWAKE_1PAGE_ROOT As String = "KOC020-1"
    Public Const XML_EBD00020_TAG As String = "EBD00020"
    Public Const XML_EBD00030_TAG As String = "EBD00030"
    Public Const XML_EBD00040_TAG As String = "EBD00040"
    Public Const XML_EBD00050_TAG As String = "EBD00050"
    Public Const XML_EBD00060_TAG As String = "EBD00060"
    Public Const XML_EBD00110_TAG As String = "EBD00110"
    Public Const XML_EBD00120_TAG As String = "EBD00120"
    Public Const XML_EBD00130_TAG As String = "EBD00130"
    Public Const XML_EBD00140_TAG As String = "EBD00140"
    Public Const XML_EBD00150_TAG As String = "EBD00150"
    Public Const XML_EBD00160_TAG As String = "EBD00160"
    Public Const XML_EBD00220_TAG As String = "EBD00220"
    Public Const XML_EBD00230_TAG As String = "EBD00230"
    Public Const XML_EBD00240_TAG As String = "EBD00240"
    Public Const XML_EBD00250_TAG As String = "EBD00250"
    Public Const XML_EBD00260_TAG As String = "EBD00260"
    Public Const XML_EBD00300_TAG As String = "EBD00300"
    Public Const XML_EBD00320_TAG As String = "EBD00320"
    Public Const XML_EBD00330_ATTR_TAG As String = "EBD00330"
    Public Const XML_EBD00330_TAG As String = "EBD00330"
    Public Const XML_EBD00340_TAG As String = "EBD00340"
    Public Const XML_EBD00360_TAG As String = "EBD00360"
    Public Const XML_EBD00370_TAG As String = "EBD00370"
    Public Const XML_EBD00400_TAG As String = "EBD00400"
    Public Const XML_EBE00040_TAG As String = "EBE00040"
    Public Const XML_EBE00050_TAG As String = "EBE00050"
    Public Const XML_EBE00060_TAG As String = "EBE00060"
    Public Const XML_EBE00070_TAG As String = "EBE00070"
    Public Const XML_EBE00080_TAG As String = "EBE00080"
    Public Const XML_EBE00090_ATTR_TAG As String = "EBE00090"
    Public Const XML_EBE00090_TAG As String = "EBE00090"
    Public Const XML_EBE00110_TAG As String = "EBE00110"
    Public Const XML_EBE00120_TAG As String = "EBE00120"
    Public Const XML_EBE00130_TAG As String = "EBE00130"
    Public Const XML_EBE00140_TAG As String = "EBE00140"
    Public Const XML_EBE00150_TAG As String = "EBE00150"
    Public Const XML_EBE00210_TAG As String = "EBE00210"
    Public Const XML_EBE00220_TAG As String = "EBE00220"
    Public Const XML_EBE00240_TAG As String = "EBE00240"
    Public Const XML_EBE00250_TAG As String = "EBE00250"
    Public Const XML_EBF00010_TAG As String = "EBF00010"
    Public Const XML_EBF00020_ATTR_TAG As String = "EBF00020"
    Public Const XML_EBF00020_TAG As String = "EBF00020"
    Public Const XML_EBF00040_TAG As String = "EBF00040"
    Public Const XML_EBF00050_TAG As String = "EBF00050"
    Public Const XML_EBF00060_TAG As String = "EBF00060"
    Public Const XML_EBF00070_TAG As String = "EBF00070"
    Public Const XML_EBF00080_TAG As String = "EBF00080"
    Public Const XML_EBG00030_TAG As String = "EBG00030"
    Public Const XML_EBG00040_TAG As String = "EBG00040"
    Public Const XML_EBG00050_TAG As String = "EBG00050"
    Public Const XML_EBG00060_TAG As String = "EBG00060"
    Public Const XML_EBG00070_TAG As String = "EBG00070"
    Public Const XML_EBG00080_TAG As String = "EBG00080"
    Public Const XML_EBG00100_TAG As String = "EBG00100"
    Public Const XML_EBG00120_TAG As String = "EBG00120"
    Public Const XML_EBG00130_TAG As String = "EBG00130"
    Public Const XML_EBG00140_TAG As String = "EBG00140"
    Public Const XML_EBG00150_TAG As String = "EBG00150"
    Public Const XML_EBG00160_TAG As String = "EBG00160"
    Public Const XML_EBG00170_TAG As String = "EBG00170"
    Public Const XML_EBG00178_TAG As String = "EBG00178"
    Public Const XML_EBG00180_TAG As String = "EBG00180"
    Public Const XML_EBG00185_TAG As String = "EBG00185"
    Public Const XML_EBG00190_TAG As String = "EBG00190"
    Public Const XML_EBG00195_TAG As String = "EBG00195"
    Public Const XML_EBG00220_TAG As String = "EBG00220"
    Public Const XML_EBG00230_TAG As String = "EBG00230"
    Public Const XML_EBG00240_TAG As String = "EBG00240"
    Public Const XML_EBG00250_TAG As String = "EBG00250"
    Public Const XML_EBG00260_TAG As String = "EBG00260"
    Public Const XML_EBG00270_TAG As String = "EBG00270"
    Public Const XML_EBG00290_TAG As String = "EBG00290"
    Public Const XML_EBG00310_TAG As String = "EBG00310"
    Public Const XML_EBG00320_TAG As String = "EBG00320"
    Public Const XML_EBG00330_TAG As String = "EBG00330"
    Public Const XML_EBG00340_TAG As String = "EBG00340"
    Public Const XML_EBG00350_TAG As String = "EBG00350"
    Public Const XML_EBG00370_TAG As String = "EBG00370"
    Public Const XML_EBG00390_TAG As String = "EBG00390"
    Public Const XML_EBG00400_TAG As String = "EBG00400"
    Public Const XML_EBG00410_TAG As String = "EBG00410"
    Public Const XML_EBG00420_TAG As String = "EBG00420"
    Public Const XML_EBG00430_TAG As String = "EBG00430"
    Public Const XML_JOUTOSHOTOKU_UCHIWAKE_2PAGE_ROOT As String = "KOC020-2"
    Public Const XML_EBH00020_TAG As String = "EBH00020"
    Public Const XML_EBH00030_ATTR_TAG As String = "EBH00030"
    Public Const XML_EBH00030_TAG As String = "EBH00030"
    Public Const XML_EBH00040_TAG As String = "EBH00040"
    Public Const XML_EBH00050_TAG As String = "EBH00050"
    Public Const XML_EBH00060_TAG As String = "EBH00060"
    Public Const XML_EBH00070_TAG As String = "EBH00070"
    Public Const XML_EBH00080_TAG As String = "EBH00080"
    Public Const XML_EBH00090_TAG As String = "EBH00090"
    Public Const XML_EBH00210_TAG As String = "EBH00210"
    Public Const XML_EBH00220_ATTR_TAG As String = "EBH00220"
    Public Const XML_EBH00220_TAG As String = "EBH00220"
    Public Const XML_EBH00240_TAG As String = "EBH00240"
    Public Const XML_EBH00250_TAG As String = "EBH00250"
    Public Const XML_EBH00260_TAG As String = "EBH00260"
    Public Const XML_EBH00270_TAG As String = "EBH00270"
    Public Const XML_EBH00280_TAG As String = "EBH00280"
    Public Const XML_EBI00020_TAG As String = "EBI00020"
    Public Const XML_EBI00030_TAG As String = "EBI00030"
    Public Const XML_EBI00040_TAG As String = "EBI00040"
    Public Const XML_EBI00050_TAG As String = "EBI00050"
    Public Const XML_EBI00060_TAG As String = "EBI00060"
    Public Const XML_EBI00070_TAG As String = "EBI00070"
    Public Const XML_EBI00090_TAG As String = "EBI00090"
    Public Const XML_EBI00100_TAG As String = "EBI00100"
    Public Const XML_EBI00110_TAG As String = "EBI00110"
    Public Const XML_EBI00120_TAG As String = "EBI00120"
    Public Const XML_EBI00130_TAG As String = "EBI00130"
    Public Const XML_EBI00140_TAG As String = "EBI00140"
    Public Const XML_EBI00210_TAG As String = "EBI00210"
    Public Const XML_EBI00220_TAG As String = "EBI00220"
    Public Const XML_EBI00230_TAG As String = "EBI00230"
    Public Const XML_EBI00240_TAG As String = "EBI00240"
    Public Const XML_EBI00250_TAG As String = "EBI00250"
    Public Const XML_EBI00260_TAG As String = "EBI00260"
    Public Const XML_EBI00280_TAG As String = "EBI00280"
    Public Const XML_EBI00290_TAG As String = "EBI00290"
    Public Const XML_EBI00300_TAG As String = "EBI00300"
    Public Const XML_EBI00310_TAG As String = "EBI00310"
    Public Const XML_EBI00320_TAG As String = "EBI00320"
    Public Const XML_EBI00330_TAG As String = "EBI00330"
    ''' <summary>
    ''' The JOIN_ paths are relative XPath expressions with no leading "/". They are resolved from a
    ''' context node whose children include the section elements.
    ''' </summary>
    Public Const JOIN_XML_IRYOUHI_KOUJO_TAG As String = "IRYOUHI/IRYOUHI_KOUJOGAKU"
    ''' <summary>
    ''' Each path equals the section root, page root and tag joined by "/". For example, this one is
    ''' XML_IRYOUHI_ROOT &amp; "/" &amp; XML_IRYOUHI_1PAGE_ROOT &amp; "/" &amp; XML_DHE00010_TAG.
    ''' Since it is written as a literal, renaming one of those tags means editing this string too.
    ''' </summary>
    Public Const JOIN_XML_DHE00010_TAG As String = "IRYOUHI/KOB560/DHE00010"
    Public Const JOIN_XML_DHE00020_TAG As String = "IRYOUHI/KOB560/DHE00020"
    Public Const JOIN_XML_DHE00030_TAG As String = "IRYOUHI/KOB560/DHE00030"
    Public Const JOIN_XML_DHD00040_TAG As String = "IRYOUHI/KOB560/DHD00040"
    Public Const JOIN_XML_DHD00060_TAG As String = "IRYOUHI/KOB560/DHD00060"
    Public Const JOIN_XML_SELF_KOUJO_TAG As String = "SELF_MEDICATION/SELF_KOUJOGAKU"
    Public Const JOIN_XML_KMC00020_TAG As String = "SELF_MEDICATION/KOB570/KMC00020"
    Public Const JOIN_XML_KMC00030_TAG As String = "SELF_MEDICATION/KOB570/KMC00030"
    Public Const JOIN_XML_KMC00040_TAG As String = "SELF_MEDICATION/KOB570/KMC00040"
    Public Const JOIN_XML_KMC00050_TAG As String = "SELF_MEDICATION/KOB570/KMC00050"
    Public Const JOIN_XML_KMC00060_TAG As String = "SELF_MEDICATION/KOB570/KMC00060"
    Public Const JOIN_XML_KMC00080_TAG As String = "SELF_MEDICATION/KOB570/KMC00080"
    Public Const JOIN_XML_KMC00090_TAG As String = "SELF_MEDICATION/KOB570/KMC00090"
    Public Const JOIN_XML_KMC00100_TAG As String = "SELF_MEDICATION/KOB570/KMC00100"
    ''' <summary>
    ''' In XPath 1.0, "KOC020-1" inside a location step is read as one name, because hyphens are
    ''' name characters there; it is not parsed as a subtraction.
    ''' </summary>
    Public Const JOIN_XML_EBD00020_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00020"
    Public Const JOIN_XML_EBD00030_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00030"
    Public Const JOIN_XML_EBD00040_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00040"
    Public Const JOIN_XML_EBD00050_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00050"
    Public Const JOIN_XML_EBD00060_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00060"
    Public Const JOIN_XML_EBD00110_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00110"
    Public Const JOIN_XML_EBD00120_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00120"
    Public Const JOIN_XML_EBD00130_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00130"
    Public Const JOIN_XML_EBD00140_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00140"
    Public Const JOIN_XML_EBD00150_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00150"
    Public Const JOIN_XML_EBD00160_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00160"
    Public Const JOIN_XML_EBD00220_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00220"
    Public Const JOIN_XML_EBD00230_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00230"
    Public Const JOIN_XML_EBD00240_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00240"
    Public Const JOIN_XML_EBD00250_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00250"
    Public Const JOIN_XML_EBD00260_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00260"
    Public Const JOIN_XML_EBD00300_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00300"
    Public Const JOIN_XML_EBD00360_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00360"
    Public Const JOIN_XML_EBD00370_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00370"
    Public Const JOIN_XML_EBD00400_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBD00400"
    Public Const JOIN_XML_EBE00040_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00040"
    Public Const JOIN_XML_EBE00050_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00050"
    Public Const JOIN_XML_EBE00060_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00060"
    Public Const JOIN_XML_EBE00070_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00070"
    Public Const JOIN_XML_EBE00150_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00150"
    Public Const JOIN_XML_EBE00210_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00210"
    Public Const JOIN_XML_EBE00220_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00220"
    Public Const JOIN_XML_EBE00240_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00240"
    Public Const JOIN_XML_EBE00250_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBE00250"
    Public Const JOIN_XML_EBF00080_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBF00080"
    Public Const JOIN_XML_EBG00030_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00030"
    Public Const JOIN_XML_EBG00040_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00040"
    Public Const JOIN_XML_EBG00050_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00050"
    Public Const JOIN_XML_EBG00060_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00060"
    Public Const JOIN_XML_EBG00070_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00070"
    Public Const JOIN_XML_EBG00080_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00080"
    Public Const JOIN_XML_EBG00100_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00100"
    Public Const JOIN_XML_EBG00120_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00120"
    Public Const JOIN_XML_EBG00130_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00130"
    Public Const JOIN_XML_EBG00140_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00140"
    Public Const JOIN_XML_EBG00150_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00150"
    Public Const JOIN_XML_EBG00160_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00160"
    Public Const JOIN_XML_EBG00170_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00170"
    Public Const JOIN_XML_EBG00178_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00178"
    Public Const JOIN_XML_EBG00180_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00180"
    Public Const JOIN_XML_EBG00185_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00185"
    Public Const JOIN_XML_EBG00190_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00190"
    Public Const JOIN_XML_EBG00195_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00195"
    Public Const JOIN_XML_EBG00220_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00220"
    Public Const JOIN_XML_EBG00230_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00230"
    Public Const JOIN_XML_EBG00240_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00240"
    Public Const JOIN_XML_EBG00250_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00250"
    Public Const JOIN_XML_EBG00260_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00260"
    Public Const JOIN_XML_EBG00270_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00270"
    Public Const JOIN_XML_EBG00290_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00290"
    Public Const JOIN_XML_EBG00310_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00310"
    Public Const JOIN_XML_EBG00320_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00320"
    Public Const JOIN_XML_EBG00330_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00330"
    Public Const JOIN_XML_EBG00340_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00340"
    Public Const JOIN_XML_EBG00350_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00350"
    Public Const JOIN_XML_EBG00370_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00370"
    Public Const JOIN_XML_EBG00390_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00390"
    Public Const JOIN_XML_EBG00400_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00400"
    Public Const JOIN_XML_EBG00410_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00410"
    Public Const JOIN_XML_EBG00420_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00420"
    Public Const JOIN_XML_EBG00430_TAG As String = "JOUTO_SOUGOU/KOC020-1/EBG00430"
    ''' <summary>
    ''' The remaining paths point into the second page container, KOC020-2, of the same section.
    ''' </summary>
    Public Const JOIN_XML_EBH00280_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBH00280"
    Public Const JOIN_XML_EBI00020_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00020"
    Public Const JOIN_XML_EBI00030_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00030"
    Public Const JOIN_XML_EBI00040_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00040"
    Public Const JOIN_XML_EBI00050_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00050"
    Public Const JOIN_XML_EBI00060_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00060"
    Public Const JOIN_XML_EBI00070_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00070"
    Public Const JOIN_XML_EBI00090_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00090"
    Public Const JOIN_XML_EBI00100_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00100"
    Public Const JOIN_XML_EBI00110_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00110"
    Public Const JOIN_XML_EBI00120_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00120"
    Public Const JOIN_XML_EBI00130_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00130"
    Public Const JOIN_XML_EBI00140_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00140"
    Public Const JOIN_XML_EBI00210_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00210"
    Public Const JOIN_XML_EBI00220_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00220"
    Public Const JOIN_XML_EBI00230_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00230"
    Public Const JOIN_XML_EBI00240_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00240"
    Public Const JOIN_XML_EBI00250_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00250"
    Public Const JOIN_XML_EBI00260_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00260"
    Public Const JOIN_XML_EBI00280_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00280"
    Public Const JOIN_XML_EBI00290_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00290"
    Public Const JOIN_XML_EBI00300_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00300"
    Public Const JOIN_XML_EBI00310_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00310"
    Public Const JOIN_XML_EBI00320_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00320"
    Public Const JOIN_XML_EBI00330_TAG As String = "JOUTO_SOUGOU/KOC020-2/EBI00330"
    ''' <summary>
    ''' A bare file name with no folder part. It resolves against whatever directory it is combined
    ''' with, or the current directory if none is given.
    ''' </summary>
    Public Const LOG_FILE_NAME As String = "IryouhiMeisai.log"

    ''' <summary>
    ''' Shared arrays, not constants. Any code can assign to their elements, and the change is then
    ''' seen by every later reader. The two-dimensional tables have one row per entry and four
    ''' columns in GENGO_INDEX..DAY_INDEX order, while the one-dimensional tables have one name per
    ''' entry.
    ''' </summary>
    Public Shared MoneyReceiptsTable1(,) As String = {{"ComboDaikinGengo1", "TBDaikinYear1", "TBDaikinMonth1", "TBDaikinDay1"}, {"ComboDaikinGengo2", "TBDaikinYear2", "TBDaikinMonth2", "TBDaikinDay2"}, {"ComboDaikinGengo3", "TBDaikinYear3", "TBDaikinMonth3", "TBDaikinDay3"}}
    Public Shared MoneyReceiptsTable2() As String = {"TBDaikinMoney1", "TBDaikinMoney2", "TBDaikinMoney3"}
    ''' <summary>
    ''' These name suffixes start at 2, not 1, so index 0 maps to "TBBuyKind2" and index 2 maps to
    ''' "TBBuyKind4".
    ''' </summary>
    Public Shared KounyuDaikinHiyouAddTable1() As String = {"TBBuyKind2", "TBBuyKind3", "TBBuyKind4"}
    Public Shared KounyuDaikinHiyouAddTable2() As String = {"TBBuyAddress2", "TBBuyAddress3", "TBBuyAddress4"}
    Public Shared KounyuDaikinHiyouAddTable3() As String = {"TBBuyName2", "TBBuyName3", "TBBuyName4"}
    Public Shared KounyuDaikinHiyouAddTable4(,) As String = {{"ComboBuyGengo2", "TBBuyYear2", "TBBuyMonth2", "TBBuyDay2"}, {"ComboBuyGengo3", "TBBuyYear3", "TBBuyMonth3", "TBBuyDay3"}, {"ComboBuyGengo4", "TBBuyYear4", "TBBuyMonth4", "TBBuyDay4"}}
    Public Shared KounyuDaikinHiyouAddTable5() As String = {"TBBuyMoney2", "TBBuyMoney3", "TBBuyMoney4"}
    ''' <summary>
    ''' Here the suffix is index + 1, so index 0 maps to "TBPayKind1".
    ''' </summary>
    Public Shared JoutoHiyouTable1() As String = {"TBPayKind1", "TBPayKind2", "TBPayKind3"}
    Public Shared JoutoHiyouTable2() As String = {"TBPayAddress1", "TBPayAddress2", "TBPayAddress3"}
    Public Shared JoutoHiyouTable3() As String = {"TBPayName1", "TBPayName2", "TBPayName3"}
    Public Shared JoutoHiyouTable4(,) As String = {{"ComboPayGengo1", "TBPayYear1", "TBPayMonth1", "TBPayDay1"}, {"ComboPayGengo2", "TBPayYear2", "TBPayMonth2", "TBPayDay2"}, {"ComboPayGengo3", "TBPayYear3", "TBPayMonth3", "TBPayDay3"}}
    Public Shared JoutoHiyouTable5() As String = {"TBPayMoney1", "TBPayMoney2", "TBPayMoney3"}
    ''' <summary>
    ''' KaikaeShisan tables have two entries each. Tables 5 to 7 are two-dimensional with the same
    ''' four-column layout as the other date tables.
    ''' </summary>
    Public Shared KaikaeShisanTable1() As String = {"TBChgLocation1", "TBChgLocation2"}
    Public Shared KaikaeShisanTable2() As String = {"TBChgKind1", "TBChgKind2"}
    Public Shared KaikaeShisanTable3() As String = {"TBChgQuantity1", "TBChgQuantity2"}
    Public Shared KaikaeShisanTable4() As String = {"TBChgUse1", "TBChgUse2"}
    Public Shared KaikaeShisanTable5(,) As String = {{"ComboChgKeiyakuGengo1", "TBChgKeiyakuYear1", "TBChgKeiyakuMonth1", "TBChgKeiyakuDay1"}, {"ComboChgKeiyakuGengo2", "TBChgKeiyakuYear2", "TBChgKeiyakuMonth2", "TBChgKeiyakuDay2"}}
    Public Shared KaikaeShisanTable6(,) As String = {{"ComboChgShutokuGengo1", "TBChgShutokuYear1", "TBChgShutokuMonth1", "TBChgShutokuDay1"}, {"ComboChgShutokuGengo2", "TBChgShutokuYear2", "TBChgShutokuMonth2", "TBChgShutokuDay2"}}
    Public Shared KaikaeShisanTable7(,) As String = {{"ComboChgShiyouGengo1", "TBChgShiyouYear1", "TBChgShiyouMonth1", "TBChgShiyouDay1"}, {"ComboChgShiyouGengo2", "TBChgShiyouYear2", "TBChgShiyouMonth2", "TBChgShiyouDay2"}}
    Public Shared ShisanKounyuDaikinTable1() As String = {"TBChgContent1", "TBChgContent2", "TBChgContent3", "TBChgContent4"}
    Public Shared ShisanKounyuDaikinTable2() As String = {"TBChgAddress1", "TBChgAddress2", "TBChgAddress3", "TBChgAddress4"}
    Public Shared ShisanKounyuDaikinTable3() As String = {"TBChgName1", "TBChgName2", "TBChgName3", "TBChgName4"}
    ''' <summary>
    ''' Column 0 names here lack "Gengo" ("ComboChgShiharai1"), but they still occupy the
    ''' GENGO_INDEX position.
    ''' </summary>
    Public Shared ShisanKounyuDaikinTable4(,) As String = {{"ComboChgShiharai1", "TBChgShiharaiYear1", "TBChgShiharaiMonth1", "TBChgShiharaiDay1"}, {"ComboChgShiharai2", "TBChgShiharaiYear2", "TBChgShiharaiMonth2", "TBChgShiharaiDay2"}, {"ComboChgShiharai3", "TBChgShiharaiYear3", "TBChgShiharaiMonth3", "TBChgShiharaiDay3"}, {"ComboChgShiharai4", "TBChgShiharaiYear4", "TBChgShiharaiMonth4", "TBChgShiharaiDay4"}}
    Public Shared ShisanKounyuDaikinTable5() As String = {"TBChgShiharaiMoney1", "TBChgShiharaiMoney2", "TBChgShiharaiMoney3", "TBChgShiharaiMoney4"}

    ''' <summary>
    ''' The private constructor keeps code outside the class from creating instances. Const members
    ''' are implicitly Shared and the arrays are declared Shared, so everything is reached through
    ''' the class name, as in IMConst.EXT_XML.
    ''' </summary>
    Private Sub New()
    End Sub
End Class

' Persists the application's state as XML in two kinds of file. The settings file has an
' IryouhiMeisai root with a single XmlFileOpenPath child that remembers the last data-file path.
' The data file has an IRYOUHI_MEISAI root and mirrors MainWindow.iryouhiDTO. ConfFileExist and
' ConfFileRead wrap SaveConfXml and ReadConfXml, turning their Boolean and 0/1/2 results into
' user-facing messages and rewriting the settings file when it cannot be read. SaveXml builds the
' IRYOUHI, SELF_MEDICATION and JOUTO_SOUGOU sections from the shared DTO plus a few text boxes on
' MainWindow's child forms, and ReadXml parses the same tag names back into a fresh DTO. Both
' readers first pass the file through xmlParserCheck, and string fields go through Sanitize on the
' way out and DecSanitize on the way in.
Imports System.IO
Imports System.Xml

''' <summary>
''' Declares no fields of its own; every method reads or writes shared members of MainWindow.
''' Callers must therefore have MainWindow.iryouhiDTO and, for saving, the iryouhiChild and
''' selfMedicChild forms in place before SaveXml runs. They must also expect ReadXml to replace the
''' shared DTO and ReadConfXml to overwrite the lastTimeUsed path fields on MainWindow.
''' </summary>
Public Class XmlProc
    ''' <summary>
    ''' 環境設定ファイル存在チェック
    ''' </summary>
    ''' <param name="FilePath"></param>
    ''' <returns></returns>
    Public Function ConfFileExist(Optional ByVal FilePath As String = "") As String
        ' An empty return value means success: either the settings file was already there, or
        ' SaveConfXml created it. When the file already exists it is left untouched and FilePath
        ' is ignored entirely. With the default FilePath, the new file gets an XmlFileOpenPath
        ' element with no text, which ReadConfXml later reads back as an empty path and so leaves
        ' the directory and name fields alone.
        Dim ErrMsg As String = ""

        ' File.Exists only decides whether to create the file. An existing but unreadable or
        ' foreign file passes this test unchanged and is dealt with later, when ConfFileRead calls
        ' ReadConfXml and gets a non-zero code back.
        If Not File.Exists(MainWindow.IryohiMeisaiConfFileName) Then
            If Not SaveConfXml(MainWindow.IryohiMeisaiConfFileName, FilePath) Then
                ' SaveConfXml logs its own exception and reports only False, so the message built
                ' here names the file but not the cause; the details are only in the log written
                ' by LogProc.
                ErrMsg = MainWindow.IryohiMeisaiConfFileName + "ファイル作成時にエラーが発生しました。"
            End If
        End If

        Return ErrMsg
    End Function

    ''' <summary>
    ''' 環境設定ファイル読み込み
    ''' </summary>
    ''' <param name="CallerNum"></param>
    ''' <returns></returns>
    Public Function ConfFileRead(ByVal CallerNum As Integer) As String
        ' Returns an empty string when ReadConfXml gives 0. Otherwise the text depends on
        ' CallerNum: 2 and 3 select their own messages and every other value, including 0 and
        ' negative numbers, selects the generic one. Codes 1 (the parser check failed) and 2 (the
        ' root name is wrong) produce identical texts for the same caller. For example, CallerNum
        ' 3 with code 2 yields the message that ends by announcing the application will close.
        Dim ErrMsg As String = ""

        ' ReadConfXml has side effects: on code 0 it has already set the lastTimeUsed path fields
        ' on MainWindow before control returns here. It can also throw rather than return a code,
        ' for example when the file cannot be opened or the XmlFileOpenPath element is absent.
        ' Nothing in this method catches that, so the exception reaches the caller of
        ' ConfFileRead.
        Dim Cd As Integer = ReadConfXml(MainWindow.IryohiMeisaiConfFileName)
        '環境設定ファイル異常
        If Cd = 1 Then

            If CallerNum = 2 Then
                ErrMsg = "プログラムがデータを確認できませんでした。" + _
                       "新規にデータファイルを作成します。" + vbCrLf + _
                       "（データファイルを作成済みの場合は「ファイル」→「ファイル選択」より該当のデータを参照してください。）"
            ElseIf CallerNum = 3 Then
                ErrMsg = "環境設定ファイルを読み込みできません。新規データファイルとして保存を試行しましたが処理を継続することができません。" + vbCrLf + _
                       "アプリケーションを終了します。"
            Else
                ' Reached for any CallerNum other than 2 and 3, so a new caller number gets this
                ' generic text unless a branch is added for it.
                ErrMsg = "環境設定ファイルを読み込みできません。新規データファイルとして保存します。"
            End If
            '環境設定ルートノード異常
        ElseIf Cd = 2 Then

            ' Same three-way choice as for code 1. The two blocks hold identical texts, so a
            ' change to one message usually needs the same change in the other to keep both
            ' failure codes consistent.
            If CallerNum = 2 Then
                ErrMsg = "プログラムがデータを確認できませんでした。" + _
                       "新規にデータファイルを作成します。" + vbCrLf + _
                       "（データファイルを作成済みの場合は「ファイル」→「ファイル選択」より該当のデータを参照してください。）"
            ElseIf CallerNum = 3 Then
                ErrMsg = "環境設定ファイルを読み込みできません。新規データファイルとして保存を試行しましたが処理を継続することができません。" + vbCrLf + _
                       "アプリケーションを終了します。"
            Else
                ErrMsg = "環境設定ファイルを読み込みできません。新規データファイルとして保存します。"
            End If
        End If
        '異常時は読み込みは行わず、データファイルは新規作成とし、アプリケーション終了時に上書き保存する
        If Cd <> 0 Then
            ' Any non-zero code overwrites the settings file with an empty XmlFileOpenPath, so the
            ' remembered path is lost and the next ReadConfXml on this file returns 0 with an
            ' empty path. The Boolean from SaveConfXml is discarded here; a failed rewrite leaves
            ' only the log entry that SaveConfXml writes. The message in ErrMsg is returned either
            ' way.
            SaveConfXml(MainWindow.IryohiMeisaiConfFileName, "")
        End If

        Return ErrMsg
    End Function

    ''' <summary>
    ''' 環境設定ファイル書き込み
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <param name="FileOpenPath"></param>
    ''' <returns></returns>
    Public Function SaveConfXml(ByVal FileName As String, ByVal FileOpenPath As String) As Boolean
        ' Builds a fresh document on every call and overwrites FileName, so any other content in
        ' an existing settings file is dropped. Returns True only after Document.Save completes;
        ' any exception inside the Try, including a failing Save, is logged and turned into False.
        Dim Cb As Boolean

        ' Only the encoding's WebName is used, to fill the declaration. XmlDocument.Save to a path
        ' takes its output encoding from the document's declaration, so code page 65001 here
        ' decides how the bytes on disk are encoded.
        Dim NewEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding(65001)
        Dim Document As XmlDocument = New XmlDocument()

        Dim Declaration As XmlDeclaration = Document.CreateXmlDeclaration( _
            "1.0", _
            NewEnc.WebName, _
            Nothing)
        ' The root name must stay IryouhiMeisai: ReadConfXml compares the loaded root against that
        ' exact string and reports code 2 on any mismatch, which in turn makes ConfFileRead
        ' rewrite the file.
        Dim RootElement As XmlElement = Document.CreateElement("IryouhiMeisai")

        Try
            Dim LastProgName As XmlElement = Document.CreateElement("XmlFileOpenPath")
            ' An empty FileOpenPath leaves the element without a text node, producing an empty
            ' element rather than omitting it. ReadConfXml reads InnerText from this element
            ' without a presence check, so it has to exist even when there is no path to remember.
            If Not "".Equals(FileOpenPath) Then
                Dim Text As XmlText = Document.CreateTextNode(FileOpenPath)
                LastProgName.AppendChild(Text)
            End If

            RootElement.AppendChild(LastProgName)

            ' XML requires the declaration to come before everything else in the document, so it
            ' is appended first and the root element second.
            Document.AppendChild(Declaration)
            Document.AppendChild(RootElement)
            Document.Save(FileName)

        Catch ex As Exception
            ' Errors are logged rather than rethrown; callers such as ConfFileExist see only the
            ' False result.
            LogProc.WriteLog("システムエラーが発生しました。", ex)
            Return False
        End Try

        Cb = True
        Return Cb
    End Function

    ''' <summary>
    ''' 環境設定ファイル読み込み
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    Public Function ReadConfXml(ByVal FileName As String) As Integer
        ' Returns 0 when the file parsed and its root is IryouhiMeisai, 1 when xmlParserCheck
        ' reported any error, and 2 for a parsable file with some other root. Only a 0 result
        ' touches MainWindow. lastTimeUsedXMLFileFullPath then always receives the stored text,
        ' while the directory and file-name fields change only when that text is non-empty and
        ' otherwise keep whatever they held before.
        Const LastProgName As String = "IryouhiMeisai"

        Dim xdoc As New System.Xml.XmlDocument
        Dim rootElem As System.Xml.XmlElement


        Dim Cnt As Integer = 0

        ' xmlParserCheck returns the exception message or an empty string, and a non-empty result
        ' stops here before XmlDocument.Load, so a malformed file never reaches Load.
        ' xmlParserCheck opens the file before its own Try, so a missing file throws out of that
        ' call instead of producing code 1.
        If Not "".Equals(xmlParserCheck(FileName)) Then
            Cnt = 1
            Return Cnt
        Else
            ' Clearing XmlResolver stops Load from fetching external resources such as a
            ' referenced DTD, matching the reader settings used in xmlParserCheck for the first
            ' pass over the same file.
            xdoc.XmlResolver = Nothing
            xdoc.Load(FileName)
            rootElem = xdoc.DocumentElement
            'ルートの名称が一致しない場合
            If Not LastProgName.Equals(rootElem.Name) Then
                Cnt = 2
                Return Cnt
            End If

            '前回入力したファイルパス
            MainWindow.lastTimeUsedXMLFileFullPath = rootElem.SelectSingleNode("XmlFileOpenPath").InnerText
            ' SelectSingleNode returns Nothing if XmlFileOpenPath is missing, and reading
            ' InnerText then throws; files from SaveConfXml always contain the element. Example: a
            ' stored value of D:\work\meisai.xml gives a directory of D:\work and a name of
            ' meisai, without its extension.
            If Not "".Equals(MainWindow.lastTimeUsedXMLFileFullPath) Then
                MainWindow.lastTimeUsedXMLFilePath = Path.GetDirectoryName(MainWindow.lastTimeUsedXMLFileFullPath)
                MainWindow.lastTimeUsedXMLFileName = Path.GetFileNameWithoutExtension(MainWindow.lastTimeUsedXMLFileFullPath)
            End If

            ' Reaching this point means code 0, since Cnt is still at its initial value.
            Return Cnt
        End If
    End Function
    ''' <summary>
    ''' データファイル書き込み
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    Public Function SaveXml(ByVal FileName As String) As Boolean
        ' Serialises MainWindow.iryouhiDTO into the data file and returns True only after both the
        ' save and the follow-up CommonProc call succeed; any exception is logged and yields
        ' False. The method also writes back into the DTO: four Str flags become an empty string
        ' when their tag is emitted and NotTag when it is skipped, matching what ReadXml sets for
        ' the same tags. Values come from the DTO, but several tags are gated on text boxes of the
        ' child forms.
        Const NewEnc As Integer = 932

        ' Scratch holder for the REPEAT element being built. Every repeating section resizes it
        ' with ReDim Preserve and overwrites the slot. Once an element has been appended to the
        ' tree, its slot is no longer needed. The array stays Nothing if no section has rows.
        Dim Kob560ElementArray() As XmlElement

        Try

            '新しいエンコーディングを指定
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(NewEnc)
            'XmlDocumentオブジェクトの作成
            Dim doc As System.Xml.XmlDocument = New System.Xml.XmlDocument()

            Dim dec As System.Xml.XmlDeclaration = doc.CreateXmlDeclaration( _
                "1.0", _
                enc.WebName, _
                 Nothing)

            'ルートエレメントの作成
            Dim rtElem As System.Xml.XmlElement = doc.CreateElement("IRYOUHI_MEISAI")
            ' Every container is created up front whether or not it will be used. IRYOUHI,
            ' SELF_MEDICATION and JOUTO_SOUGOU are attached to the root unconditionally at the
            ' end. The KOB containers are attached only when the code below finds content for
            ' them, and KOC020-1 and KOC020-2 whenever Year is 2000 or later.
            Dim irayouhiElem As System.Xml.XmlElement = doc.CreateElement("IRYOUHI")
            ' KOB560 takes the summary amounts and the first medical rows, up to 16, under
            ' DHC00010. Rows from index 16 on go to KOB565 with KLC tag names in place of DHC.
            Dim kob560Elem As System.Xml.XmlElement = doc.CreateElement("KOB560")
            Dim dhc00010Elem As System.Xml.XmlElement = doc.CreateElement("DHC00010")
            Dim kob565Elem As System.Xml.XmlElement = doc.CreateElement("KOB565")
            Dim klc00010Elem As System.Xml.XmlElement = doc.CreateElement("KLC00010")
            ' SELF_MEDICATION mirrors IRYOUHI. KOB570 takes the KMC cost fields and up to 18 rows
            ' under KMD00010, and KOB575 takes the remaining rows under KNC00010.
            Dim selfMedicElem As System.Xml.XmlElement = doc.CreateElement("SELF_MEDICATION")
            Dim kob570Elem As System.Xml.XmlElement = doc.CreateElement("KOB570")
            Dim kmd00010Elem As System.Xml.XmlElement = doc.CreateElement("KMD00010")
            Dim kob575Elem As System.Xml.XmlElement = doc.CreateElement("KOB575")
            Dim knc00010Elem As System.Xml.XmlElement = doc.CreateElement("KNC00010")

            ' JOUTO_SOUGOU receives KOC020-1 and KOC020-2. The EBD, EBE, EBF and EBH containers
            ' created next hold each part's repeating rows inside those two elements.
            Dim jtshiElem As XmlElement = doc.CreateElement("JOUTO_SOUGOU")
            Dim koc020_1Elem As XmlElement = doc.CreateElement("KOC020-1")
            Dim ebd00320Elem As XmlElement = doc.CreateElement("EBD00320")
            Dim ebe00080Elem As XmlElement = doc.CreateElement("EBE00080")
            Dim ebf00010Elem As XmlElement = doc.CreateElement("EBF00010")
            Dim koc020_2Elem As XmlElement = doc.CreateElement("KOC020-2")
            Dim ebh00020Elem As XmlElement = doc.CreateElement("EBH00020")
            Dim ebh00210Elem As XmlElement = doc.CreateElement("EBH00210")

            ' elem and elemText are reused for every simple tag: each pair is created, filled and
            ' appended before being reassigned, so the previous element is already in the tree.
            ' maxLength is reused too, first for the medical cap and later for the self-medication
            ' cap.
            Dim elem As XmlElement, elemText As XmlText
            Dim maxLength As Integer
            ' Year 2000 or later is the only condition for writing real content. For any smaller
            ' Year, such as 0, the Else branch at the end writes just empty YEAR and NAME tags.
            ' IRYOUHI, SELF_MEDICATION and JOUTO_SOUGOU are still attached but stay empty, because
            ' the two later blocks test the same condition.
            If 2000 <= MainWindow.iryouhiDTO.Year Then
                '年
                elem = doc.CreateElement("YEAR")
                ' Year is passed straight to CreateTextNode and ReadXml reads it back with CInt,
                ' so the text written here must stay a plain integer for the file to reload.
                elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.Year)
                elem.AppendChild(elemText)
                rtElem.AppendChild(elem)
                '本人氏名
                elem = doc.CreateElement("NAME")
                ' NAME, FURIGANA, TELEPHONE, OCCUPATION and the two TAXACCOUNTANT tags are always
                ' written, even when empty, because Sanitize maps Nothing and the empty string to
                ' an empty string. ReadXml requires NAME to exist but treats each of the other
                ' five as optional.
                elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.User))
                elem.AppendChild(elemText)
                rtElem.AppendChild(elem)
                '住所
                If (Not MainWindow.iryouhiDTO.Address Is Nothing) AndAlso (Not MainWindow.iryouhiDTO.Address.Trim.Equals(String.Empty)) Then
                    ' ADDRESS is the only header field omitted when blank, meaning Nothing, empty
                    ' or whitespace only, and the only one written without Sanitize. A non-blank
                    ' value is written untrimmed. ReadXml reads it without DecSanitize, so its
                    ' text round-trips through XmlDocument's own escaping alone.
                    elem = doc.CreateElement("ADDRESS")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.Address)
                    elem.AppendChild(elemText)
                    rtElem.AppendChild(elem)
                End If

                'フリガナ
                elem = doc.CreateElement("FURIGANA")
                elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.Furigana))
                elem.AppendChild(elemText)
                rtElem.AppendChild(elem)
                'TEL
                elem = doc.CreateElement("TELEPHONE")
                elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.Telephone))
                elem.AppendChild(elemText)
                rtElem.AppendChild(elem)
                '職業
                elem = doc.CreateElement("OCCUPATION")
                elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.Occupation))
                elem.AppendChild(elemText)
                rtElem.AppendChild(elem)
                '【税理士等】_氏名
                elem = doc.CreateElement("TAXACCOUNTANT")
                elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.TaxAccountant))
                elem.AppendChild(elemText)
                rtElem.AppendChild(elem)
                '【税理士等】_TEL
                elem = doc.CreateElement("TAXACCOUNTANT_TELEPHONE")
                elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.TaxAccountantTelephone))
                elem.AppendChild(elemText)
                rtElem.AppendChild(elem)

                '医療費控除額
                If MainWindow.iryouhiChild.TBKojo.Text <> "" Then
                    ' Presence is decided by the text box on iryouhiChild while the value comes
                    ' from the DTO, so an empty box omits the tag even when the DTO holds a
                    ' number. The tag goes straight under IRYOUHI, not under KOB560, which is why
                    ' TBKojo is not part of the KOB560 attach test further down.
                    elem = doc.CreateElement("IRYOUHI_KOUJOGAKU")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MCDMedicalExpenseDeduction)
                    elem.AppendChild(elemText)
                    irayouhiElem.AppendChild(elem)
                End If

                'KOB560 START
                '医療費通知額
                If MainWindow.iryouhiChild.TBIryouhiTsuchi.Text <> "" Then
                    ' Each of the three KOB560 amounts follows one pattern: a non-empty text box
                    ' writes the DTO value and clears the matching Str flag, and an empty box
                    ' skips the tag and sets the flag to NotTag. ReadXml sets the same flags from
                    ' tag presence, so after a save and reload the flag still tells whether the
                    ' field was left blank.
                    elem = doc.CreateElement("DHE00010")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MCNMedicAmount)
                    elem.AppendChild(elemText)
                    kob560Elem.AppendChild(elem)
                    MainWindow.iryouhiDTO.MCNMedicAmountStr = ""
                Else
                    MainWindow.iryouhiDTO.MCNMedicAmountStr = "NotTag"
                End If
                '支払額
                If MainWindow.iryouhiChild.TBPayIryouhi.Text <> "" Then
                    ' Same gate-and-flag pattern as DHE00010, keyed on TBPayIryouhi and the
                    ' paid-amount flag; the tag is appended after DHE00010 when both are present.
                    elem = doc.CreateElement("DHE00020")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MCNPaidMedicAmount)
                    elem.AppendChild(elemText)
                    kob560Elem.AppendChild(elem)
                    MainWindow.iryouhiDTO.MCNPaidMedicAmountStr = ""
                Else
                    MainWindow.iryouhiDTO.MCNPaidMedicAmountStr = "NotTag"
                End If
                'ほてん金等の金額
                If MainWindow.iryouhiChild.TBHoten.Text <> "" Then
                    ' Same pattern again, keyed on TBHoten; DHE00030 is the last of the three
                    ' amounts before the row container.
                    elem = doc.CreateElement("DHE00030")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MCNCompensationAmount)
                    elem.AppendChild(elemText)
                    kob560Elem.AppendChild(elem)
                    MainWindow.iryouhiDTO.MCNCompensationAmountStr = ""
                Else
                    MainWindow.iryouhiDTO.MCNCompensationAmountStr = "NotTag"
                End If

                ' Caps the KOB560 rows at 16. Example: with 20 rows maxLength is 16, rows 0 to 15
                ' go to DHC00010 here and rows 16 to 19 are written later under KOB565. With 3
                ' rows, all three go here and KOB565 is never attached. With no rows, maxLength is
                ' 0 and the loop body never runs.
                If (MainWindow.iryouhiDTO.MedicDetails.Count > 16) Then
                    maxLength = 16
                Else
                    maxLength = MainWindow.iryouhiDTO.MedicDetails.Count
                End If

                '医療費用
                For i As Integer = 0 To maxLength - 1
                    ' ReDim Preserve grows the scratch array to i+1 slots on each pass. The slot
                    ' is overwritten on the next line, so the preserved contents do not matter.
                    ReDim Preserve Kob560ElementArray(i)

                    ' Each row becomes one REPEAT element. Children are added only for fields that
                    ' have a value, so a row with every field empty still yields an empty REPEAT,
                    ' and ReadXml turns that back into a MedicRowData with default values.
                    Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                    '療養を受けた人
                    If Not ("".Equals(MainWindow.iryouhiDTO.MedicDetails(i).MCDMedicReceivedUser) Or MainWindow.iryouhiDTO.MedicDetails(i).MCDMedicReceivedUser Is Nothing) Then
                        elem = doc.CreateElement("DHC00020")
                        ' The recipient name and, below, the payee name pass through Sanitize;
                        ' ReadXml applies DecSanitize to DHC00020 and DHC00050 to undo it.
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.MedicDetails(i).MCDMedicReceivedUser))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '病院・薬局の支払先の名称
                    If Not ("".Equals(MainWindow.iryouhiDTO.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName) _
                             Or MainWindow.iryouhiDTO.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName Is Nothing) Then
                        elem = doc.CreateElement("DHC00050")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '区分_医療を受けた人(本人、配偶者その他親族)
                    If MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnMedicalRreatment > 0 Then
                        ' Each of the four category codes is written only when greater than zero,
                        ' so 0 and negative values are both treated as unset. ReadXml then leaves
                        ' the MedicRowData field at its default.
                        elem = doc.CreateElement("DHC00230")
                        elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnMedicalRreatment)
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '区分_医薬品購入
                    If MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnPurchaseMedicalSupplies > 0 Then
                        elem = doc.CreateElement("DHC00240")
                        elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnPurchaseMedicalSupplies)
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '区分_介護保険サービス料
                    If MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnCareInsuranceService > 0 Then
                        elem = doc.CreateElement("DHC00250")
                        elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnCareInsuranceService)
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '区分_その他医療費
                    If MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnOtherMedical > 0 Then
                        elem = doc.CreateElement("DHC00260")
                        elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnOtherMedical)
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '支払額
                    If Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount Is Nothing Or "".Equals(MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount)) Then
                        ' Amounts are strings on the row and are written as they are, without
                        ' Sanitize. The test catches Nothing and the empty string, so
                        ' whitespace-only text is still written. ReadXml stores the InnerText back
                        ' without conversion.
                        elem = doc.CreateElement("DHC00080")
                        elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount)
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If
                    'ほてん金等の金額
                    If Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount Is Nothing Or "".Equals(MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount)) Then
                        elem = doc.CreateElement("DHC00090")
                        elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount)
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    ' The rows share one DHC00010 container: each REPEAT is appended to it, so
                    ' after the loop it holds every row in list order.
                    dhc00010Elem.AppendChild(Kob560ElementArray(i))
                    ' RPREF names DHC00020, the recipient tag inside each row. Setting it on every
                    ' pass overwrites the attribute with the same value, so one attribute remains.
                    dhc00010Elem.SetAttribute("RPREF", "DHC00020")

                    ' dhc00010Elem is a single node, and each AppendChild to kob560Elem moves it
                    ' from its previous place to the end. KOB560 therefore ends up with exactly
                    ' one DHC00010, placed after the DHE amounts and before the DHD totals
                    ' appended below.
                    kob560Elem.AppendChild(dhc00010Elem)
                Next

                '総所得金額等
                If MainWindow.iryouhiChild.TBSyotokuTotal.Text <> "" Then
                    ' The totals are appended after the row loop, so they follow DHC00010 inside
                    ' KOB560. DHD00040 uses the same flag pattern as the DHE amounts, keyed on
                    ' TBSyotokuTotal.
                    elem = doc.CreateElement("DHD00040")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MCDTotalIncomeAmount)
                    elem.AppendChild(elemText)
                    kob560Elem.AppendChild(elem)
                    MainWindow.iryouhiDTO.MCDTotalIncomeAmountStr = ""
                Else
                    MainWindow.iryouhiDTO.MCDTotalIncomeAmountStr = "NotTag"
                End If
                '欄Eのいずれか少ない金額
                If MainWindow.iryouhiChild.TBHikakuE.Text <> "" Then
                    ' Unlike the amounts above, DHD00060 sets no Str flag either way; only the
                    ' tag's presence in the file records whether TBHikakuE was filled.
                    elem = doc.CreateElement("DHD00060")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MCDWhicheverLessAmount)
                    elem.AppendChild(elemText)
                    kob560Elem.AppendChild(elem)
                End If
                'KOB560 END
                'KOB565 START

                If (maxLength > 0) Or _
                    (Not "" = MainWindow.iryouhiChild.TBIryouhiTsuchi.Text Or _
                            Not "" = MainWindow.iryouhiChild.TBPayIryouhi.Text Or _
                            Not "" = MainWindow.iryouhiChild.TBHoten.Text Or _
                            Not "" = MainWindow.iryouhiChild.TBSyotokuTotal.Text Or _
                            Not "" = MainWindow.iryouhiChild.TBHikakuE.Text) Then
                    ' KOB560 is attached only when there is at least one row or one of its five
                    ' text boxes is filled. TBKojo does not count, since its tag sits directly
                    ' under IRYOUHI. Example: with no rows and only TBKojo filled, IRYOUHI holds
                    ' IRYOUHI_KOUJOGAKU and no KOB560.
                    irayouhiElem.AppendChild(kob560Elem)
                End If

                '16行目以降
                If MainWindow.iryouhiDTO.MedicDetails.Count > 16 Then
                    ' Rows from index 16 on use the same field rules as above but KLC tag names,
                    ' under KLC00010 inside KOB565, with no upper cap. ReadXml reads the KOB560
                    ' rows first and the KOB565 rows second, appending both to MedicDetails, so
                    ' the original order is restored.
                    For i As Integer = 16 To MainWindow.iryouhiDTO.MedicDetails.Count - 1
                        ' The scratch array keeps slots 0 to 15 from the first loop; slots from 16
                        ' onward are added here and overwritten at once.
                        ReDim Preserve Kob560ElementArray(i)
                        Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                        '療養を受けた人
                        If Not ("".Equals(MainWindow.iryouhiDTO.MedicDetails(i).MCDMedicReceivedUser) Or MainWindow.iryouhiDTO.MedicDetails(i).MCDMedicReceivedUser Is Nothing) Then
                            elem = doc.CreateElement("KLC00020")
                            ' Names are Sanitized exactly as in the first section; ReadXml applies
                            ' DecSanitize to KLC00020 and KLC00030.
                            elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.MedicDetails(i).MCDMedicReceivedUser))
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        '病院・薬局の支払先の名称
                        If Not ("".Equals(MainWindow.iryouhiDTO.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName) Or MainWindow.iryouhiDTO.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName Is Nothing) Then
                            elem = doc.CreateElement("KLC00030")
                            elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName))
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        '区分_医療を受けた人(本人、配偶者その他親族)
                        If MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnMedicalRreatment > 0 Then
                            ' Category codes again need to be greater than zero to be written, as
                            ' in the first 16 rows.
                            elem = doc.CreateElement("KLC00050")
                            elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnMedicalRreatment)
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        '区分_医薬品購入
                        If MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnPurchaseMedicalSupplies > 0 Then
                            elem = doc.CreateElement("KLC00060")
                            elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnPurchaseMedicalSupplies)
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        '区分_介護保険サービス料
                        If MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnCareInsuranceService > 0 Then
                            elem = doc.CreateElement("KLC00070")
                            elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnCareInsuranceService)
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        '区分_その他医療費
                        If MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnOtherMedical > 0 Then
                            elem = doc.CreateElement("KLC00080")
                            elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDKbnOtherMedical)
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        '支払額
                        If Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount Is Nothing Or "".Equals(MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount)) Then
                            ' Amounts are written unchanged here too, and skipped only when
                            ' Nothing or empty.
                            elem = doc.CreateElement("KLC00090")
                            elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDPaidMedicAmount)
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If
                        'ほてん金等の金額
                        If Not (MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount Is Nothing Or "".Equals(MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount)) Then
                            elem = doc.CreateElement("KLC00100")
                            elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.MedicDetails(i).MCDCompensationAmount)
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        ' As with DHC00010, this single KLC00010 node collects every overflow
                        ' REPEAT, and RPREF names KLC00020.
                        klc00010Elem.AppendChild(Kob560ElementArray(i))
                        klc00010Elem.SetAttribute("RPREF", "KLC00020")

                        ' Each append moves the same KLC00010 node to the end of KOB565, so it
                        ' appears there once.
                        kob565Elem.AppendChild(klc00010Elem)
                    Next
                    ' KOB565 is attached after KOB560, so within IRYOUHI the overflow section
                    ' always follows the first section.
                    irayouhiElem.AppendChild(kob565Elem)
                End If

            End If

            'KOB565 END
            '自己
            If 2000 <= MainWindow.iryouhiDTO.Year Then
                'KOB570 START
                '自己_医療費の金額（D-6で計算した金額）
                If MainWindow.selfMedicChild.TBKojo.Text <> "" Then
                    ' Gated on the selfMedicChild text box with the value taken from the DTO, and
                    ' placed straight under SELF_MEDICATION rather than inside KOB570. Unlike the
                    ' medical amounts, it sets no Str flag.
                    elem = doc.CreateElement("SELF_KOUJOGAKU")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.SCDMedicalExpenseDeduction)
                    elem.AppendChild(elemText)
                    selfMedicElem.AppendChild(elem)
                End If

                '健康診断費用
                If 0 < MainWindow.iryouhiDTO.EPDHealthCheckup Then
                    ' The six cost fields are written only when greater than zero, and ReadXml
                    ' reads them back with CInt. A zero cost is therefore indistinguishable from
                    ' an unset one, and a value must fit an Integer to reload.
                    elem = doc.CreateElement("KMC00020")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.EPDHealthCheckup)
                    elem.AppendChild(elemText)
                    kob570Elem.AppendChild(elem)
                End If
                '予防接種の費用
                If 0 < MainWindow.iryouhiDTO.EPDVaccination Then
                    elem = doc.CreateElement("KMC00030")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.EPDVaccination)
                    elem.AppendChild(elemText)
                    kob570Elem.AppendChild(elem)
                End If
                '定期健康診断費用
                If 0 < MainWindow.iryouhiDTO.EPDRegularMedicalExamination Then
                    elem = doc.CreateElement("KMC00040")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.EPDRegularMedicalExamination)
                    elem.AppendChild(elemText)
                    kob570Elem.AppendChild(elem)
                End If
                '特定健康診査費用
                If 0 < MainWindow.iryouhiDTO.EPDSpecificMedicalExamination Then
                    elem = doc.CreateElement("KMC00050")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.EPDSpecificMedicalExamination)
                    elem.AppendChild(elemText)
                    kob570Elem.AppendChild(elem)
                End If
                'がん検診費用
                If 0 < MainWindow.iryouhiDTO.EPDCancerExamination Then
                    elem = doc.CreateElement("KMC00060")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.EPDCancerExamination)
                    elem.AppendChild(elemText)
                    kob570Elem.AppendChild(elem)
                End If
                'その他
                If 0 < MainWindow.iryouhiDTO.EPDOther Then
                    elem = doc.CreateElement("KMC00080")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.EPDOther)
                    elem.AppendChild(elemText)
                    kob570Elem.AppendChild(elem)
                End If

                'その他の内容
                If Not ("".Equals(MainWindow.iryouhiDTO.EPDOtherContents) Or MainWindow.iryouhiDTO.EPDOtherContents Is Nothing) Then
                    elem = doc.CreateElement("KMC00090")
                    ' Free-text fields use Sanitize and are skipped when Nothing or empty. Here
                    ' the DTO decides presence, while the KOB570 attach test below looks at the
                    ' TBOther and TBHakkosya text boxes instead.
                    elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.EPDOtherContents))
                    elem.AppendChild(elemText)
                    kob570Elem.AppendChild(elem)
                End If
                '発行者名
                If Not ("".Equals(MainWindow.iryouhiDTO.EPDIssuerName) Or MainWindow.iryouhiDTO.EPDIssuerName Is Nothing) Then
                    elem = doc.CreateElement("KMC00100")
                    elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.EPDIssuerName))
                    elem.AppendChild(elemText)
                    kob570Elem.AppendChild(elem)
                End If

                '一明細ごと区切ったデータに分けて出力
                If MainWindow.iryouhiDTO.SelfMedicDetails.Count > 18 Then
                    ' Same split as the medical rows but at 18. With 25 rows, indices 0 to 17 go
                    ' to KMD00010 in KOB570 and 18 to 24 to KNC00010 in KOB575. maxLength is
                    ' reassigned here, so its medical value is no longer available after this
                    ' point.
                    maxLength = 18
                Else
                    maxLength = MainWindow.iryouhiDTO.SelfMedicDetails.Count
                End If
                For i As Integer = 0 To maxLength - 1
                    ReDim Preserve Kob560ElementArray(i)
                    ' One REPEAT per self-medication row. The payee and medicine names go through
                    ' Sanitize, the amounts do not, and empty fields are omitted.
                    Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                    '病院・薬局等の支払先の名称
                    If Not ("".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPharmaciesPaymentName) Or MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPharmaciesPaymentName Is Nothing) Then
                        elem = doc.CreateElement("KMD00020")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPharmaciesPaymentName))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)

                    End If

                    '医薬品の名称
                    If Not ("".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCMedicineName) Or MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCMedicineName Is Nothing) Then
                        elem = doc.CreateElement("KMD00030")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCMedicineName))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)

                    End If

                    '支払額
                    If Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount Is Nothing Or "".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount)) Then
                        elem = doc.CreateElement("KMD00040")
                        ' The paid and compensation amounts are strings written unchanged; ReadXml
                        ' assigns them back without conversion.
                        elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount)
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)


                    End If

                    'ほてん金等の金額
                    If Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount Is Nothing Or "".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount)) Then
                        elem = doc.CreateElement("KMD00050")
                        elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount)
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)

                    End If
                    kmd00010Elem.AppendChild(Kob560ElementArray(i))
                    kmd00010Elem.SetAttribute("RPREF", "KMD00020")
                    ' The single KMD00010 node is moved to the end of KOB570 on each pass, so it
                    ' appears once, after any KMC fields, with RPREF naming KMD00020.
                    kob570Elem.AppendChild(kmd00010Elem)
                Next

                '自己_区分_医療費の計算等
                If maxLength > 0 Or _
                    0 < MainWindow.iryouhiDTO.EPDHealthCheckup Or _
                    0 < MainWindow.iryouhiDTO.EPDVaccination Or _
                    0 < MainWindow.iryouhiDTO.EPDRegularMedicalExamination Or _
                    0 < MainWindow.iryouhiDTO.EPDSpecificMedicalExamination Or _
                    0 < MainWindow.iryouhiDTO.EPDCancerExamination Or _
                    0 < MainWindow.iryouhiDTO.EPDOther Or _
                    Not "".Equals(MainWindow.selfMedicChild.TBOther.Text) Or _
                    Not "".Equals(MainWindow.selfMedicChild.TBHakkosya.Text) Then
                    ' KOB570 is attached when there is a row, any cost above zero, or either text
                    ' box is non-empty. Example: typing only an issuer name in TBHakkosya attaches
                    ' KOB570, but its KMC00100 child exists only if the DTO's EPDIssuerName is
                    ' also filled.
                    selfMedicElem.AppendChild(kob570Elem)
                End If

                '18行目以降
                If MainWindow.iryouhiDTO.SelfMedicDetails.Count > 18 Then
                    ' Overflow rows use KNC tags under KNC00010 in KOB575. ReadXml reads the
                    ' KOB570 rows before the KOB575 rows, which keeps the order of
                    ' SelfMedicDetails.
                    For i As Integer = 18 To MainWindow.iryouhiDTO.SelfMedicDetails.Count - 1
                        ReDim Preserve Kob560ElementArray(i)
                        Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                        '病院・薬局等の支払先の名称
                        If Not ("".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPharmaciesPaymentName) Or MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPharmaciesPaymentName Is Nothing) Then
                            elem = doc.CreateElement("KNC00020")
                            elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPharmaciesPaymentName))
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        '医薬品の名称
                        If Not ("".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCMedicineName) Or MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCMedicineName Is Nothing) Then
                            elem = doc.CreateElement("KNC00030")
                            elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCMedicineName))
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)

                        End If

                        '支払額
                        If Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount Is Nothing Or "".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount)) Then
                            elem = doc.CreateElement("KNC00040")
                            elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCPaidAmount)
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        'ほてん金等の金額
                        If Not (MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount Is Nothing Or "".Equals(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount)) Then
                            elem = doc.CreateElement("KNC00050")
                            elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.SelfMedicDetails(i).DPCCompensationAmount)
                            elem.AppendChild(elemText)
                            Kob560ElementArray(i).AppendChild(elem)
                        End If

                        ' The single KNC00010 node collects every overflow row, and its RPREF
                        ' names KNC00020.
                        knc00010Elem.AppendChild(Kob560ElementArray(i))
                        knc00010Elem.SetAttribute("RPREF", "KNC00020")

                        kob575Elem.AppendChild(knc00010Elem)

                    Next
                    ' KOB575 is attached only when there are more than 18 rows, and then after
                    ' KOB570, which is always present in that case.
                    selfMedicElem.AppendChild(kob575Elem)
                End If
            End If
            ' The transfer-income section is written only for Year 2000 or later. In that case
            ' KOC020-1 and KOC020-2 are always attached at the end of the block, even when every
            ' field is empty.
            If 2000 <= MainWindow.iryouhiDTO.Year Then

                ' '● 譲渡所得の内訳書
                '   ○ KOC020-1  ［共通］
                '     01   JOUTO_SOUGOU/KOC020-1/EBD00020    資産の種類  [String16]
                If Not (MainWindow.iryouhiDTO.JoutoShisanName Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanName.Trim.Equals(String.Empty)) Then
                    ' The top-level string fields of KOC020-1 follow one rule: written when not
                    ' Nothing and not blank after Trim, using the untrimmed value and no Sanitize.
                    ' ReadXml assigns InnerText back directly, so quotes and other characters rely
                    ' only on XmlDocument escaping.
                    elem = doc.CreateElement("EBD00020")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanName)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '02    JOUTO_SOUGOU/KOC020-1/EBD00030
                If Not (MainWindow.iryouhiDTO.JoutoShisanType Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanType.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00030")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanType)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '03    JOUTO_SOUGOU/KOC020-1/EBD00040    使用状況    [String16]
                If Not (MainWindow.iryouhiDTO.JoutoShisanUseStatus Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanUseStatus.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00040")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanUseStatus)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '04    JOUTO_SOUGOU/KOC020-1/EBD00050    数量  [String12]
                If Not (MainWindow.iryouhiDTO.JoutoShisanVolume Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanVolume.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00050")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanVolume)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '05    JOUTO_SOUGOU/KOC020-1/EBD00060    所在場所    [String16]
                If Not (MainWindow.iryouhiDTO.JoutoShisanLocation Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanLocation.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00060")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanLocation)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '06    JOUTO_SOUGOU/KOC020-1/EBD00110    登記特記事項_住居表示   [String64]
                If Not (MainWindow.iryouhiDTO.JoutoShisanAddress Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanAddress.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00110")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanAddress)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '07  JOUTO_SOUGOU/KOC020-1/EBD00120    登記特記事項_所有者氏名 [String16]
                If Not (MainWindow.iryouhiDTO.JoutoShisanKainushiName Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanKainushiName.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00120")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanKainushiName)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '08 JOUTO_SOUGOU/KOC020-1/EBD00130    登記特記事項_所有者職業    [String16]
                If Not (MainWindow.iryouhiDTO.JoutoShisanOccupation Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanOccupation.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00130")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanOccupation)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                '09 JOUTO_SOUGOU/KOC020-1/EBD00140    契約年月日 [String20]
                If Not (MainWindow.iryouhiDTO.JoutoShisanContactDate Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanContactDate.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00140")
                    ' Dates are stored as the free text held in the DTO; nothing in this method
                    ' parses or checks their format.
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanContactDate)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                '10 JOUTO_SOUGOU/KOC020-1/EBD00150    引渡年月日    [String20]
                If Not (MainWindow.iryouhiDTO.JoutoShisanDeliveryDate Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanDeliveryDate.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00150")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanDeliveryDate)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '11 JOUTO_SOUGOU/KOC020-1/EBD00160    登記等年月日   [String20]
                If Not (MainWindow.iryouhiDTO.JoutoShisanRegistDate Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanRegistDate.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00160")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanRegistDate)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                '12 JOUTO_SOUGOU/KOC020-1/EBD00220    譲渡の事情 (1)  [0-1]
                If MainWindow.iryouhiDTO.JoutoShisanSailReason1 > 0 Then
                    ' Each of the five reason flags is written only when greater than zero.
                    ' ReadXml reads them with CInt, so an absent tag leaves the DTO default in
                    ' place.
                    elem = doc.CreateElement("EBD00220")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanSailReason1)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '13 JOUTO_SOUGOU/KOC020-1/EBD00230    譲渡の事情 (2)  [0-1]
                If MainWindow.iryouhiDTO.JoutoShisanSailReason2 > 0 Then
                    elem = doc.CreateElement("EBD00230")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanSailReason2)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '14 JOUTO_SOUGOU/KOC020-1/EBD00240    譲渡の事情 (3)  [0-1]
                If MainWindow.iryouhiDTO.JoutoShisanSailReason3 > 0 Then
                    elem = doc.CreateElement("EBD00240")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanSailReason3)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '15 JOUTO_SOUGOU/KOC020-1/EBD00250    譲渡の事情 (4)  [0-1]
                If MainWindow.iryouhiDTO.JoutoShisanSailReason4 > 0 Then
                    elem = doc.CreateElement("EBD00250")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanSailReason4)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '16 JOUTO_SOUGOU/KOC020-1/EBD00260    譲渡の事情 (5)  [0-1]
                If MainWindow.iryouhiDTO.JoutoShisanSailReason5 > 0 Then
                    elem = doc.CreateElement("EBD00260")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanSailReason5)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '17 JOUTO_SOUGOU/KOC020-1/EBD00300    譲渡の事情 (5) の具体的な内容   [String256]
                If Not (MainWindow.iryouhiDTO.JoutoShisanSailReason5Str Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanSailReason5Str.Trim.Equals(String.Empty)) Then
                    ' This text is blank-checked like the other strings, independently of reason
                    ' flag 5, so it is saved even when EBD00260 is omitted.
                    elem = doc.CreateElement("EBD00300")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanSailReason5Str)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ' MoneyReceipts has no row cap; every entry becomes one REPEAT under EBD00320.
                ' Unlike the top-level fields, both the date and the price pass through Sanitize.
                ' With an empty list the loop does not run and EBD00320 is never attached.
                For i As Integer = 0 To MainWindow.iryouhiDTO.MoneyReceipts.Count - 1
                    ReDim Preserve Kob560ElementArray(i)
                    Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                    '19 JOUTO_SOUGOU/KOC020-1/EBD00330    年月日   [String8]
                    If Not ("".Equals(MainWindow.iryouhiDTO.MoneyReceipts(i).Date1) Or MainWindow.iryouhiDTO.MoneyReceipts(i).Date1 Is Nothing) Then
                        elem = doc.CreateElement("EBD00330")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.MoneyReceipts(i).Date1))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '20 JOUTO_SOUGOU/KOC020-1/EBD00340    金額  [String14]
                    If Not ("".Equals(MainWindow.iryouhiDTO.MoneyReceipts(i).Price) Or MainWindow.iryouhiDTO.MoneyReceipts(i).Price Is Nothing) Then
                        elem = doc.CreateElement("EBD00340")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.MoneyReceipts(i).Price))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    ebd00320Elem.AppendChild(Kob560ElementArray(i))
                    ebd00320Elem.SetAttribute("RPREF", "EBD00330")

                    ' Moving the single EBD00320 node on each pass leaves it once in KOC020-1,
                    ' after EBD00300 and before EBD00360 and the later tags appended below.
                    koc020_1Elem.AppendChild(ebd00320Elem)
                Next

                '21 JOUTO_SOUGOU/KOC020-1/EBD00360    譲渡代金現金化等の状況_年月日    [String20]
                If Not (MainWindow.iryouhiDTO.JoutoShisanReceivablesDate Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShisanReceivablesDate.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBD00360")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanReceivablesDate)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '22 JOUTO_SOUGOU/KOC020-1/EBD00370    譲渡代金現金化等の状況_金額   [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShisanReceivablesMoney Is Nothing) Then
                    ' Fields such as EBD00370 are tested only against Nothing, with no blank
                    ' check, so an empty string still produces an empty element, and ReadXml reads
                    ' that back as empty InnerText.
                    elem = doc.CreateElement("EBD00370")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanReceivablesMoney)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                '23 JOUTO_SOUGOU/KOC020-1/EBD00400    土地の譲渡に係る移転登記の場合の相手名及び代金額    [String32] + [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShisanTransferPrice Is Nothing) Then
                    elem = doc.CreateElement("EBD00400")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShisanTransferPrice)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ' '● 特例の内訳書
                '   ○ KOC020-1  ［特例に係る内容］

                ''24 JOUTO_SOUGOU/KOC020-1/EBE00040    購入代金等の内訳_住居表示   [String64]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinHiyouAddress Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.KounyuDaikinHiyouAddress.Trim.Equals(String.Empty)) Then
                    ' The purchase-cost fields below follow the same two rules: strings need a
                    ' non-blank value, and amounts only need to be non-Nothing.
                    elem = doc.CreateElement("EBE00040")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinHiyouAddress)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If
                ''25 JOUTO_SOUGOU/KOC020-1/EBE00050    購入代金等の内訳_所有者氏名 [String16]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinHiyouName Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.KounyuDaikinHiyouName.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBE00050")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinHiyouName)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''26 JOUTO_SOUGOU/KOC020-1/EBE00060    購入代金等の内訳_契約年月日  [String20]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinHiyouDate Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.KounyuDaikinHiyouDate.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBE00060")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinHiyouDate)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''26 JOUTO_SOUGOU/KOC020-1/EBE00070    購入代金等の内訳_金額 [0-15]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinHiyouPrice Is Nothing) Then
                    elem = doc.CreateElement("EBE00070")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinHiyouPrice)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ' KounyuDaikinHiyouAdd rows go to REPEAT elements under EBE00080, uncapped. Every
                ' field, the price included, passes through Sanitize and is omitted when Nothing
                ' or empty, and ReadXml runs DecSanitize on all five.
                For i As Integer = 0 To MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd.Count - 1
                    ReDim Preserve Kob560ElementArray(i)
                    Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                    '購入代金等の内訳_種類 [String16]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Type) Or MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Type Is Nothing) Then
                        elem = doc.CreateElement("EBE00090")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Type))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '購入代金等の内訳_住居表示  [String64]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Address) Or MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Address Is Nothing) Then
                        elem = doc.CreateElement("EBE00110")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Address))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '購入代金等の内訳_所有者氏名   [String16]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Name) Or MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Name Is Nothing) Then
                        elem = doc.CreateElement("EBE00120")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Name))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '購入代金等の内訳_年月日  [String20]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).PaymentDate) Or MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).PaymentDate Is Nothing) Then
                        elem = doc.CreateElement("EBE00130")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).PaymentDate))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '購入代金等の内訳_金額  [0-15]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Price) Or MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Price Is Nothing) Then
                        elem = doc.CreateElement("EBE00140")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KounyuDaikinHiyouAdd(i).Price))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If


                    ebe00080Elem.AppendChild(Kob560ElementArray(i))
                    ebe00080Elem.SetAttribute("RPREF", "EBE00090")
                    ' EBE00080 is moved to the end of KOC020-1 on each pass, so it sits there
                    ' once, after EBE00070, with RPREF naming EBE00090.
                    koc020_1Elem.AppendChild(ebe00080Elem)
                Next


                ''購入代金等の内訳_小計 [0-15]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinHiyouSubTotal Is Nothing) Then
                    ' The subtotal is saved as supplied; nothing in this method recomputes it from
                    ' the rows above, so it matches them only if whatever filled the DTO kept it
                    ' so.
                    elem = doc.CreateElement("EBE00150")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinHiyouSubTotal)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''39 JOUTO_SOUGOU/KOC020-1/EBE00210    取得費_金額   [0-15]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinShutokuhiPrice Is Nothing) Then
                    elem = doc.CreateElement("EBE00210")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinShutokuhiPrice)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                ''40 JOUTO_SOUGOU/KOC020-1/EBE00220    取得費_減価償却相当額  [0-15]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinShutokuhiAmortization Is Nothing) Then
                    elem = doc.CreateElement("EBE00220")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinShutokuhiAmortization)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''取得費_計算法 上欄 [String4]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinShutokuhiUpper Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.KounyuDaikinShutokuhiUpper.Trim.Equals(String.Empty)) Then
                    ' The calculation-method fields follow the two rules: the upper one is a
                    ' string that must be non-blank, and the lower one only needs to be
                    ' non-Nothing.
                    elem = doc.CreateElement("EBE00240")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinShutokuhiUpper)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''取得費_計算法 下欄 [0-4]
                If Not (MainWindow.iryouhiDTO.KounyuDaikinShutokuhiLower Is Nothing) Then
                    elem = doc.CreateElement("EBE00250")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.KounyuDaikinShutokuhiLower)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ' JoutoHiyou rows become REPEAT elements under EBF00010, uncapped and with every
                ' field Sanitized, mirroring the purchase-cost rows with EBF tag names.
                For i As Integer = 0 To MainWindow.iryouhiDTO.JoutoHiyou.Count - 1
                    ReDim Preserve Kob560ElementArray(i)
                    Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                    '譲渡に要した費用の内訳_種類  [String16]
                    If Not ("".Equals(MainWindow.iryouhiDTO.JoutoHiyou(i).Type) Or MainWindow.iryouhiDTO.JoutoHiyou(i).Type Is Nothing) Then
                        elem = doc.CreateElement("EBF00020")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.JoutoHiyou(i).Type))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '譲渡に要した費用の内訳_住居表示   [String64]
                    If Not ("".Equals(MainWindow.iryouhiDTO.JoutoHiyou(i).Address) Or MainWindow.iryouhiDTO.JoutoHiyou(i).Address Is Nothing) Then
                        elem = doc.CreateElement("EBF00040")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.JoutoHiyou(i).Address))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '譲渡に要した費用の内訳_所有者氏名    [String16]
                    If Not ("".Equals(MainWindow.iryouhiDTO.JoutoHiyou(i).Name) Or MainWindow.iryouhiDTO.JoutoHiyou(i).Name Is Nothing) Then
                        elem = doc.CreateElement("EBF00050")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.JoutoHiyou(i).Name))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '譲渡に要した費用の内訳_年月日   [String20]
                    If Not ("".Equals(MainWindow.iryouhiDTO.JoutoHiyou(i).PaymentDate) Or MainWindow.iryouhiDTO.JoutoHiyou(i).PaymentDate Is Nothing) Then
                        elem = doc.CreateElement("EBF00060")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.JoutoHiyou(i).PaymentDate))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '譲渡に要した費用の内訳_金額 [0-15]
                    If Not ("".Equals(MainWindow.iryouhiDTO.JoutoHiyou(i).Price) Or MainWindow.iryouhiDTO.JoutoHiyou(i).Price Is Nothing) Then
                        elem = doc.CreateElement("EBF00070")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.JoutoHiyou(i).Price))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    ebf00010Elem.AppendChild(Kob560ElementArray(i))
                    ebf00010Elem.SetAttribute("RPREF", "EBF00020")

                    ' Moved on each pass like the other row containers, EBF00010 appears once,
                    ' after EBE00250 and before EBF00080.
                    koc020_1Elem.AppendChild(ebf00010Elem)
                Next

                ''46 JOUTO_SOUGOU/KOC020-1/EBF00080    譲渡に要した費用_土地の譲渡に係る移転登記の場合の移転登記費用   [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoHiyouTransferCost Is Nothing) Then
                    elem = doc.CreateElement("EBF00080")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoHiyouTransferCost)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''62 JOUTO_SOUGOU/KOC020-1/EBG00030    特例に係る短期譲渡所得の特別控除額_下欄   [0-2]
                If MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLow > 0 Then
                    ' The short-term and long-term special-deduction selectors, EBG00030/40 and
                    ' EBG00220/30, are integers written only when above zero; ReadXml reads all
                    ' four with CInt.
                    elem = doc.CreateElement("EBG00030")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLow)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''61 JOUTO_SOUGOU/KOC020-1/EBG00040    特例に係る短期譲渡所得の特別控除額_内書き [0-2]
                If MainWindow.iryouhiDTO.JoutoShotokuKingakuShortMeasures > 0 Then
                    elem = doc.CreateElement("EBG00040")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortMeasures)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''63 JOUTO_SOUGOU/KOC020-1/EBG00050    特例に係る短期譲渡所得の計算_該当条項上欄  [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle1 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle1.Trim.Equals(String.Empty)) Then
                    ' The four article fields are blank-checked strings. Tags are appended in the
                    ' order EBG00050 to EBG00080, which is their order inside KOC020-1, while
                    ' ReadXml finds each one by path regardless of position.
                    elem = doc.CreateElement("EBG00050")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle1)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''64 JOUTO_SOUGOU/KOC020-1/EBG00060    特例に係る短期譲渡所得の計算_該当条項下欄  [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle2 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle2.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00060")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperArticle2)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''65 JOUTO_SOUGOU/KOC020-1/EBG00070    特例に係る短期譲渡所得の計算_該当条項上欄  [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle1 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle1.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00070")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle1)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''66 JOUTO_SOUGOU/KOC020-1/EBG00080    特例に係る短期譲渡所得の計算_該当条項下欄  [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle2 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle2.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00080")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortLowerArticle2)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If
                ''68 JOUTO_SOUGOU/KOC020-1/EBG00100    特例に係る短期譲渡所得の計算_収入金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortIncome Is Nothing) Then
                    ' The amount fields from here to EBG00195 are checked only against Nothing and
                    ' written unchanged; ReadXml stores their InnerText back without conversion.
                    elem = doc.CreateElement("EBG00100")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortIncome)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                ''70 JOUTO_SOUGOU/KOC020-1/EBG00120    特例に係る短期譲渡所得の計算_必要経費_上欄 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostUpper Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostUpper.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00120")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostUpper)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''71 JOUTO_SOUGOU/KOC020-1/EBG00130    特例に係る短期譲渡所得の計算_必要経費_下欄 [0-4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostLower Is Nothing) Then
                    elem = doc.CreateElement("EBG00130")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCostLower)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''72 JOUTO_SOUGOU/KOC020-1/EBG00140    特例に係る短期譲渡所得の計算_所得から差し引かれる金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBG00140")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortDeduction)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''74 JOUTO_SOUGOU/KOC020-1/EBG00150    特例に係る短期譲渡所得の計算_所得から特別控除額の額計 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortSpecialDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBG00150")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortSpecialDeduction)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''73 JOUTO_SOUGOU/KOC020-1/EBG00160    特例に係る短期譲渡所得の計算_差引金額（短期譲渡所得の金額） [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCapitalGains Is Nothing) Then
                    elem = doc.CreateElement("EBG00160")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortCapitalGains)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''75 JOUTO_SOUGOU/KOC020-1/EBG00170    優良住宅地の譲渡の計算_収入金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperIncome Is Nothing) Then
                    elem = doc.CreateElement("EBG00170")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperIncome)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                ''77 JOUTO_SOUGOU/KOC020-1/EBG00178    優良住宅地の譲渡の計算_必要経費_上欄 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostUpper Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostUpper.Trim.Equals(String.Empty)) Then
                    ' The upper cost column is a blank-checked string and the lower one a
                    ' Nothing-checked value, as in the short-term block.
                    elem = doc.CreateElement("EBG00178")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostUpper)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''78 JOUTO_SOUGOU/KOC020-1/EBG00180    優良住宅地の譲渡の計算_必要経費_下欄 [0-4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostLower Is Nothing) Then
                    elem = doc.CreateElement("EBG00180")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCostLower)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''79 JOUTO_SOUGOU/KOC020-1/EBG00185    優良住宅地の譲渡の計算_所得から差し引かれる金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBG00185")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperDeduction)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''82 JOUTO_SOUGOU/KOC020-1/EBG00190    優良住宅地の譲渡の計算_所得から差し引かれる金額（内数） [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperSpecialDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBG00190")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperSpecialDeduction)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''80 JOUTO_SOUGOU/KOC020-1/EBG00195    優良住宅地の譲渡の計算_差引金額（土地・建物等の譲渡所得の金額） [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCapitalGains Is Nothing) Then
                    elem = doc.CreateElement("EBG00195")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuShortUpperCapitalGains)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''特例に係る長期譲渡所得の特別控除額_下欄
                If MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLow > 0 Then
                    ' The long-term block repeats the short-term pattern from EBG00220 onward:
                    ' integer selectors above zero, blank-checked article strings, then amounts
                    ' checked only for Nothing.
                    elem = doc.CreateElement("EBG00220")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLow)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''特例に係る長期譲渡所得の特別控除額_内書き
                If MainWindow.iryouhiDTO.JoutoShotokuKingakuLongMeasures > 0 Then
                    elem = doc.CreateElement("EBG00230")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongMeasures)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''特例に係る長期譲渡所得の計算_該当条項上欄
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle1 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle1.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00240")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle1)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                ''特例に係る長期譲渡所得の計算_該当条項下欄
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle2 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle2.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00250")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperArticle2)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''特例に係る長期譲渡所得の計算_該当条項上欄
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle1 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle1.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00260")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle1)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If
                ''94 JOUTO_SOUGOU/KOC020-1/EBG00270    特例に係る長期譲渡所得の計算_該当条項下欄   [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle2 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle2.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00270")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongLowerArticle2)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                ''95 JOUTO_SOUGOU/KOC020-1/EBG00290    特例に係る長期譲渡所得の計算_収入金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongIncome Is Nothing) Then
                    elem = doc.CreateElement("EBG00290")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongIncome)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If


                ''97 JOUTO_SOUGOU/KOC020-1/EBG00310    特例に係る長期譲渡所得の計算_必要経費_上欄 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostUpper Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostUpper.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00310")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostUpper)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''98 JOUTO_SOUGOU/KOC020-1/EBG00320    特例に係る長期譲渡所得の計算_必要経費_下欄 [0-4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostLower Is Nothing) Then
                    elem = doc.CreateElement("EBG00320")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCostLower)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''99 JOUTO_SOUGOU/KOC020-1/EBG00330    特例に係る長期譲渡所得の計算_所得から差し引かれる金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBG00330")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongDeduction)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''101 JOUTO_SOUGOU/KOC020-1/EBG00340    特例に係る長期譲渡所得の計算_所得から特別控除額の額計 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongSpecialDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBG00340")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongSpecialDeduction)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''100 JOUTO_SOUGOU/KOC020-1/EBG00350    特例に係る長期譲渡所得の計算_差引金額（土地・建物等の譲渡所得の金額） [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCapitalGains Is Nothing) Then
                    elem = doc.CreateElement("EBG00350")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongCapitalGains)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''102 JOUTO_SOUGOU/KOC020-1/EBG00370    優良住宅地の譲渡の計算_収入金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperIncome Is Nothing) Then
                    elem = doc.CreateElement("EBG00370")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperIncome)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''104 JOUTO_SOUGOU/KOC020-1/EBG00390    優良住宅地の譲渡の計算_必要経費_上欄 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostUpper Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostUpper.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBG00390")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostUpper)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''105 JOUTO_SOUGOU/KOC020-1/EBG00400    優良住宅地の譲渡の計算_必要経費_下欄 [0-4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostLower Is Nothing) Then
                    elem = doc.CreateElement("EBG00400")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCostLower)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''106 JOUTO_SOUGOU/KOC020-1/EBG00410    優良住宅地の譲渡の計算_所得から差し引かれる金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBG00410")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperDeduction)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''111 JOUTO_SOUGOU/KOC020-1/EBG00420    優良住宅地の譲渡の計算_所得から差し引かれる金額（内書き）   [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperSpecialDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBG00420")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperSpecialDeduction)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If

                ''107 JOUTO_SOUGOU/KOC020-1/EBG00430    優良住宅地の譲渡の計算_差引金額（土地・建物等の譲渡所得の金額）
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCapitalGains Is Nothing) Then
                    elem = doc.CreateElement("EBG00430")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKingakuLongUpperCapitalGains)
                    elem.AppendChild(elemText)
                    koc020_1Elem.AppendChild(elem)
                End If
                ' KOC020-1 is attached even when none of the preceding fields or row lists
                ' produced a child, giving an empty element.
                jtshiElem.AppendChild(koc020_1Elem)

                ' '● 譲渡所得の計算
                '   ○ KOC020-2  ［長期譲渡所得㈱(10%)］

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額　繰返し
                For i As Integer = 0 To MainWindow.iryouhiDTO.KaikaeShisan.Count - 1
                    ' KaikaeShisan rows, uncapped, go under EBH00020 in KOC020-2. All seven fields
                    ' are Sanitized and skipped when Nothing or empty, and ReadXml restores them
                    ' in list order.
                    ReDim Preserve Kob560ElementArray(i)
                    Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_住所地   [String64]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KaikaeShisan(i).Address) Or MainWindow.iryouhiDTO.KaikaeShisan(i).Address Is Nothing) Then
                        elem = doc.CreateElement("EBH00030")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KaikaeShisan(i).Address))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_資産の種類    [String16]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KaikaeShisan(i).Type) Or MainWindow.iryouhiDTO.KaikaeShisan(i).Type Is Nothing) Then
                        elem = doc.CreateElement("EBH00040")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KaikaeShisan(i).Type))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)

                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_数量    [String12]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KaikaeShisan(i).Volume) Or MainWindow.iryouhiDTO.KaikaeShisan(i).Volume Is Nothing) Then
                        elem = doc.CreateElement("EBH00050")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KaikaeShisan(i).Volume))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_使用状況    [String16]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KaikaeShisan(i).Use) Or MainWindow.iryouhiDTO.KaikaeShisan(i).Use Is Nothing) Then
                        elem = doc.CreateElement("EBH00060")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KaikaeShisan(i).Use))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_契約日   [String20]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KaikaeShisan(i).ContractDate) Or MainWindow.iryouhiDTO.KaikaeShisan(i).ContractDate Is Nothing) Then
                        elem = doc.CreateElement("EBH00070")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KaikaeShisan(i).ContractDate))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_譲受年月日 [String20]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KaikaeShisan(i).GetDate) Or MainWindow.iryouhiDTO.KaikaeShisan(i).GetDate Is Nothing) Then
                        elem = doc.CreateElement("EBH00080")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KaikaeShisan(i).GetDate))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_使用を開始した年月 [String20]
                    If Not ("".Equals(MainWindow.iryouhiDTO.KaikaeShisan(i).StartDateOfUse) Or MainWindow.iryouhiDTO.KaikaeShisan(i).StartDateOfUse Is Nothing) Then
                        elem = doc.CreateElement("EBH00090")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.KaikaeShisan(i).StartDateOfUse))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    ebh00020Elem.AppendChild(Kob560ElementArray(i))
                    ebh00020Elem.SetAttribute("RPREF", "EBH00030")

                    ' EBH00020 is moved on each append and so appears once, at the start of
                    ' KOC020-2, before EBH00210.
                    koc020_2Elem.AppendChild(ebh00020Elem)
                Next

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_取得費の計算方法の別欄の（2）の方法により計算した場合の取得費  繰返し

                For i As Integer = 0 To MainWindow.iryouhiDTO.ShisanKounyuDaikin.Count - 1
                    ' ShisanKounyuDaikin rows go under EBH00210, each with five Sanitized fields;
                    ' RPREF names EBH00220.
                    ReDim Preserve Kob560ElementArray(i)
                    Kob560ElementArray(i) = doc.CreateElement("REPEAT")

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_取得費の計算方法の別欄の（2）の方法により計算した場合の取得費  内容  [String32]
                    If Not ("".Equals(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).CostDetails) Or MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).CostDetails Is Nothing) Then
                        elem = doc.CreateElement("EBH00220")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).CostDetails))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_取得費の計算方法の別欄の（2）の方法により計算した場合の取得費    所在地及び銘柄 [String64]
                    If Not ("".Equals(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Address) Or MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Address Is Nothing) Then
                        elem = doc.CreateElement("EBH00240")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Address))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_取得費の計算方法の別欄の（2）の方法により計算した場合の取得費    所有者氏名 [String16]
                    If Not ("".Equals(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Name) Or MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Name Is Nothing) Then
                        elem = doc.CreateElement("EBH00250")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Name))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_取得費の計算方法の別欄の（2）の方法により計算した場合の取得費    取得年月日 [String20]
                    If Not ("".Equals(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).PaymentDate) Or MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).PaymentDate Is Nothing) Then
                        elem = doc.CreateElement("EBH00260")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).PaymentDate))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_取得費の計算方法の別欄の（2）の方法により計算した場合の取得費    金額 [0-15]
                    If Not ("".Equals(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Price) Or MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Price Is Nothing) Then
                        elem = doc.CreateElement("EBH00270")
                        elemText = doc.CreateTextNode(Sanitize(MainWindow.iryouhiDTO.ShisanKounyuDaikin(i).Price))
                        elem.AppendChild(elemText)
                        Kob560ElementArray(i).AppendChild(elem)
                    End If

                    ebh00210Elem.AppendChild(Kob560ElementArray(i))
                    ebh00210Elem.SetAttribute("RPREF", "EBH00220")

                    koc020_2Elem.AppendChild(ebh00210Elem)
                Next

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_小計 [0-15]
                If Not (MainWindow.iryouhiDTO.ShisanKounyuDaikinTotalAmount Is Nothing) Then
                    ' The total is appended after both row containers, tested only for Nothing,
                    ' and saved as supplied.
                    elem = doc.CreateElement("EBH00280")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.ShisanKounyuDaikinTotalAmount)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_課税短期譲渡所得金額 [0-15]
                If MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSection > 0 Then
                    ' EBI00020, and later EBI00210 to EBI00230, are integers written only when
                    ' above zero and read back with CInt. The other EBI fields are blank-checked
                    ' strings or Nothing-checked amounts.
                    elem = doc.CreateElement("EBI00020")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSection)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：該当条項（上欄）: no52 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle1 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle1.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00030")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle1)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：該当条項（上欄）: no53 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle2 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle2.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00040")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanUpperArticle2)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：該当条項（下欄）:no 54 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoshotokuTokuteiShisanLowerArticle1 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoshotokuTokuteiShisanLowerArticle1.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00050")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoshotokuTokuteiShisanLowerArticle1)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：該当条項（下欄）:no 55 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanLowerArticle2 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanLowerArticle2.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00060")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanLowerArticle2)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：収入金額 57 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanIncome Is Nothing) Then
                    elem = doc.CreateElement("EBI00070")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanIncome)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If


                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：必 　要　 経 　費 : no58 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostUpper Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostUpper.Trim.Equals(String.Empty)) Then
                    ' The three cost columns split into upper and middle strings that must be
                    ' non-blank and a lower value that only needs to be non-Nothing.
                    elem = doc.CreateElement("EBI00090")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostUpper)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：必 　要　 経 　費 : 59 [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostMiddle Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostMiddle.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00100")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostMiddle)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：必 　要　 経 　費 : no60 [0-4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostLower Is Nothing) Then
                    elem = doc.CreateElement("EBI00110")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCostLower)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：所得から差し引かれる金額 65 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBI00120")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanDeduction)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：所得から差し引かれる金額(内書き) 67 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSpecialDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBI00130")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanSpecialDeduction)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：差し引き金額 66 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCapitalGains Is Nothing) Then
                    elem = doc.CreateElement("EBI00140")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuTokuteiShisanCapitalGains)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：課稅短期譲渡所得金額 125 [0-15]
                If MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSection > 0 Then
                    ' The second block, from EBI00210 to EBI00330, has the same layout as the
                    ' first but uses its own tags and DTO members.
                    elem = doc.CreateElement("EBI00210")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSection)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：短期譲渡所得に対する税額 50 [0-15]
                If MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanLow > 0 Then
                    elem = doc.CreateElement("EBI00220")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanLow)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：短期譲渡所得に対する税額b調整金額 49 [0-15]
                If MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanMeasures > 0 Then
                    elem = doc.CreateElement("EBI00230")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanMeasures)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：該当条項（上欄） [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanUpperArticle1 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanUpperArticle1.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00240")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanUpperArticle1)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：該当条項（下欄） [String4]
                If Not (MainWindow.iryouhiDTO.JoutoshotokuKoteiShisanLowerArticle1 Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoshotokuKoteiShisanLowerArticle1.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00250")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoshotokuKoteiShisanLowerArticle1)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額収入金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanIncome Is Nothing) Then
                    elem = doc.CreateElement("EBI00260")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanIncome)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：必要経費（上欄） [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostUpper Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostUpper.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00280")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostUpper)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：必要経費(中欄) [String4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostMiddle Is Nothing) AndAlso Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostMiddle.Trim.Equals(String.Empty)) Then
                    elem = doc.CreateElement("EBI00290")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostMiddle)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：必要経費（下欄）  [0-4]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostLower Is Nothing) Then
                    elem = doc.CreateElement("EBI00300")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCostLower)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：所得から差し引かれる金額（＊） [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBI00310")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanDeduction)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：所得から差し引額 (内書き) [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSpecialDeduction Is Nothing) Then
                    elem = doc.CreateElement("EBI00320")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanSpecialDeduction)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                '　宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の計算_短期譲渡所得に対する税額の計算_    課稅短期譲渡所得金額：差し引き金額 [0-15]
                If Not (MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCapitalGains Is Nothing) Then
                    elem = doc.CreateElement("EBI00330")
                    elemText = doc.CreateTextNode(MainWindow.iryouhiDTO.JoutoShotokuKoteiShisanCapitalGains)
                    elem.AppendChild(elemText)
                    koc020_2Elem.AppendChild(elem)
                End If

                ' KOC020-2 is attached regardless of content, like KOC020-1, so JOUTO_SOUGOU
                ' always holds both when Year is 2000 or later.
                jtshiElem.AppendChild(koc020_2Elem)
            Else
                ' Years below 2000 produce only empty YEAR and NAME tags. ReadXml skips an empty
                ' YEAR and decodes NAME to an empty string, so such a file reloads as default
                ' values apart from an empty User.
                elem = doc.CreateElement("YEAR")
                rtElem.AppendChild(elem)
                elem = doc.CreateElement("NAME")
                rtElem.AppendChild(elem)
            End If

            'つなぎこみ
            rtElem.AppendChild(irayouhiElem)
            rtElem.AppendChild(selfMedicElem)
            ' The three section wrappers are attached in every case, after the header tags, so the
            ' file always contains IRYOUHI, SELF_MEDICATION and JOUTO_SOUGOU even when they are
            ' empty.
            rtElem.AppendChild(jtshiElem)

            ' The declaration is added before the root so that it is the first node, as XML
            ' requires. Its encoding attribute is what Save uses for the file's bytes.
            doc.AppendChild(dec)
            doc.AppendChild(rtElem)

            '文書の保存
            doc.Save(FileName)

            ' CommonProc.FileReadReplaceWrite works on the file just saved, so it sees the
            ' finished text. An exception from it is caught below and makes the save report False
            ' even though doc.Save has already written the file.
            CommonProc.FileReadReplaceWrite(FileName)

            Return True

        Catch ex As Exception
            ' The DTO's Str flags may already have been changed when an exception arrives, since
            ' they are set while the tree is being built.
            LogProc.WriteLog("システムエラーが発生しました。", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' データファイル読み込み
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    Public Function ReadXml(ByVal FileName As String) As Integer
        ' Returns 0, 1 or 2 with the same meanings as ReadConfXml, but only a 0 result replaces
        ' MainWindow.iryouhiDTO. Conversion errors, such as CInt or CLng on non-numeric text,
        ' throw out of this method uncaught. Because the data is collected in a local DTO and
        ' published only at the end, such a failure leaves the shared DTO as it was.
        Dim xdoc As New System.Xml.XmlDocument
        Dim rootElem As System.Xml.XmlElement

        Dim Cnt As Integer = 0

        ' As in ReadConfXml, a file that cannot be opened throws from xmlParserCheck rather than
        ' producing code 1.
        If Not "".Equals(xmlParserCheck(FileName)) Then
            Cnt = 1
            Return Cnt
        Else
            ' Load is reached only after the parser check passed, and, like ReadConfXml, without a
            ' resolver for external resources.
            xdoc.XmlResolver = Nothing
            xdoc.Load(FileName)
            rootElem = xdoc.DocumentElement
            'ルートの名称が一致しない場合
            If Not "IRYOUHI_MEISAI".Equals(rootElem.Name) Then
                ' The root is checked against the tag SaveXml writes; a settings file or any other
                ' XML yields 2 without touching the DTO.
                Cnt = 2
                Return Cnt
            End If
        End If

        With rootElem
            ' A new IryouhiDTO starts each load, so fields whose tags are absent keep that
            ' object's defaults rather than values from the previous DTO. The detail lists are
            ' filled with Add, so they must already exist on a new instance.
            Dim iryouhi As New IryouhiDTO

            ' YEAR and NAME are read without a presence check, so a file lacking either throws
            ' here. A non-empty YEAR must hold text that CInt accepts, and an empty one leaves the
            ' default of a new IryouhiDTO. NAME went through Sanitize on save and so goes through
            ' DecSanitize here.
            If Not "".Equals(.SelectSingleNode("YEAR").InnerText) Then
                iryouhi.Year = CInt(.SelectSingleNode("YEAR").InnerText)
            End If
            iryouhi.User = DecSanitize(.SelectSingleNode("NAME").InnerText)
            ' Optional header tags are read only when present, and all five pass through
            ' DecSanitize to undo the Sanitize in SaveXml.
            If (.SelectSingleNode("FURIGANA") IsNot Nothing) Then
                iryouhi.Furigana = DecSanitize(.SelectSingleNode("FURIGANA").InnerText)
            End If
            If (.SelectSingleNode("TELEPHONE") IsNot Nothing) Then
                iryouhi.Telephone = DecSanitize(.SelectSingleNode("TELEPHONE").InnerText)
            End If
            If (.SelectSingleNode("OCCUPATION") IsNot Nothing) Then
                iryouhi.Occupation = DecSanitize(.SelectSingleNode("OCCUPATION").InnerText)
            End If
            If (.SelectSingleNode("TAXACCOUNTANT") IsNot Nothing) Then
                iryouhi.TaxAccountant = DecSanitize(.SelectSingleNode("TAXACCOUNTANT").InnerText)
            End If
            If (.SelectSingleNode("TAXACCOUNTANT_TELEPHONE") IsNot Nothing) Then
                iryouhi.TaxAccountantTelephone = DecSanitize(.SelectSingleNode("TAXACCOUNTANT_TELEPHONE").InnerText)
            End If
            '医療費控除額
            If .SelectSingleNode("IRYOUHI/IRYOUHI_KOUJOGAKU") IsNot Nothing Then
                ' CLng converts the text SaveXml wrote from the DTO value; any non-numeric text
                ' throws here and aborts the whole load.
                iryouhi.MCDMedicalExpenseDeduction = CLng(.SelectSingleNode("IRYOUHI/IRYOUHI_KOUJOGAKU").InnerText)
            End If
            '住所
            If .SelectSingleNode("ADDRESS") IsNot Nothing Then
                ' ADDRESS is read raw, matching SaveXml writing it without Sanitize.
                iryouhi.Address = .SelectSingleNode("ADDRESS").InnerText
            End If
            'KOB560 START
            '医療費通知額
            If .SelectSingleNode("IRYOUHI/KOB560/DHE00010") IsNot Nothing Then
                ' Tag presence sets the Str flag exactly as SaveXml does. A present tag gives an
                ' empty flag and a parsed value; an absent one gives NotTag and leaves the amount
                ' at its default.
                iryouhi.MCNMedicAmount = CLng(.SelectSingleNode("IRYOUHI/KOB560/DHE00010").InnerText)
                iryouhi.MCNMedicAmountStr = ""
            Else
                iryouhi.MCNMedicAmountStr = "NotTag"
            End If
            '支払額
            If .SelectSingleNode("IRYOUHI/KOB560/DHE00020") IsNot Nothing Then
                iryouhi.MCNPaidMedicAmount = CLng(.SelectSingleNode("IRYOUHI/KOB560/DHE00020").InnerText)
                iryouhi.MCNPaidMedicAmountStr = ""
            Else
                iryouhi.MCNPaidMedicAmountStr = "NotTag"
            End If

            'ほてん金等の金額
            If .SelectSingleNode("IRYOUHI/KOB560/DHE00030") IsNot Nothing Then
                iryouhi.MCNCompensationAmount = CLng(.SelectSingleNode("IRYOUHI/KOB560/DHE00030").InnerText)
                iryouhi.MCNCompensationAmountStr = ""
            Else
                iryouhi.MCNCompensationAmountStr = "NotTag"
            End If

            '総所得金額等
            If .SelectSingleNode("IRYOUHI/KOB560/DHD00040") IsNot Nothing Then
                iryouhi.MCDTotalIncomeAmount = CLng(.SelectSingleNode("IRYOUHI/KOB560/DHD00040").InnerText)
                iryouhi.MCDTotalIncomeAmountStr = ""
            Else
                iryouhi.MCDTotalIncomeAmountStr = "NotTag"
            End If
            '欄Eのいずれか少ない金額
            If .SelectSingleNode("IRYOUHI/KOB560/DHD00060") IsNot Nothing Then
                ' DHD00060 has no flag, matching SaveXml, which records only its presence.
                iryouhi.MCDWhicheverLessAmount = CLng(.SelectSingleNode("IRYOUHI/KOB560/DHD00060").InnerText)
            End If

            '医療費繰り返し(KOB560)

            Dim list = xdoc.GetElementsByTagName("IRYOUHI_MEISAI")
            ' GetElementsByTagName searches all descendants, not just direct children, so each
            ' level of this nest narrows the search: root, IRYOUHI, KOB560, DHC00010, then every
            ' REPEAT below it. With the layout SaveXml writes there is one element at each level,
            ' so each REPEAT is visited once. Example: a KOB560 holding three REPEAT rows adds
            ' three MedicRowData, in document order.
            For Each one As XmlElement In list
                Dim iryouhiList = one.GetElementsByTagName("IRYOUHI")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOB560")
                    For Each k As XmlElement In kob560
                        Dim repeat = k.GetElementsByTagName("DHC00010")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")
                            For Each row As XmlElement In listRows
                                Dim medicRowData As New IryouhiDTO.MedicRowData

                                ' XmlNodeList.Item returns Nothing for an index past the end, so
                                ' Item(0) doubles as an existence test for each optional child,
                                ' and the first match is used.
                                If row.GetElementsByTagName("DHC00020").Item(0) IsNot Nothing Then
                                    medicRowData.MCDMedicReceivedUser = _
                                    DecSanitize(row.GetElementsByTagName("DHC00020").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("DHC00050").Item(0) IsNot Nothing Then
                                    medicRowData.MCDHostpitalAndPharmaciesPaymentName = _
                                    DecSanitize(row.GetElementsByTagName("DHC00050").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("DHC00230").Item(0) IsNot Nothing Then
                                    ' Category codes are converted with CInt. An absent tag leaves
                                    ' the MedicRowData default, which SaveXml's greater-than-zero
                                    ' test also treats as unset.
                                    medicRowData.MCDKbnMedicalRreatment = _
                                    CInt(row.GetElementsByTagName("DHC00230").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("DHC00240").Item(0) IsNot Nothing Then
                                    medicRowData.MCDKbnPurchaseMedicalSupplies = _
                                    CInt(row.GetElementsByTagName("DHC00240").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("DHC00250").Item(0) IsNot Nothing Then
                                    medicRowData.MCDKbnCareInsuranceService = _
                                    CInt(row.GetElementsByTagName("DHC00250").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("DHC00260").Item(0) IsNot Nothing Then
                                    medicRowData.MCDKbnOtherMedical = _
                                    CInt(row.GetElementsByTagName("DHC00260").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("DHC00080").Item(0) IsNot Nothing Then
                                    ' Amounts stay strings, exactly as written, and are not passed
                                    ' through DecSanitize.
                                    medicRowData.MCDPaidMedicAmount = row.GetElementsByTagName("DHC00080").Item(0).InnerText
                                End If

                                If row.GetElementsByTagName("DHC00090").Item(0) IsNot Nothing Then
                                    medicRowData.MCDCompensationAmount = row.GetElementsByTagName("DHC00090").Item(0).InnerText
                                End If

                                ' Rows from KOB560 are added first and the loop below appends the
                                ' KOB565 rows, so MedicDetails keeps its original order: up to 16
                                ' first-section rows followed by the overflow.
                                iryouhi.MedicDetails.Add(medicRowData)
                            Next
                        Next
                    Next
                Next
            Next


            '医療費繰り返し(KOB565)

            For Each one As XmlElement In list
                ' Same nest for the overflow section, with KOB565, KLC00010 and KLC tag names; it
                ' reuses list from the first loop.
                Dim iryouhiList = one.GetElementsByTagName("IRYOUHI")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOB565")
                    For Each k As XmlElement In kob560

                        Dim repeat = k.GetElementsByTagName("KLC00010")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")
                            For Each row As XmlElement In listRows

                                Dim medicRowData As New IryouhiDTO.MedicRowData

                                If row.GetElementsByTagName("KLC00020").Item(0) IsNot Nothing Then
                                    medicRowData.MCDMedicReceivedUser = _
                                    DecSanitize(row.GetElementsByTagName("KLC00020").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("KLC00030").Item(0) IsNot Nothing Then
                                    medicRowData.MCDHostpitalAndPharmaciesPaymentName = _
                                    DecSanitize(row.GetElementsByTagName("KLC00030").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("KLC00050").Item(0) IsNot Nothing Then
                                    medicRowData.MCDKbnMedicalRreatment = _
                                    CInt(row.GetElementsByTagName("KLC00050").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("KLC00060").Item(0) IsNot Nothing Then
                                    medicRowData.MCDKbnPurchaseMedicalSupplies = _
                                    CInt(row.GetElementsByTagName("KLC00060").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("KLC00070").Item(0) IsNot Nothing Then
                                    medicRowData.MCDKbnCareInsuranceService = _
                                    CInt(row.GetElementsByTagName("KLC00070").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("KLC00080").Item(0) IsNot Nothing Then
                                    medicRowData.MCDKbnOtherMedical = _
                                    CInt(row.GetElementsByTagName("KLC00080").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("KLC00090").Item(0) IsNot Nothing Then
                                    medicRowData.MCDPaidMedicAmount = row.GetElementsByTagName("KLC00090").Item(0).InnerText
                                End If

                                If row.GetElementsByTagName("KLC00100").Item(0) IsNot Nothing Then
                                    medicRowData.MCDCompensationAmount = row.GetElementsByTagName("KLC00100").Item(0).InnerText
                                End If

                                ' Overflow rows are appended after every first-section row, so
                                ' their indices start where the KOB560 rows ended.
                                iryouhi.MedicDetails.Add(medicRowData)

                            Next
                        Next
                    Next
                Next
            Next

            '自己_医療費の金額（D-6で計算した金額）
            If .SelectSingleNode("SELF_MEDICATION/SELF_KOUJOGAKU") IsNot Nothing Then
                ' SELF_KOUJOGAKU sits directly under SELF_MEDICATION, matching where SaveXml puts
                ' it, and is read with CLng.
                iryouhi.SCDMedicalExpenseDeduction = CLng(.SelectSingleNode("SELF_MEDICATION/SELF_KOUJOGAKU").InnerText)
            End If

            '健康診断費用
            If .SelectSingleNode("SELF_MEDICATION/KOB570/KMC00020") IsNot Nothing Then
                ' The cost fields are read with CInt. SaveXml omits them at zero, so an absent tag
                ' leaves the DTO default.
                iryouhi.EPDHealthCheckup = CInt(.SelectSingleNode("SELF_MEDICATION/KOB570/KMC00020").InnerText)
            End If
            '予防接種の費用
            If .SelectSingleNode("SELF_MEDICATION/KOB570/KMC00030") IsNot Nothing Then
                iryouhi.EPDVaccination = CInt(.SelectSingleNode("SELF_MEDICATION/KOB570/KMC00030").InnerText)
            End If
            '定期健康診断費用
            If .SelectSingleNode("SELF_MEDICATION/KOB570/KMC00040") IsNot Nothing Then
                iryouhi.EPDRegularMedicalExamination = CInt(.SelectSingleNode("SELF_MEDICATION/KOB570/KMC00040").InnerText)
            End If
            '特定健康診査費用
            If .SelectSingleNode("SELF_MEDICATION/KOB570/KMC00050") IsNot Nothing Then
                iryouhi.EPDSpecificMedicalExamination = CInt(.SelectSingleNode("SELF_MEDICATION/KOB570/KMC00050").InnerText)
            End If
            'がん検診費用
            If .SelectSingleNode("SELF_MEDICATION/KOB570/KMC00060") IsNot Nothing Then
                iryouhi.EPDCancerExamination = CInt(.SelectSingleNode("SELF_MEDICATION/KOB570/KMC00060").InnerText)
            End If
            'その他
            If .SelectSingleNode("SELF_MEDICATION/KOB570/KMC00080") IsNot Nothing Then
                iryouhi.EPDOther = CInt(.SelectSingleNode("SELF_MEDICATION/KOB570/KMC00080").InnerText)
            End If
            'その他の内容
            If .SelectSingleNode("SELF_MEDICATION/KOB570/KMC00090") IsNot Nothing Then
                ' Free-text fields pass through DecSanitize, matching the Sanitize in SaveXml.
                iryouhi.EPDOtherContents = DecSanitize(.SelectSingleNode("SELF_MEDICATION/KOB570/KMC00090").InnerText)
            End If
            '発行者名
            If .SelectSingleNode("SELF_MEDICATION/KOB570/KMC00100") IsNot Nothing Then
                iryouhi.EPDIssuerName = DecSanitize(.SelectSingleNode("SELF_MEDICATION/KOB570/KMC00100").InnerText)
            End If

            ' Re-running the same query yields the same root list. This nest walks
            ' SELF_MEDICATION, KOB570, KMD00010 and REPEAT, and the next loop does the same for
            ' KOB575.
            list = xdoc.GetElementsByTagName("IRYOUHI_MEISAI")
            For Each one As XmlElement In list
                Dim iryouhiList = one.GetElementsByTagName("SELF_MEDICATION")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOB570")
                    For Each k As XmlElement In kob560
                        Dim repeat = k.GetElementsByTagName("KMD00010")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")

                            For Each row As XmlElement In listRows
                                Dim selfMedicRowData As New IryouhiDTO.SelfMedicRowData
                                '病院・薬局等の支払先の名称
                                If row.GetElementsByTagName("KMD00020").Item(0) IsNot Nothing Then
                                    selfMedicRowData.DPCPharmaciesPaymentName = _
                                    DecSanitize(row.GetElementsByTagName("KMD00020").Item(0).InnerText)
                                End If
                                '医薬品の名称
                                If row.GetElementsByTagName("KMD00030").Item(0) IsNot Nothing Then
                                    selfMedicRowData.DPCMedicineName = _
                                    DecSanitize(row.GetElementsByTagName("KMD00030").Item(0).InnerText)
                                End If
                                '支払額
                                If row.GetElementsByTagName("KMD00040").Item(0) IsNot Nothing Then
                                    selfMedicRowData.DPCPaidAmount = _
                                    row.GetElementsByTagName("KMD00040").Item(0).InnerText
                                End If
                                'ほてん金等の金額
                                If row.GetElementsByTagName("KMD00050").Item(0) IsNot Nothing Then
                                    selfMedicRowData.DPCCompensationAmount = _
                                    row.GetElementsByTagName("KMD00050").Item(0).InnerText
                                End If
                                ' KOB570 rows are added before the KOB575 rows, so the first 18
                                ' rows come first in SelfMedicDetails.
                                iryouhi.SelfMedicDetails.Add(selfMedicRowData)
                            Next
                        Next
                    Next
                Next
            Next

            ' Overflow self-medication rows with KNC tag names; they are appended after the first
            ' section's rows.
            For Each one As XmlElement In list
                Dim iryouhiList = one.GetElementsByTagName("SELF_MEDICATION")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOB575")
                    For Each k As XmlElement In kob560
                        Dim repeat = k.GetElementsByTagName("KNC00010")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")

                            For Each row As XmlElement In listRows
                                Dim selfMedicRowData As New IryouhiDTO.SelfMedicRowData
                                '病院・薬局等の支払先の名称
                                If row.GetElementsByTagName("KNC00020").Item(0) IsNot Nothing Then
                                    selfMedicRowData.DPCPharmaciesPaymentName = _
                                    DecSanitize(row.GetElementsByTagName("KNC00020").Item(0).InnerText)
                                End If
                                '医薬品の名称
                                If row.GetElementsByTagName("KNC00030").Item(0) IsNot Nothing Then
                                    selfMedicRowData.DPCMedicineName = _
                                    DecSanitize(row.GetElementsByTagName("KNC00030").Item(0).InnerText)
                                End If
                                '支払額
                                If row.GetElementsByTagName("KNC00040").Item(0) IsNot Nothing Then
                                    selfMedicRowData.DPCPaidAmount = _
                                    row.GetElementsByTagName("KNC00040").Item(0).InnerText
                                End If
                                'ほてん金等の金額
                                If row.GetElementsByTagName("KNC00050").Item(0) IsNot Nothing Then
                                    selfMedicRowData.DPCCompensationAmount = _
                                    row.GetElementsByTagName("KNC00050").Item(0).InnerText
                                End If
                                iryouhi.SelfMedicDetails.Add(selfMedicRowData)
                            Next
                        Next
                    Next
                Next
            Next

            'JOUTO_SOUGOU/KOC020-1/EBD00020
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00020") IsNot Nothing Then
                ' The top-level KOC020-1 strings are read raw, without DecSanitize, matching
                ' SaveXml writing them without Sanitize; each one is optional.
                iryouhi.JoutoShisanName = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00020").InnerText
            End If


            'JOUTO_SOUGOU/KOC020-1/EBD00030
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00030") IsNot Nothing Then
                iryouhi.JoutoShisanType = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00030").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00040
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00040") IsNot Nothing Then
                iryouhi.JoutoShisanUseStatus = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00040").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00050
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00050") IsNot Nothing Then
                iryouhi.JoutoShisanVolume = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00050").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00060
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00060") IsNot Nothing Then
                iryouhi.JoutoShisanLocation = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00060").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00110
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00110") IsNot Nothing Then
                iryouhi.JoutoShisanAddress = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00110").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00120
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00120") IsNot Nothing Then
                iryouhi.JoutoShisanKainushiName = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00120").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00130
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00130") IsNot Nothing Then
                iryouhi.JoutoShisanOccupation = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00130").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00140
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00140") IsNot Nothing Then
                iryouhi.JoutoShisanContactDate = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00140").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00150
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00150") IsNot Nothing Then
                iryouhi.JoutoShisanDeliveryDate = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00150").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00160
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00160") IsNot Nothing Then
                iryouhi.JoutoShisanRegistDate = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00160").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00220
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00220") IsNot Nothing Then
                ' The five reason flags are converted with CInt; the other KOC020-1 values stay as
                ' text.
                iryouhi.JoutoShisanSailReason1 = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00220").InnerText)
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00230
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00230") IsNot Nothing Then
                iryouhi.JoutoShisanSailReason2 = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00230").InnerText)
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00240
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00240") IsNot Nothing Then
                iryouhi.JoutoShisanSailReason3 = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00240").InnerText)
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00250
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00250") IsNot Nothing Then
                iryouhi.JoutoShisanSailReason4 = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00250").InnerText)
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00260
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00260") IsNot Nothing Then
                iryouhi.JoutoShisanSailReason5 = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00260").InnerText)
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00300
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00300") IsNot Nothing Then
                iryouhi.JoutoShisanSailReason5Str = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00300").InnerText
            End If

            list = xdoc.GetElementsByTagName("IRYOUHI_MEISAI")
            ' Money receipt rows: both fields pass through DecSanitize, and an empty REPEAT still
            ' adds a MoneyReceiptRowData with default fields.
            For Each one As XmlElement In list
                Dim iryouhiList = one.GetElementsByTagName("JOUTO_SOUGOU")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOC020-1")
                    For Each k As XmlElement In kob560
                        Dim repeat = k.GetElementsByTagName("EBD00320")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")

                            For Each row As XmlElement In listRows
                                Dim moneyReceiptRowData As New IryouhiDTO.MoneyReceiptRowData
                                '年月日
                                If row.GetElementsByTagName("EBD00330").Item(0) IsNot Nothing Then
                                    moneyReceiptRowData.Date1 = _
                                    DecSanitize(row.GetElementsByTagName("EBD00330").Item(0).InnerText)
                                End If
                                '金額
                                If row.GetElementsByTagName("EBD00340").Item(0) IsNot Nothing Then
                                    moneyReceiptRowData.Price = _
                                    DecSanitize(row.GetElementsByTagName("EBD00340").Item(0).InnerText)
                                End If

                                iryouhi.MoneyReceipts.Add(moneyReceiptRowData)
                            Next
                        Next
                    Next
                Next
            Next

            'JOUTO_SOUGOU/KOC020-1/EBD00360
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00360") IsNot Nothing Then
                iryouhi.JoutoShisanReceivablesDate = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00360").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00370
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00370") IsNot Nothing Then
                ' These values are copied from InnerText without conversion, as SaveXml wrote them
                ' unchanged.
                iryouhi.JoutoShisanReceivablesMoney = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00370").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBD00400
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00400") IsNot Nothing Then
                iryouhi.JoutoShisanTransferPrice = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBD00400").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBE00040
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00040") IsNot Nothing Then
                iryouhi.KounyuDaikinHiyouAddress = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00040").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBE00050
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00050") IsNot Nothing Then
                iryouhi.KounyuDaikinHiyouName = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00050").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBE00060
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00060") IsNot Nothing Then
                iryouhi.KounyuDaikinHiyouDate = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00060").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBE00070 
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00070") IsNot Nothing Then
                iryouhi.KounyuDaikinHiyouPrice = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00070").InnerText
            End If

            list = xdoc.GetElementsByTagName("IRYOUHI_MEISAI")
            ' Purchase-cost rows, all five fields decoded; the order in KounyuDaikinHiyouAdd
            ' follows the REPEAT order in the file.
            For Each one As XmlElement In list
                Dim iryouhiList = one.GetElementsByTagName("JOUTO_SOUGOU")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOC020-1")
                    For Each k As XmlElement In kob560
                        Dim repeat = k.GetElementsByTagName("EBE00080")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")

                            For Each row As XmlElement In listRows
                                Dim kounyuDaikinHiyouAddRowData As New IryouhiDTO.KounyuDaikinHiyouAddRowData
                                '購入代金等の内訳_種類
                                If row.GetElementsByTagName("EBE00090").Item(0) IsNot Nothing Then
                                    kounyuDaikinHiyouAddRowData.Type = _
                                    DecSanitize(row.GetElementsByTagName("EBE00090").Item(0).InnerText)
                                End If
                                '購入代金等の内訳_住居表示
                                If row.GetElementsByTagName("EBE00110").Item(0) IsNot Nothing Then
                                    kounyuDaikinHiyouAddRowData.Address = _
                                    DecSanitize(row.GetElementsByTagName("EBE00110").Item(0).InnerText)
                                End If
                                '購入代金等の内訳_所有者氏名
                                If row.GetElementsByTagName("EBE00120").Item(0) IsNot Nothing Then
                                    kounyuDaikinHiyouAddRowData.Name = _
                                    DecSanitize(row.GetElementsByTagName("EBE00120").Item(0).InnerText)
                                End If
                                '購入代金等の内訳_年月日
                                If row.GetElementsByTagName("EBE00130").Item(0) IsNot Nothing Then
                                    kounyuDaikinHiyouAddRowData.PaymentDate = _
                                    DecSanitize(row.GetElementsByTagName("EBE00130").Item(0).InnerText)
                                End If
                                '購入代金等の内訳_金額
                                If row.GetElementsByTagName("EBE00140").Item(0) IsNot Nothing Then
                                    kounyuDaikinHiyouAddRowData.Price = _
                                    DecSanitize(row.GetElementsByTagName("EBE00140").Item(0).InnerText)
                                End If

                                iryouhi.KounyuDaikinHiyouAdd.Add(kounyuDaikinHiyouAddRowData)
                            Next
                        Next
                    Next
                Next
            Next

            'JOUTO_SOUGOU/KOC020-1/EBE00150
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00150") IsNot Nothing Then
                ' The subtotal, acquisition-cost and calculation-method fields are copied as text.
                iryouhi.KounyuDaikinHiyouSubTotal = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00150").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBE00210
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00210") IsNot Nothing Then
                iryouhi.KounyuDaikinShutokuhiPrice = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00210").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBE00220
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00220") IsNot Nothing Then
                iryouhi.KounyuDaikinShutokuhiAmortization = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00220").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBE00240
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00240") IsNot Nothing Then
                iryouhi.KounyuDaikinShutokuhiUpper = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00240").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-1/EBE00250
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00250") IsNot Nothing Then
                iryouhi.KounyuDaikinShutokuhiLower = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBE00250").InnerText
            End If

            list = xdoc.GetElementsByTagName("IRYOUHI_MEISAI")
            ' Transfer-cost rows from EBF00010, decoded like the purchase-cost rows.
            For Each one As XmlElement In list
                Dim iryouhiList = one.GetElementsByTagName("JOUTO_SOUGOU")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOC020-1")
                    For Each k As XmlElement In kob560
                        Dim repeat = k.GetElementsByTagName("EBF00010")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")

                            For Each row As XmlElement In listRows
                                Dim jyoutoHiyouRowData As New IryouhiDTO.JoutoHiyouRowData
                                '譲渡に要した費用の内訳_種類
                                If row.GetElementsByTagName("EBF00020").Item(0) IsNot Nothing Then
                                    jyoutoHiyouRowData.Type = _
                                    DecSanitize(row.GetElementsByTagName("EBF00020").Item(0).InnerText)
                                End If
                                '譲渡に要した費用の内訳_住居表示
                                If row.GetElementsByTagName("EBF00040").Item(0) IsNot Nothing Then
                                    jyoutoHiyouRowData.Address = _
                                    DecSanitize(row.GetElementsByTagName("EBF00040").Item(0).InnerText)
                                End If
                                '譲渡に要した費用の内訳_所有者氏名
                                If row.GetElementsByTagName("EBF00050").Item(0) IsNot Nothing Then
                                    jyoutoHiyouRowData.Name = _
                                    DecSanitize(row.GetElementsByTagName("EBF00050").Item(0).InnerText)
                                End If
                                '譲渡に要した費用の内訳_年月日
                                If row.GetElementsByTagName("EBF00060").Item(0) IsNot Nothing Then
                                    jyoutoHiyouRowData.PaymentDate = _
                                    DecSanitize(row.GetElementsByTagName("EBF00060").Item(0).InnerText)
                                End If
                                '譲渡に要した費用の内訳_金額
                                If row.GetElementsByTagName("EBF00070").Item(0) IsNot Nothing Then
                                    jyoutoHiyouRowData.Price = _
                                    DecSanitize(row.GetElementsByTagName("EBF00070").Item(0).InnerText)
                                End If

                                iryouhi.JoutoHiyou.Add(jyoutoHiyouRowData)
                            Next
                        Next
                    Next
                Next
            Next

            'JOUTO_SOUGOU/KOC020-1/EBF00080
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBF00080") IsNot Nothing Then
                iryouhi.JoutoHiyouTransferCost = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBF00080").InnerText
            End If

            '特例に係る短期譲渡所得の特別控除額_下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00030") IsNot Nothing Then
                ' The short-term selectors use CInt. SaveXml writes them only above zero, so an
                ' absent tag leaves the default.
                iryouhi.JoutoShotokuKingakuShortLow = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00030").InnerText)
            End If

            '特例に係る短期譲渡所得の特別控除額_内書き
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00040") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortMeasures = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00040").InnerText)
            End If

            '特例に係る短期譲渡所得の計算_該当条項上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00050") IsNot Nothing Then
                ' The article and amount fields of the short-term block are copied as text without
                ' decoding.
                iryouhi.JoutoShotokuKingakuShortUpperArticle1 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00050").InnerText
            End If

            '特例に係る短期譲渡所得の計算_該当条項下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00060") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortUpperArticle2 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00060").InnerText
            End If

            '特例に係る短期譲渡所得の計算_該当条項局欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00070") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortLowerArticle1 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00070").InnerText
            End If

            '特例に係る短期譲渡所得の計算_該当条項下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00080") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortLowerArticle2 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00080").InnerText
            End If


            '特例に係る短期譲渡所得の計算_収入金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00100") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortIncome = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00100").InnerText
            End If

            '特例に係る短期譲渡所得の計算_必要経費_上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00120") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortCostUpper = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00120").InnerText
            End If

            '特例に係る短期譲渡所得の計算_必要経費_下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00130") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortCostLower = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00130").InnerText
            End If

            '特例に係る短期譲渡所得の計算_所得から差し引かれる金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00140") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00140").InnerText
            End If

            '特例に係る短期譲渡所得の計算_所得から特別控除額の額計
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00150") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortSpecialDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00150").InnerText
            End If

            '特例に係る短期譲渡所得の計算_差引金額（短期譲渡所得の金額）
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00160") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortCapitalGains = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00160").InnerText
            End If

            '優良住宅地の譲渡の計算_収入金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00170") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortUpperIncome = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00170").InnerText
            End If

            '優良住宅地の譲渡の計算_必要経費_上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00178") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortUpperCostUpper = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00178").InnerText
            End If

            '優良住宅地の譲渡の計算_必要経費_下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00180") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortUpperCostLower = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00180").InnerText
            End If

            '優良住宅地の譲渡の計算_所得から差し引かれる金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00185") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortUpperDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00185").InnerText
            End If

            '優良住宅地の譲渡の計算_所得から差し引かれる金額（内書き）
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00190") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortUpperSpecialDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00190").InnerText
            End If

            '優良住宅地の譲渡の計算_差引金額（土地・建物等の譲渡所得の金額）
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00195") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuShortUpperCapitalGains = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00195").InnerText
            End If

            '特例に係る長期譲渡所得の特別控除額_下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00220") IsNot Nothing Then
                ' The long-term selectors are converted like their short-term counterparts, and
                ' the fields after them are copied as text.
                iryouhi.JoutoShotokuKingakuLongLow = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00220").InnerText)
            End If

            '特例に係る長期譲渡所得の特別控除額_内書き
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00230") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongMeasures = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00230").InnerText)
            End If

            '特例に係る長期譲渡所得の計算_該当条項上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00240") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongUpperArticle1 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00240").InnerText
            End If

            '特例に係る長期譲渡所得の計算_該当条項下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00250") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongUpperArticle2 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00250").InnerText
            End If

            '特例に係る長期譲渡所得の計算_該当条項上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00260") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongLowerArticle1 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00260").InnerText
            End If

            '特例に係る長期譲渡所得の計算_該当条項下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00270") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongLowerArticle2 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00270").InnerText
            End If

            '特例に係る長期譲渡所得の計算_収入金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00290") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongIncome = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00290").InnerText
            End If

            '特例に係る長期譲渡所得の計算_必要経費_上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00310") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongCostUpper = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00310").InnerText
            End If


            '特例に係る長期譲渡所得の計算_必要経費_下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00320") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongCostLower = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00320").InnerText
            End If

            '特例に係る長期譲渡所得の計算_所得から差し引かれる金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00330") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00330").InnerText
            End If

            '特例に係る長期譲渡所得の計算_所得から特別控除額の額計
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00340") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongSpecialDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00340").InnerText
            End If

            '特例に係る長期譲渡所得の計算_差引金額（土地・建物等の譲渡所得の金額）
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00350") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongCapitalGains = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00350").InnerText
            End If

            '優良住宅地の譲渡の計算_収入金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00370") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongUpperIncome = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00370").InnerText
            End If

            '優良住宅地の譲渡の計算_必要経費_上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00390") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongUpperCostUpper = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00390").InnerText
            End If

            '優良住宅地の譲渡の計算_必要経費_下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00400") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongUpperCostLower = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00400").InnerText
            End If

            '優良住宅地の譲渡の計算_所得から差し引かれる金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00410") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongUpperDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00410").InnerText
            End If

            '優良住宅地の譲渡の計算_所得から差し引かれる金額（内書き）
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00420") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongUpperSpecialDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00420").InnerText
            End If

            '優良住宅地の譲渡の計算_差引金額（土地・建物等の譲渡所得の金額）
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00430") IsNot Nothing Then
                iryouhi.JoutoShotokuKingakuLongUpperCapitalGains = .SelectSingleNode("JOUTO_SOUGOU/KOC020-1/EBG00430").InnerText
            End If

            'JOUTO_SOUGOU/KOC020-2/EBH00020
            list = xdoc.GetElementsByTagName("IRYOUHI_MEISAI")
            ' KOC020-2 rows under EBH00020, seven decoded fields each, appended to KaikaeShisan in
            ' file order.
            For Each one As XmlElement In list
                Dim iryouhiList = one.GetElementsByTagName("JOUTO_SOUGOU")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOC020-2")
                    For Each k As XmlElement In kob560
                        Dim repeat = k.GetElementsByTagName("EBH00020")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")

                            For Each row As XmlElement In listRows
                                Dim kaikaeShisanRowData As New IryouhiDTO.KaikaeShisanRowData
                                '住所地
                                If row.GetElementsByTagName("EBH00030").Item(0) IsNot Nothing Then
                                    kaikaeShisanRowData.Address = _
                                    DecSanitize(row.GetElementsByTagName("EBH00030").Item(0).InnerText)
                                End If
                                '資産の種類
                                If row.GetElementsByTagName("EBH00040").Item(0) IsNot Nothing Then
                                    kaikaeShisanRowData.Type = _
                                    DecSanitize(row.GetElementsByTagName("EBH00040").Item(0).InnerText)
                                End If
                                '数量
                                If row.GetElementsByTagName("EBH00050").Item(0) IsNot Nothing Then
                                    kaikaeShisanRowData.Volume = _
                                    DecSanitize(row.GetElementsByTagName("EBH00050").Item(0).InnerText)
                                End If
                                '使用状況
                                If row.GetElementsByTagName("EBH00060").Item(0) IsNot Nothing Then
                                    kaikaeShisanRowData.Use = _
                                    DecSanitize(row.GetElementsByTagName("EBH00060").Item(0).InnerText)
                                End If
                                '契約日
                                If row.GetElementsByTagName("EBH00070").Item(0) IsNot Nothing Then
                                    kaikaeShisanRowData.ContractDate = _
                                    DecSanitize(row.GetElementsByTagName("EBH00070").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("EBH00080").Item(0) IsNot Nothing Then
                                    kaikaeShisanRowData.GetDate = _
                                    DecSanitize(row.GetElementsByTagName("EBH00080").Item(0).InnerText)
                                End If

                                If row.GetElementsByTagName("EBH00090").Item(0) IsNot Nothing Then
                                    kaikaeShisanRowData.StartDateOfUse = _
                                    DecSanitize(row.GetElementsByTagName("EBH00090").Item(0).InnerText)
                                End If

                                iryouhi.KaikaeShisan.Add(kaikaeShisanRowData)
                            Next
                        Next
                    Next
                Next
            Next

            'JOUTO_SOUGOU/KOC020-2/EBH00220
            list = xdoc.GetElementsByTagName("IRYOUHI_MEISAI")
            ' The second KOC020-2 row list, under EBH00210, with five decoded fields per row.
            For Each one As XmlElement In list
                Dim iryouhiList = one.GetElementsByTagName("JOUTO_SOUGOU")
                For Each ir As XmlElement In iryouhiList
                    Dim kob560 = ir.GetElementsByTagName("KOC020-2")
                    For Each k As XmlElement In kob560
                        Dim repeat = k.GetElementsByTagName("EBH00210")
                        For Each rep As XmlElement In repeat
                            Dim listRows = rep.GetElementsByTagName("REPEAT")

                            For Each row As XmlElement In listRows
                                Dim shisanKounyuDaikinRowData As New IryouhiDTO.ShisanKounyuDaikinRowData
                                '宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳
                                If row.GetElementsByTagName("EBH00220").Item(0) IsNot Nothing Then
                                    shisanKounyuDaikinRowData.CostDetails = _
                                    DecSanitize(row.GetElementsByTagName("EBH00220").Item(0).InnerText)
                                End If
                                '宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳
                                If row.GetElementsByTagName("EBH00240").Item(0) IsNot Nothing Then
                                    shisanKounyuDaikinRowData.Address = _
                                    DecSanitize(row.GetElementsByTagName("EBH00240").Item(0).InnerText)
                                End If
                                '宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳
                                If row.GetElementsByTagName("EBH00250").Item(0) IsNot Nothing Then
                                    shisanKounyuDaikinRowData.Name = _
                                    DecSanitize(row.GetElementsByTagName("EBH00250").Item(0).InnerText)
                                End If
                                '宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳
                                If row.GetElementsByTagName("EBH00260").Item(0) IsNot Nothing Then
                                    shisanKounyuDaikinRowData.PaymentDate = _
                                    DecSanitize(row.GetElementsByTagName("EBH00260").Item(0).InnerText)
                                End If
                                '宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳
                                If row.GetElementsByTagName("EBH00270").Item(0) IsNot Nothing Then
                                    shisanKounyuDaikinRowData.Price = _
                                    DecSanitize(row.GetElementsByTagName("EBH00270").Item(0).InnerText)
                                End If


                                iryouhi.ShisanKounyuDaikin.Add(shisanKounyuDaikinRowData)
                            Next
                        Next
                    Next
                Next
            Next
            '宅建業者から購入した土地等を譲渡したことにより生じた所得の金額の内訳_小計
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBH00280") IsNot Nothing Then
                ' The KOC020-2 total is copied as text.
                iryouhi.ShisanKounyuDaikinTotalAmount = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBH00280").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00020") IsNot Nothing Then
                ' EBI00020 is converted with CInt, like EBI00210 to EBI00230 below; the remaining
                ' EBI fields are copied as text.
                iryouhi.JoutoShotokuTokuteiShisanSection = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00020").InnerText)
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　該当条項(上欄)
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00030") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanUpperArticle1 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00030").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　該当条項(上欄)
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00040") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanUpperArticle2 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00040").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　該当条項(下欄)
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00050") IsNot Nothing Then
                iryouhi.JoutoshotokuTokuteiShisanLowerArticle1 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00050").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　該当条項(下欄)
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00060") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanLowerArticle2 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00060").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　収入金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00070") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanIncome = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00070").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　必要経費　上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00090") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanCostUpper = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00090").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　必要経費　中欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00100") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanCostMiddle = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00100").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　必要経費　下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00110") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanCostLower = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00110").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　所得から差し引かれる金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00120") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00120").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　所得から特別控除額の額計（内書き）
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00130") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanSpecialDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00130").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　差し引き金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00140") IsNot Nothing Then
                iryouhi.JoutoShotokuTokuteiShisanCapitalGains = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00140").InnerText
            End If


            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　課稅短期譲渡所得金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00210") IsNot Nothing Then
                ' The second EBI block begins here. Its three integer fields come first, followed
                ' by strings and amounts copied as text.
                iryouhi.JoutoShotokuKoteiShisanSection = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00210").InnerText)
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　短期譲渡所得に対する税額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00220") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanLow = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00220").InnerText)
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　短期譲渡所得に対する税額b調整金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00230") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanMeasures = CInt(.SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00230").InnerText)
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　該当条項(上欄)
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00240") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanUpperArticle1 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00240").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　該当条項(下欄)
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00250") IsNot Nothing Then
                iryouhi.JoutoshotokuKoteiShisanLowerArticle1 = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00250").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　収入金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00260") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanIncome = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00260").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　必要経費　上欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00280") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanCostUpper = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00280").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　必要経費　中欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00290") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanCostMiddle = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00290").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　必要経費　下欄
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00300") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanCostLower = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00300").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　所得から差し引かれる金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00310") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00310").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　所得から特別控除額の額計(内書き)
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00320") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanSpecialDeduction = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00320").InnerText
            End If

            '譲渡所得の計算_短期譲渡所得に対する税額の計算_課稅短期譲渡所得金額　差し引き金額
            If .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00330") IsNot Nothing Then
                iryouhi.JoutoShotokuKoteiShisanCapitalGains = .SelectSingleNode("JOUTO_SOUGOU/KOC020-2/EBI00330").InnerText
            End If

            ' The shared DTO is replaced only here, after every field has been read, with the
            ' result of DeepClone applied to the local object.
            MainWindow.iryouhiDTO = DeepClone(iryouhi)

        End With

        Return Cnt
    End Function

    ''' <summary>
    ''' タグ内容のパーサーチェック
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    Private Function xmlParserCheck(ByVal FileName As String) As String
        ' Reads the whole file once through a validating XmlReader and returns an empty string if
        ' no exception occurs, otherwise the exception's message. Any exception raised during
        ' Read, such as malformed markup or a DTD validation error, is caught, logged and
        ' reported. Opening the file happens in XmlReader.Create, before the Try, so a file that
        ' cannot be opened throws to the caller.
        Dim strErr As String = ""
        Dim reader As System.Xml.XmlReader

        Dim readerSetting As New System.Xml.XmlReaderSettings
        ' DTDs are parsed and used for validation, while a Nothing resolver keeps the reader from
        ' loading external DTD or entity files.
        readerSetting.DtdProcessing = System.Xml.DtdProcessing.Parse
        readerSetting.ValidationType = System.Xml.ValidationType.DTD
        readerSetting.XmlResolver = Nothing
        reader = System.Xml.XmlReader.Create(FileName, readerSetting)

        Try
            ' The loop does nothing but call Read; each call parses the next node, and the first
            ' error ends the loop with an exception.
            While reader.Read()
                ' 読み込んだファイルがDTD定義に従っているかチェック
            End While
        Catch ex As Exception
            strErr = ex.Message
            LogProc.WriteLog("システムエラーが発生しました。", ex)
        Finally
            ' Closes the reader whether or not parsing failed, releasing the file before the
            ' caller opens it again with XmlDocument.Load.
            reader.Close()
            reader = Nothing
            readerSetting = Nothing
        End Try

        Return strErr
    End Function

    ''' <summary>
    ''' Turns double and single quotes into the text &amp;quot; and &amp;apos; before the value goes
    ''' into a text node, and maps both Nothing and the empty string to an empty string. Example:
    ''' 5"x3" becomes 5&amp;quot;x3&amp;quot;, which XmlDocument then writes with each ampersand
    ''' escaped. The characters &lt;, &gt; and &amp; are left alone here because XmlDocument escapes
    ''' them itself.
    ''' </summary>
    Private Function Sanitize(ByVal str As String) As String
        ' The two tests are joined with Or, which evaluates both, but "".Equals(Nothing) returns
        ' False rather than throwing, so a Nothing input reaches the Is Nothing test and returns
        ' an empty string.
        If "".Equals(str) Or str Is Nothing Then
            Return ""
        Else
            str = str.Replace("""", "&quot;")
            str = str.Replace("'", "&apos;")
            Return str
        End If

    End Function

    ''' <summary>
    ''' Returns an empty string unchanged. Any other input goes through the five replacements in the
    ''' order listed, each working on the previous result. Every call in ReadXml passes an element's
    ''' InnerText.
    ''' </summary>
    Private Function DecSanitize(ByVal str As String) As String
        If "".Equals(str) Then
            Return str
        Else
            ' Reverses Sanitize after XmlDocument has already undone the XML escaping. Worked
            ' example: it's becomes it&apos;s in Sanitize, is written to disk as it&amp;apos;s,
            ' comes out of InnerText as it&apos;s and is turned back into it's here.
            Return str.Replace("&lt;", "<") _
                .Replace("&gt;", ">") _
                .Replace("&amp;", "&") _
                .Replace("&quot;", """") _
                .Replace("&apos;", "'")

        End If
    End Function
End Class

Imports IryouhiMeisai

''' <summary>
''' 002: 起動、メニュー、バージョン情報、ファイル選択・復元・バックアップの土台.
''' </summary>
Public Class StartupTests

    ''' <summary>
    ''' These are the texts InitProc leaves in ErrMsg. The first is for when no data file can be
    ''' read, and the second is for a damaged data file.
    ''' </summary>
    Private Const NewFileMsg As String = "プログラムがデータを確認できませんでした。新規にデータファイルを作成します。"
    Private Const BrokenMsg As String = "データファイルが破損しています。新規にデータファイルを作成します。"

    ' The program's code reads the default instance (My.Forms.MainWindow).
    Private Shared Function Mw() As MainWindow
        Return Global.IryouhiMeisai.My.MyProject.Forms.MainWindow
    End Function

    ''' <summary>
    ''' These paths are real folders under the user profile. Fresh here and FreshDataFile in
    ''' TransferIncomeTests both delete this same root.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "BlueReturnA")
    Private Shared ReadOnly Conf As String = Path.Combine(Root, "IryouhiMeisai", "CONF", "iryouhiMeisai_user.xml")
    Private Shared ReadOnly Data As String = Path.Combine(Root, "IryouhiMeisai", "DATA")

    ' A fresh profile folder and no remembered data file.
    Private Shared Sub Fresh()
        ' Removing the folder tree, the remembered path and the old DTO puts the program back in
        ' first-start state.
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
        Mw().lastTimeUsedXMLFileFullPath = ""
        Mw().iryouhiDTO = New IryouhiDTO
    End Sub

    ' A data file written by the program's own SaveXml: owner, year, notice amount and rows.
    Private Shared Function SaveData(name As String, rows As Integer) As String
        Dim w = Mw()
        w.iryouhiChild = New Iryouhi
        ' The owner name holds a space, an apostrophe and a double quote, so the round trip checks
        ' that such characters survive SaveXml and the later read.
        w.iryouhiDTO = New IryouhiDTO With {.Year = 2023, .User = "山田 'O""Hara", .MCNMedicAmount = 120000}
        ' Before saving, the notice box on the medical screen is filled to agree with
        ' MCNMedicAmount.
        w.iryouhiChild.Controls.Find("TBIryouhiTsuchi", True)(0).Text = "120,000"
        For i = 1 To rows
            ' Row i pays i × 1,000 and gets back i × 10, so row 17 holds 17000 and 170.
            w.iryouhiDTO.MedicDetails.Add(New IryouhiDTO.MedicRowData With {
                .MCDMedicReceivedUser = "受診者" & i, .MCDHostpitalAndPharmaciesPaymentName = "病院" & i,
                .MCDKbnMedicalRreatment = 1, .MCDPaidMedicAmount = CStr(i * 1000), .MCDCompensationAmount = CStr(i * 10)})
        Next
        Directory.CreateDirectory(Data)
        Dim dataFile As String = Path.Combine(Data, name)
        Assert.True(New XmlProc().SaveXml(dataFile))
        Return dataFile
    End Function

    <Fact>
    Public Sub StartMakesFoldersAndSettingsThenReadsTheRememberedDataFile()
        Fresh()
        Dim init As New InitProc
        ' On a fresh profile, ExecProc still reports success. It creates the DATA folder and the
        ' settings file, and leaves the new-file message.
        Assert.True(CBool(init.ExecProc()))
        Assert.Equal(NewFileMsg, init.ErrMsg)
        Assert.True(Directory.Exists(Data))
        Assert.True(File.Exists(Conf))

        Dim dataFile As String = SaveData("2023_a.xml", 1)
        ' SaveConfXml records the data file in the settings file. The next start reads that file,
        ' so ErrMsg is empty and the year comes back.
        Assert.True(New XmlProc().SaveConfXml(Conf, dataFile))
        Mw().iryouhiDTO = New IryouhiDTO
        init = New InitProc
        Assert.True(CBool(init.ExecProc()))
        Assert.Equal("", init.ErrMsg)
        Assert.Equal(2023, Mw().iryouhiDTO.Year)

        ' The menu shows the owner and the year of the data read.
        Mw().MenuShow(-1)
        Assert.Equal("山田 'O""Hara", Mw().menuChild.Controls.Find("LblGysy", True)(0).Text)
        ' The menu labels must show the owner and the year taken from the DTO just read.
        Assert.Equal("2023", Mw().menuChild.Controls.Find("LblKikiNnd", True)(0).Text)
        Mw().menuChild.Hide()
    End Sub

    <Fact>
    Public Sub VersionDialogShowsTheVersionAndItsButtonClosesIt()
        Dim v As New IryouhiMeisai.Version
        v.Show()
        Assert.Equal("バージョン：Ver.10.0（2026.0.0.0）", v.Controls.Find("LblVersion", True)(0).Text)
        CType(v.Controls.Find("BtnEsc", True)(0), Windows.Forms.Button).PerformClick()
        ' Clicking the button must dispose the form, not just hide it.
        Assert.True(v.IsDisposed)
    End Sub

    <Fact>
    Public Sub SelectedDataFileGivesBackOwnerYearRowsAndAmounts()
        Fresh()
        ' 17 rows: the first 16 go to KOB560, the 17th to KOB565.
        Dim dataFile As String = SaveData("2023_b.xml", 17)
        Mw().iryouhiDTO = New IryouhiDTO

        Dim init As New InitProc
        Assert.Equal(0, init.XmlFileRead(dataFile))
        Dim dto = Mw().iryouhiDTO
        Assert.Equal(2023, dto.Year)
        Assert.Equal("山田 'O""Hara", dto.User)
        Assert.Equal(120000L, dto.MCNMedicAmount)
        ' SaveData never sets MCNPaidMedicAmountStr, and the value read back is expected to be
        ' NotTag.
        Assert.Equal("NotTag", dto.MCNPaidMedicAmountStr)
        Assert.Equal(17, dto.MedicDetails.Count)
        ' Indexes 0, 15 and 16 cover the first row and both sides of the 16-row split.
        For Each i In {0, 15, 16}
            Assert.Equal("受診者" & (i + 1), dto.MedicDetails(i).MCDMedicReceivedUser)
            Assert.Equal("病院" & (i + 1), dto.MedicDetails(i).MCDHostpitalAndPharmaciesPaymentName)
            Assert.Equal(1, dto.MedicDetails(i).MCDKbnMedicalRreatment)
            Assert.Equal(CStr((i + 1) * 1000), dto.MedicDetails(i).MCDPaidMedicAmount)
            Assert.Equal(CStr((i + 1) * 10), dto.MedicDetails(i).MCDCompensationAmount)
        Next
    End Sub

    <Fact>
    Public Sub BackupSourceAndSuggestedNameAreTheSelectedDataFile()
        ' DataBackup copies lastTimeUsedXMLFileFullPath and suggests lastTimeUsedXMLFileName + ".xml";
        ' File > Select and restore set both through UpDatelastTimeUsedXMLFileInfo.
        Fresh()
        Dim dataFile As String = SaveData("2023_c.xml", 1)
        ' The folder is passed with a trailing separator. The stored folder path is expected
        ' without it, and the stored name without .xml.
        CommonProc.UpDatelastTimeUsedXMLFileInfo(Data & Path.DirectorySeparatorChar, "2023_c.xml")
        Assert.Equal(dataFile, Mw().lastTimeUsedXMLFileFullPath)
        Assert.Equal(Data, Mw().lastTimeUsedXMLFilePath)
        Assert.Equal("2023_c.xml", Mw().lastTimeUsedXMLFileName & ".xml")
        Assert.Equal(Data, MainWindow.GetSaveDirPath())
    End Sub

    <Fact>
    Public Sub BrokenSettingsFileGivesTheCallersMessagesAndIsRewrittenEmpty()
        Fresh()
        Directory.CreateDirectory(Path.GetDirectoryName(Conf))
        ' The settings file is cut off mid-element. ExecProc still succeeds, and the message gains
        ' a second line after the new-file text.
        File.WriteAllText(Conf, "<IryouhiMeisai><XmlFileOpenPath>")
        Dim init As New InitProc
        Assert.True(CBool(init.ExecProc()))
        Assert.StartsWith(NewFileMsg & vbCrLf & "（データファイルを作成済みの場合は", init.ErrMsg)
        ' The argument picks the message a caller gets back. For a broken file, 2 gives an empty
        ' string; below, 3 gives the stop message and 0 the new-file message.
        Assert.Equal("", New XmlProc().ConfFileRead(2))

        ' This file is well-formed XML but has a different root element.
        File.WriteAllText(Conf, "<?xml version=""1.0""?><Other><XmlFileOpenPath>x.xml</XmlFileOpenPath></Other>")
        Assert.EndsWith("処理を継続することができません。" & vbCrLf & "アプリケーションを終了します。", New XmlProc().ConfFileRead(3))
        File.WriteAllText(Conf, "<Other/>")
        Assert.Equal("環境設定ファイルを読み込みできません。新規データファイルとして保存します。", New XmlProc().ConfFileRead(0))
        ' After these failed reads, no data file path is remembered.
        Assert.Equal("", Mw().lastTimeUsedXMLFileFullPath)
    End Sub

    <Fact>
    Public Sub BrokenDataFileGivesTheDamagedMessageAndLeavesTheData()
        Fresh()
        Directory.CreateDirectory(Data)
        Directory.CreateDirectory(Path.GetDirectoryName(Conf))
        Dim broken As String = Path.Combine(Data, "broken.xml")
        ' Truncated XML makes XmlFileRead return 1. A well-formed file of the wrong kind returns
        ' 2. Both leave BrokenMsg and keep the DTO's year at 0.
        File.WriteAllText(broken, "<IRYOUHI_MEISAI><YEAR>2023")
        Dim init As New InitProc
        Assert.Equal(1, init.XmlFileRead(broken))
        Assert.Equal(BrokenMsg, init.ErrMsg)
        File.WriteAllText(broken, "<IryouhiMeisai><XmlFileOpenPath/></IryouhiMeisai>")
        Assert.Equal(2, init.XmlFileRead(broken))
        Assert.Equal(BrokenMsg, init.ErrMsg)
        Assert.Equal(0, Mw().iryouhiDTO.Year)

        ' At start-up the remembered file is broken: carry on with the message.
        Assert.True(New XmlProc().SaveConfXml(Conf, broken))
        init = New InitProc
        ' At start-up the remembered file is damaged. ExecProc still returns True and passes on
        ' that message.
        Assert.True(CBool(init.ExecProc()))
        Assert.Equal(BrokenMsg, init.ErrMsg)

        ' A file the program wrote for a record with no year yet is not broken.
        Dim noYear As String = Path.Combine(Data, "noyear.xml")
        ' With a new DTO and a new medical screen, the file is saved with year 0. Reading it back
        ' must return 0, meaning success, and leave the year at 0.
        Mw().iryouhiDTO = New IryouhiDTO
        Mw().iryouhiChild = New Iryouhi
        Assert.True(New XmlProc().SaveXml(noYear))
        Assert.Equal(0, init.XmlFileRead(noYear))
        Assert.Equal(0, Mw().iryouhiDTO.Year)
    End Sub

End Class

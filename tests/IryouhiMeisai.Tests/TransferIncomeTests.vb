Imports System.Reflection
Imports System.Windows.Forms
Imports GrapeCity.Win.MultiRow
Imports IryouhiMeisai

''' <summary>
''' 002: 譲渡所得の内訳書 (JoutoShotoku) and closing the main window, through MainWindow's default
''' instance, which the program's own code (UpdateDTO, XmlProc, InitProc) reads.
''' </summary>
Public Class TransferIncomeTests

    ''' <summary>
    ''' This is the same default instance the program's code reads. Each test assigns a new child
    ''' screen before using it.
    ''' </summary>
    Private Shared Function MainForm() As MainWindow
        Return Global.IryouhiMeisai.My.MyProject.Forms.MainWindow
    End Function

    ''' <summary>MainWindow.PrintScreen: the screen whose branch FormClosing takes (0 menu, 3 transfer income).</summary>
    Private Shared Sub SetPrintScreen(main As MainWindow, screen As Integer)
        ' PrintScreen is private, so it is set through reflection. Tests that set it to 3 put 0
        ' back afterwards.
        GetType(MainWindow).GetField("PrintScreen", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, screen)
    End Sub

    Private Shared Function FreshDataFile() As String
        ' The whole folder under the user profile is deleted, the same root StartupTests uses. The
        ' returned path is for a file that does not exist yet.
        Dim dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "BlueReturnA")
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Return Path.Combine(dir, "2020_山田太郎_医療費明細_test.xml")
    End Function

    ''' <summary>Types text into a grid cell through the cell editor and moves on, as a user does.</summary>
    Private Shared Sub TypeIntoCell(grid As GcMultiRow, cellName As String, text As String, nextCell As String)
        ' Cells are found by name, and CellIndex gives the column for CellPosition. Only row 0 is
        ' used.
        grid.CurrentCellPosition = New CellPosition(0, grid.Rows(0).Cells(cellName).CellIndex)
        ' Asserting True confirms that editing actually began before the text is typed.
        Assert.True(grid.BeginEdit(False))
        ' The TextBox is looked for among the children of every grid child control, so it does not
        ' matter which child hosts the editor.
        Dim editor = grid.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of TextBox)).First()
        editor.Text = text
        ' Moving to the named next cell ends the edit and commits it through the screen's
        ' handlers.
        grid.CurrentCellPosition = New CellPosition(0, grid.Rows(0).Cells(nextCell).CellIndex)
    End Sub

    <Fact>
    Public Sub TransferIncomeInputIsSavedAndComesBackOnANewScreen()
        Dim main = MainForm()
        Dim path As String = FreshDataFile()
        main.joutoShotokuChild = New JoutoShotoku
        With main.joutoShotokuChild
            .TBYear.Text = "2020"
            .TBJigyosyaName.Text = "山田太郎"
            .TBHurigana.Text = "ヤマダタロウ"
            .TBTel.Text = "03-1234-5678"
            TypeIntoCell(.GcMultiRow1, "TBJoutoMeisho", "宅地", "TBJoutoKind")
            ' Combo and check-box cells are set by value, not through the editor.
            .GcMultiRow1.SetValue(0, "ComboBaibaiGengo", "令和")
            TypeIntoCell(.GcMultiRow1, "TBBaibaiYear", "2", "TBBaibaiMonth")
            TypeIntoCell(.GcMultiRow1, "TBBaibaiMonth", "1", "TBBaibaiDay")
            TypeIntoCell(.GcMultiRow1, "TBBaibaiDay", "21", "TBJoutoMoney")
            TypeIntoCell(.GcMultiRow1, "TBJoutoMoney", "12345678", "TBJoutoKind")
            .GcMultiRow1.SetValue(0, "CBBuyer", True)
            .GcMultiRow1.SetValue(0, "ComboCalc2JigyoKubun", "長期")
        End With

        main.UpdateDTO(2)
        ' Worked date: the era 令和 gives R, then year 2 → 02, month 1 → 01 and day 21 → 21, making
        ' R020121.
        Assert.Equal("R020121", main.iryouhiDTO.JoutoShisanContactDate)
        Assert.True(New XmlProc().SaveXml(path))

        main.iryouhiDTO = New IryouhiDTO
        main.joutoShotokuChild = New JoutoShotoku
        Dim init As New InitProc
        Assert.Equal(0, init.XmlFileRead(path))
        ' ExpandData fills the new screen. The asserts that follow read the screen, not the DTO.
        init.ExpandData()

        With main.joutoShotokuChild
            Assert.Equal("2020", .TBYear.Text)
            Assert.Equal("山田太郎", .TBJigyosyaName.Text)
            Assert.Equal("ヤマダタロウ", .TBHurigana.Text)
            Assert.Equal("03-1234-5678", .TBTel.Text)
            Assert.Equal("宅地", .GcMultiRow1.Item(0, "TBJoutoMeisho").Value)
            Assert.Equal("R020121", main.GetDate("ComboBaibaiGengo", "TBBaibaiYear", "TBBaibaiMonth", "TBBaibaiDay"))
            ' CDec makes the comparison Decimal to Decimal, whatever numeric type the cell holds.
            Assert.Equal(12345678D, CDec(.GcMultiRow1.Item(0, "TBJoutoMoney").Value))
            Assert.Equal(True, .GcMultiRow1.Item(0, "CBBuyer").Value)
            ' CBOther was never set and must come back False.
            Assert.Equal(False, .GcMultiRow1.Item(0, "CBOther").Value)
            ' The 長期 choice is read back as kubun 2.
            Assert.Equal(2, main.GetKubun("ComboCalc2JigyoKubun"))
        End With
    End Sub

    <Fact>
    Public Sub ClosingFromTheTransferScreenAfterARefusedGridTextIsCancelledOnce()
        Dim main = MainForm()
        main.joutoShotokuChild = New JoutoShotoku
        ' The value 3 sends FormClosing into its transfer-income branch.
        SetPrintScreen(main, 3)
        ' The handler is private, so it is invoked directly with its own args object, which lets
        ' the test read Cancel afterwards.
        Dim closing = GetType(MainWindow).GetMethod("MainWindow_FormClosing", BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            main.CellChkFlg = True
            Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
            closing.Invoke(main, {main, e})
            Assert.True(e.Cancel)
            ' The close is cancelled and the flag is cleared, so this flag alone holds the window
            ' open only once.
            Assert.False(main.CellChkFlg)

            ' A refused character elsewhere (BRAKyokaMojiResultFlg) also keeps the window open.
            main.BRAKyokaMojiResultFlg = False
            e = New FormClosingEventArgs(CloseReason.UserClosing, False)
            closing.Invoke(main, {main, e})
            Assert.True(e.Cancel)
        Finally
            ' Both fields are restored even on failure, so later tests can close the window and
            ' take the menu branch.
            main.BRAKyokaMojiResultFlg = True
            SetPrintScreen(main, 0)
        End Try
    End Sub

    <Fact>
    Public Sub GetDateGivesTheEraLetterDateOrNothingWithoutAnEra()
        Dim main = MainForm()
        main.joutoShotokuChild = New JoutoShotoku
        Dim grid = main.joutoShotokuChild.GcMultiRow1
        ' 平成 31/4/1 gives H310401 and 昭和 64/1/7 gives S640107. With no era the result is an empty
        ' string, whatever the numbers are.
        For Each c In {({"令和", "2", "1", "21"}, "R020121"), ({"平成", "31", "4", "1"}, "H310401"),
                       ({"昭和", "64", "1", "7"}, "S640107"), ({"", "2", "1", "21"}, "")}
            grid.SetValue(0, "ComboToukiGengo", c.Item1(0))
            ' The year, month and day cells are set as Decimal values.
            grid.SetValue(0, "TBToukiYear", CDec(c.Item1(1)))
            grid.SetValue(0, "TBToukiMonth", CDec(c.Item1(2)))
            grid.SetValue(0, "TBToukiDay", CDec(c.Item1(3)))
            Assert.Equal(c.Item2, main.GetDate("ComboToukiGengo", "TBToukiYear", "TBToukiMonth", "TBToukiDay"))
        Next
        ' An empty date comes back to the screen as no era and 0.
        Assert.Equal("", New InitProc().GetGengo(""))
        Assert.Equal(0, New InitProc().GetYear(""))
    End Sub

    <Fact>
    Public Sub AnAcceptedGridTextClearsTheCellCheckFlag()
        Dim main = MainForm()
        main.joutoShotokuChild = New JoutoShotoku
        ' The flag is set first so the test can see accepted text clear it.
        main.CellChkFlg = True
        TypeIntoCell(main.joutoShotokuChild.GcMultiRow1, "TBJoutoName", "佐藤商店", "TBJoutoOccupation")
        Assert.Equal("佐藤商店", main.joutoShotokuChild.GcMultiRow1.Item(0, "TBJoutoName").Value)
        Assert.False(main.CellChkFlg)
    End Sub

    <Fact>
    Public Sub TheMenuOpensTheTransferScreenForTheYear2020()
        Dim main = MainForm()
        main.iryouhiDTO = New IryouhiDTO With {.Year = 2020}
        Dim before = main.joutoShotokuChild
        ' The click handler is private, so it is invoked on the menu form through reflection with
        ' Nothing as sender.
        GetType(Menu).GetMethod("JoutoShotokuInput_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.menuChild, {Nothing, EventArgs.Empty})
        ' A new screen object must replace the previous one, with MainWindow as its MDI parent and
        ' the DTO's year in TBYear.
        Assert.NotSame(before, main.joutoShotokuChild)
        Assert.Same(main, main.joutoShotokuChild.MdiParent)
        Assert.Equal("2020", main.joutoShotokuChild.TBYear.Text)
        ' Leaving the year box with 2020 is not refused (a refusal would set errChkFlg).
        GetType(JoutoShotoku).GetMethod("TBYear_Leave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.joutoShotokuChild, {Nothing, EventArgs.Empty})
        Assert.False(main.joutoShotokuChild.errChkFlg)
        ' PrintScreen goes back to 0, the value the other tests start from.
        SetPrintScreen(main, 0)
    End Sub

End Class

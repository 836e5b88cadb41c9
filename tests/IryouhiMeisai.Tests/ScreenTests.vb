Imports System.Windows.Forms
Imports GrapeCity.Win.MultiRow

''' <summary>
''' 002: 医療費 (Iryouhi) and セルフメディケーション (SelfMedication) screens, driven through their
''' own handlers: amounts are typed into the grid's editor and the cell is left, as a user does.
''' </summary>
Public Class ScreenTests

    ' The program's code reads the default instance (My.Forms.MainWindow).
    Private Shared Function Mw() As MainWindow
        ' Every screen test shares this default instance, so AssemblyInfo turns off parallel runs.
        ' Tests that need clean data first put a new IryouhiDTO in it.
        Return Global.IryouhiMeisai.My.MyProject.Forms.MainWindow
    End Function

    Private Shared Function Find(Of T As Control)(f As Form, name As String) As T
        ' Passing True makes Find search nested containers as well. An absent name throws at the
        ' (0) index instead of returning Nothing.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Txt(f As Form, name As String) As String
        Return Find(Of TextBox)(f, name).Text
    End Function

    ''' <summary>Opens the cell's editor, types the text and leaves the cell.</summary>
    Private Shared Sub Edit(grid As GcMultiRow, row As Integer, cell As Integer, text As String)
        grid.CurrentCellPosition = New CellPosition(row, cell)
        grid.BeginEdit(True)
        ' The grid's first child is the editing control. Its first TextBox gets the text as if it
        ' had been keyed.
        grid.Controls(0).Controls.OfType(Of TextBox)().First().Text = text
        ' Moving to another cell of the same row ends the edit, so the screen's own handlers run.
        ' Column 0 moves to 1, and any other column moves to 0.
        grid.CurrentCellPosition = New CellPosition(row, If(cell = 0, 1, 0))
    End Sub

    Private Shared Function OpenIryouhi() As Iryouhi
        ' A new form is stored in the field the program reads, so nothing carries over from an
        ' earlier test's screen.
        Mw().iryouhiChild = New Iryouhi
        Mw().iryouhiChild.Show()
        Return Mw().iryouhiChild
    End Function

    Private Shared Function OpenSelfMedication() As SelfMedication
        Mw().selfMedicChild = New SelfMedication
        Mw().selfMedicChild.Show()
        Return Mw().selfMedicChild
    End Function

    ''' <summary>Register's data part (UpdateDTO, SaveXml), then a new start's ReadXml.</summary>
    Private Shared Sub SaveAndReadBack(screen As Integer)
        ' A random name keeps runs from colliding. The file is deleted only after every assertion
        ' before the delete has passed.
        Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".xml")
        ' The callers pass 0 for the medical screen and 1 for self-medication. Replacing
        ' iryouhiDTO before ReadXml shows that the values come from the file, not from memory.
        Mw().UpdateDTO(screen)
        Assert.True(New XmlProc().SaveXml(file))
        Mw().iryouhiDTO = New IryouhiDTO
        Assert.Equal(0, New XmlProc().ReadXml(file))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub MedicalRowsGiveTotalsAndDeductionAndComeBackFromTheDataFile()
        ' Worked numbers: A = 123,456 + 80,000 = 203,456, and B = 20,000. C = 203,456 − 20,000 =
        ' 183,456. 5 % of D (3,000,000) is 150,000, so the line is the lower 100,000. G = 183,456
        ' − 100,000 = 83,456.
        Mw().iryouhiDTO = New IryouhiDTO
        Dim f = OpenIryouhi()
        Find(Of TextBox)(f, "TBYear").Text = "2023"
        Find(Of TextBox)(f, "TBJigyosyaName").Text = "山田太郎"
        Find(Of TextBox)(f, "TBSyotokuTotal").Text = "3000000"
        Dim grid = Find(Of GcMultiRow)(f, "GcMultiRow1")
        Edit(grid, 0, 0, "山田花子")
        ' Column 2 holds a true/false value, so it is set directly with SetValue rather than
        ' through the editor.
        grid.SetValue(0, 2, True)
        Edit(grid, 0, 6, "123456")
        Edit(grid, 0, 7, "20000")
        Edit(grid, 1, 6, "80000")

        ' Once the cell is left, the amount shows thousands separators.
        Assert.Equal("123,456", grid(0, 6).FormattedValue)
        Assert.Equal({"203,456", "203,456", "20,000", "183,456", "150,000", "100,000", "83,456"},
                     {"TBPayIryouhiTotal", "TBTotalA", "TBTotalB", "TBSagaku", "TBSyotokuFivePercent", "TBHikakuE", "TBKojo"}.Select(Function(n) Txt(f, n)))

        SaveAndReadBack(0)
        f.Close()
        ' A new form is opened, so the values it shows must come from the DTO read back from the
        ' file.
        f = OpenIryouhi()
        grid = Find(Of GcMultiRow)(f, "GcMultiRow1")
        Assert.Equal({"山田花子", "123,456", "80,000"}, {grid(0, 0).FormattedValue, grid(0, 6).FormattedValue, grid(1, 6).FormattedValue})
        Assert.Equal(True, grid.GetValue(0, 2))
        Assert.Equal({"2023", "83,456"}, {Txt(f, "TBYear"), Txt(f, "TBKojo")})
        f.Close()
    End Sub

    <Fact>
    Public Sub SelfMedicationRowsGiveTheCappedDeductionAndComeBackWithSection1()
        Mw().iryouhiDTO = New IryouhiDTO
        Dim f = OpenSelfMedication()
        Find(Of TextBox)(f, "TBYear").Text = "2023"
        Find(Of TextBox)(f, "TBJigyosyaName").Text = "山田太郎"
        Find(Of CheckBox)(f, "CBKenko").Checked = True
        Find(Of TextBox)(f, "TBHakkosya").Text = "千代田区役所"
        Dim grid = Find(Of GcMultiRow)(f, "GcMultiRow1")
        Edit(grid, 0, 0, "さくら薬局")
        Edit(grid, 0, 2, "30000")
        Edit(grid, 0, 3, "2000")
        ' Here A is 30,000, B is 2,000 and C is 28,000. The deduction is C − 12,000 = 16,000. At C
        ' = 118,000 the same rule would give 106,000, so the 88,000 asserted next is the cap.
        Assert.Equal({"30,000", "2,000", "28,000", "16,000"}, {"TBTotalA", "TBTotalB", "TBSagaku", "TBKojo"}.Select(Function(n) Txt(f, n)))
        Edit(grid, 1, 2, "90000")
        Assert.Equal({"118,000", "88,000"}, {Txt(f, "TBSagaku"), Txt(f, "TBKojo")})

        SaveAndReadBack(1)
        f.Close()
        f = OpenSelfMedication()
        grid = Find(Of GcMultiRow)(f, "GcMultiRow1")
        Assert.Equal({"さくら薬局", "30,000", "90,000"}, {grid(0, 0).FormattedValue, grid(0, 2).FormattedValue, grid(1, 2).FormattedValue})
        ' The check box and the issuer box are saved with the rows and must come back on the
        ' reopened screen.
        Assert.True(Find(Of CheckBox)(f, "CBKenko").Checked)
        Assert.Equal({"千代田区役所", "88,000"}, {Txt(f, "TBHakkosya"), Txt(f, "TBKojo")})
        f.Close()
    End Sub

    ''' <summary>The line is the lower of 5 % of D and 100,000; no D leaves E, F and G blank;
    ''' G stops at 0 and at 2,000,000.</summary>
    <Fact>
    Public Sub MedicalDeductionLineIsTheLowerOfFivePercentAndOneHundredThousand()
        Mw().iryouhiDTO = New IryouhiDTO
        Dim f = OpenIryouhi()
        ' pay is the payment box and d is income D. The three boxes read are E (5 % of D), F (the
        ' lower of E and 100,000) and G.
        Dim pay = Find(Of TextBox)(f, "TBPayIryouhi"), d = Find(Of TextBox)(f, "TBSyotokuTotal")
        Dim efg = Function() {"TBSyotokuFivePercent", "TBHikakuE", "TBKojo"}.Select(Function(n) Txt(f, n)).ToArray()
        pay.Text = "350000"
        ' With 350,000 paid: D 1,500,000 gives E 75,000, F 75,000 and G 275,000. D 3,456,789 gives
        ' E 172,839 (fraction dropped), F capped at 100,000 and G 250,000. An empty D leaves all
        ' three blank.
        For Each c In {({"1500000"}, {"75,000", "75,000", "275,000"}),
                       ({""}, {"", "", ""}),
                       ({"3456789"}, {"172,839", "100,000", "250,000"})}
            d.Text = c.Item1(0)
            ' The boxes are set first because the Leave handler, called directly, recomputes from
            ' their current text.
            f.TBPayIryouhi_Leave(pay, EventArgs.Empty)
            Assert.Equal(c.Item2, efg())
        Next
        ' D is still 3,456,789, so F is 100,000. 50,000 − 100,000 would be negative, so G stops at
        ' 0.
        pay.Text = "50000"
        f.TBPayIryouhi_Leave(pay, EventArgs.Empty)
        Assert.Equal("0", Txt(f, "TBKojo"))
        ' With D 0, both E and F are 0. G would be 2,500,000 but is held at 2,000,000.
        pay.Text = "2500000"
        d.Text = "0"
        f.TBPayIryouhi_Leave(pay, EventArgs.Empty)
        Assert.Equal("2,000,000", Txt(f, "TBKojo"))
        f.Close()
    End Sub

    ''' <summary>Reimbursements above the payments (rows plus box (3)): C and G show 0.</summary>
    <Fact>
    Public Sub MedicalReimbursementAboveThePaymentGivesZeroDifferenceAndDeduction()
        Mw().iryouhiDTO = New IryouhiDTO
        Dim f = OpenIryouhi()
        Find(Of TextBox)(f, "TBSyotokuTotal").Text = "1000000"
        Find(Of TextBox)(f, "TBHoten").Text = "5000"
        Dim grid = Find(Of GcMultiRow)(f, "GcMultiRow1")
        Edit(grid, 0, 6, "10000")
        Edit(grid, 0, 7, "10000")
        ' A is the row's 10,000. B is the row's 10,000 plus box (3)'s 5,000, giving 15,000. B
        ' exceeds A, so C and G show 0 instead of a negative amount.
        Assert.Equal({"10,000", "15,000", "0", "0"}, {"TBTotalA", "TBTotalB", "TBSagaku", "TBKojo"}.Select(Function(n) Txt(f, n)))
        f.Close()
    End Sub

    ''' <summary>An owner box already at its Shift_JIS byte limit refuses another key, so no
    ''' character is cut from the end of the name.</summary>
    <Fact>
    Public Sub AFullOwnerBoxRefusesAnotherKeyOnBothScreens()
        ' Building the array creates both forms before the loop starts. Each one is closed at the
        ' end of its own pass.
        For Each f As Form In {OpenIryouhi(), OpenSelfMedication()}
            Dim box = Find(Of TextBox)(f, "TBJigyosyaName")
            ' In Shift_JIS this character takes two bytes, so MaxLength \ 2 copies reach the byte
            ' limit with no room for one more double-byte character.
            box.Text = New String("山"c, box.MaxLength \ 2)
            Dim key As New KeyPressEventArgs("川"c)
            ' OnKeyPress is protected, so it is invoked through reflection to raise KeyPress the
            ' way a typed key would. Handled being True means the key was refused.
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {key})
            Assert.True(key.Handled)
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub CharacterCheckRefusesWhatBlueReturnACannotHold()
        ' Accepted: kanji, kana, full-width letters and digits, a circled digit, the empty string
        ' and Nothing. Rejected: a half-width bar or tilde, half-width katakana, a tab, braces and
        ' a heart symbol.
        For Each ok In {"山田花子", "さくら薬局", "ドラッグストア東", "ＡＢＣ１２３", "①", "", Nothing}
            Assert.True(CommonProc.CheckBRAKyokaMoji(ok), ok)
        Next
        For Each ng In {"佐藤|", "ドラッグ~", "ｱｲｳ", "a" & vbTab & "b", "{x}", "♥"}
            Assert.False(CommonProc.CheckBRAKyokaMoji(ng), ng)
        Next
    End Sub

End Class

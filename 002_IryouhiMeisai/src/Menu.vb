''' <summary>
''' Menu screen that forwards each button press to MainWindow, which opens the medical-expense,
''' self-medication or transfer-income screen, runs data backup or restore, or closes the
''' application. The only state read here is MainWindow.iryouhiDTO: its User and Year fill the
''' header labels on Load, and Year also decides whether the transfer-income screen may open. Button
''' images follow keyboard focus. Load attaches GotFocus and LostFocus handlers that swap each
''' button between its on and off images, and MouseEnter moves focus to the hovered button. The
''' button that loses focus therefore reverts to its off image, so the highlight tracks the mouse
''' and Tab alike.
''' </summary>
Public Class Menu
    Private Sub BtnIryouhiInput_Click(sender As Object, e As EventArgs) Handles BtnIryouhiInput.Click
        MainWindow.IryouhiShow()
    End Sub

    Private Sub BtnSelfMedicInput_Click(sender As Object, e As EventArgs) Handles BtnSelfMedicInput.Click
        MainWindow.SelfMedicShow()
    End Sub

    Private Sub JoutoShotokuInput_Click(sender As Object, e As EventArgs) Handles BtnJoutoShotokuInput.Click
        ' 会計年が2019年（令和１年）以前は画面遷移を行わない
        If MainWindow.iryouhiDTO.Year <> 0 AndAlso MainWindow.iryouhiDTO.Year < 2020 Then
            ' The user sees the error, the same text is written to the log with Nothing as its
            ' second argument, and Exit Sub returns before the screen-transition call.
            MessageBox.Show("会計年が2019年以前（令和１年以前）のため、譲渡所得の内訳書の作成は出来ません。", "ＸＹＺ医療費等明細ツール", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogProc.WriteLog("会計年が2019年以前（令和１年以前）のため、譲渡所得の内訳書の作成は出来ません。", Nothing)
            Exit Sub
        End If
        MainWindow.JoutoShotokuShow()
    End Sub

    Private Sub BtnDataBackup_Click(sender As Object, e As EventArgs) Handles BtnDataBackup.Click
        MainWindow.DataBackup()
    End Sub

    Private Sub BtnDataRestore_Click(sender As Object, e As EventArgs) Handles BtnDataRestore.Click
        MainWindow.DataRestore()
    End Sub

    Private Sub BtnMenuEnd_Click(sender As Object, e As EventArgs) Handles BtnMenuEnd.Click
        MainWindow.FormClose()
    End Sub

    Private Sub Menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The focus handlers have no Handles clause, so they take effect only once they are
        ' attached here during Load. Before that, focus changes do not swap any images.
        AddHandler BtnIryouhiInput.LostFocus,
            AddressOf BtnIryouhiInput_LostFocus
        AddHandler BtnSelfMedicInput.LostFocus,
            AddressOf BtnSelfMedicInput_LostFocus
        AddHandler BtnJoutoShotokuInput.LostFocus,
            AddressOf BtnJoutoShotokuInput_LostFocus
        AddHandler BtnDataBackup.LostFocus,
            AddressOf BtnDataBackup_LostFocus
        AddHandler BtnDataRestore.LostFocus,
            AddressOf BtnDataRestore_LostFocus
        AddHandler BtnMenuEnd.LostFocus,
            AddressOf BtnMenuEnd_LostFocus

        AddHandler BtnIryouhiInput.GotFocus,
            AddressOf BtnIryouhiInput_GotFocus
        AddHandler BtnSelfMedicInput.GotFocus,
            AddressOf BtnSelfMedicInput_GotFocus
        AddHandler BtnJoutoShotokuInput.GotFocus,
            AddressOf BtnJoutoShotokuInput_GotFocus
        AddHandler BtnDataBackup.GotFocus,
            AddressOf BtnDataBackup_GotFocus
        AddHandler BtnDataRestore.GotFocus,
            AddressOf BtnDataRestore_GotFocus
        AddHandler BtnMenuEnd.GotFocus,
            AddressOf BtnMenuEnd_GotFocus


        ' An empty user name hides the title label, so no caption appears beside a blank value.
        LblGysy.Text = MainWindow.iryouhiDTO.User
        If LblGysy.Text = "" Then
            LblGysyTitle.Visible = False
        Else
            LblGysyTitle.Visible = True
        End If

        ' Year 0 is shown as an empty label with its title hidden rather than as the digit 0. Any
        ' other value is displayed as its plain integer text, for example 2021.
        If MainWindow.iryouhiDTO.Year = 0 Then
            LblKikiNnd.Text = ""
            LblKikiNndTitle.Visible = False
        Else
            LblKikiNnd.Text = MainWindow.iryouhiDTO.Year.ToString
            LblKikiNndTitle.Visible = True
        End If
    End Sub

#Region "ボタン　LOSTFOCUS"
    ''' <summary>
    ''' The LostFocus handlers put back each button's off image. They fire for both Tab navigation
    ''' and the focus moves made by the MouseEnter handlers below.
    ''' </summary>
    Private Sub BtnIryouhiInput_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnIryouhiInput.Image = My.Resources.iryohi_off
    End Sub

    Private Sub BtnSelfMedicInput_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnSelfMedicInput.Image = My.Resources.selfMedic_off
    End Sub

    Private Sub BtnJoutoShotokuInput_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnJoutoShotokuInput.Image = My.Resources.joutoShotoku_off
    End Sub

    Private Sub BtnDataBackup_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnDataBackup.Image = My.Resources.dataBackup_off
    End Sub

    Private Sub BtnDataRestore_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnDataRestore.Image = My.Resources.dataRestore_off
    End Sub

    Private Sub BtnMenuEnd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnMenuEnd.Image = My.Resources.end_off
    End Sub
#End Region
#Region "ボタン　GOTFOCUS"
    ''' <summary>
    ''' The GotFocus handlers show the on image, so a button reached with the keyboard looks the
    ''' same as one under the mouse.
    ''' </summary>
    Private Sub BtnIryouhiInput_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnIryouhiInput.Image = My.Resources.iryohi_on
    End Sub

    Private Sub BtnSelfMedicInput_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnSelfMedicInput.Image = My.Resources.selfMedic_on
    End Sub

    Private Sub BtnJoutoShotokuInput_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnJoutoShotokuInput.Image = My.Resources.joutoShotoku_on
    End Sub

    Private Sub BtnDataBackup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnDataBackup.Image = My.Resources.dataBackup_on
    End Sub

    Private Sub BtnDataRestore_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnDataRestore.Image = My.Resources.dataRestore_on
    End Sub

    Private Sub BtnMenuEnd_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnMenuEnd.Image = My.Resources.end_on
    End Sub
#End Region

    ''' <summary>
    ''' The on image is set directly, then Focus is called. The Focus call fires LostFocus on the
    ''' previously focused button, which reverts its image, and fires GotFocus here, which sets the
    ''' same on image again.
    ''' </summary>
    Private Sub BtnIryouhiInput_MouseEnter(sender As Object, e As EventArgs) Handles BtnIryouhiInput.MouseEnter
        BtnIryouhiInput.Image = My.Resources.iryohi_on
        BtnIryouhiInput.Focus()
    End Sub

    Private Sub BtnSelfMedicInput_MouseEnter(sender As Object, e As EventArgs) Handles BtnSelfMedicInput.MouseEnter
        BtnSelfMedicInput.Image = My.Resources.selfMedic_on
        BtnSelfMedicInput.Focus()
    End Sub

    Private Sub BtnJoutoShotokuInput_MouseEnter(sender As Object, e As EventArgs) Handles BtnJoutoShotokuInput.MouseEnter
        BtnJoutoShotokuInput.Image = My.Resources.joutoShotoku_on
        BtnJoutoShotokuInput.Focus()
    End Sub

    Private Sub BtnDataBackup_MouseEnter(sender As Object, e As EventArgs) Handles BtnDataBackup.MouseEnter
        BtnDataBackup.Image = My.Resources.dataBackup_on
        BtnDataBackup.Focus()
    End Sub

    Private Sub BtnMenuEnd_MouseEnter(sender As Object, e As EventArgs) Handles BtnMenuEnd.MouseEnter
        BtnMenuEnd.Image = My.Resources.end_on
        BtnMenuEnd.Focus()
    End Sub

    Private Sub BtnDataRestore_MouseEnter(sender As Object, e As EventArgs) Handles BtnDataRestore.MouseEnter
        BtnDataRestore.Image = My.Resources.dataRestore_on
        BtnDataRestore.Focus()
    End Sub
End Class

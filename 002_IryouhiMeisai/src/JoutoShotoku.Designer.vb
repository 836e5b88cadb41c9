<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class JoutoShotoku
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblMeisaiTitle = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBYear = New System.Windows.Forms.TextBox()
        Me.LBHurigana = New System.Windows.Forms.Label()
        Me.TBHurigana = New IryouhiMeisai.KanaText()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBJigyosyaName = New System.Windows.Forms.TextBox()
        Me.LBJigyosyaAddress = New System.Windows.Forms.Label()
        Me.TBJigyosyaAddress = New System.Windows.Forms.TextBox()
        Me.LBTel = New System.Windows.Forms.Label()
        Me.TBTel = New System.Windows.Forms.TextBox()
        Me.LBShokugyo = New System.Windows.Forms.Label()
        Me.TBShokugyo = New System.Windows.Forms.TextBox()
        Me.LBZeirishiName = New System.Windows.Forms.Label()
        Me.TBZeirishiName = New System.Windows.Forms.TextBox()
        Me.LBZeirisiTel = New System.Windows.Forms.Label()
        Me.TBZeirisiTel = New System.Windows.Forms.TextBox()
        Me.GcMultiRow1 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.JoutoShotokuTemplate1 = New IryouhiMeisai.JoutoShotokuTemplate()
        Me.BtnJoutoShotokuToSave = New System.Windows.Forms.Button()
        Me.BtnJoutoShotokuToMenu = New System.Windows.Forms.Button()
        Me.BtnJoutoShotokuToPrint = New System.Windows.Forms.Button()
        CType(Me.GcMultiRow1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMeisaiTitle
        '
        Me.lblMeisaiTitle.AutoSize = True
        Me.lblMeisaiTitle.Font = New System.Drawing.Font("MS UI Gothic", 30.66667!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblMeisaiTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblMeisaiTitle.Name = "lblMeisaiTitle"
        Me.lblMeisaiTitle.Size = New System.Drawing.Size(372, 31)
        Me.lblMeisaiTitle.TabIndex = 20
        Me.lblMeisaiTitle.Text = "譲渡所得の内訳書入力画面"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 14)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "会計年"
        '
        'TBYear
        '
        Me.TBYear.BackColor = System.Drawing.Color.LightYellow
        Me.TBYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBYear.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBYear.Location = New System.Drawing.Point(68, 40)
        Me.TBYear.MaxLength = 4
        Me.TBYear.Name = "TBYear"
        Me.TBYear.Size = New System.Drawing.Size(40, 21)
        Me.TBYear.TabIndex = 0
        Me.TBYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBHurigana
        '
        Me.LBHurigana.AutoSize = True
        Me.LBHurigana.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBHurigana.Location = New System.Drawing.Point(125, 43)
        Me.LBHurigana.Name = "LBHurigana"
        Me.LBHurigana.Size = New System.Drawing.Size(63, 14)
        Me.LBHurigana.TabIndex = 22
        Me.LBHurigana.Text = "フリガナ"
        '
        'TBHurigana
        '
        Me.TBHurigana.BackColor = System.Drawing.Color.LightYellow
        Me.TBHurigana.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBHurigana.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBHurigana.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.TBHurigana.Location = New System.Drawing.Point(192, 40)
        Me.TBHurigana.MaxLength = 60
        Me.TBHurigana.Name = "TBHurigana"
        Me.TBHurigana.Size = New System.Drawing.Size(173, 21)
        Me.TBHurigana.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(380, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "事業主名"
        '
        'TBJigyosyaName
        '
        Me.TBJigyosyaName.BackColor = System.Drawing.Color.LightYellow
        Me.TBJigyosyaName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBJigyosyaName.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBJigyosyaName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBJigyosyaName.Location = New System.Drawing.Point(447, 40)
        Me.TBJigyosyaName.MaxLength = 60
        Me.TBJigyosyaName.Name = "TBJigyosyaName"
        Me.TBJigyosyaName.Size = New System.Drawing.Size(173, 21)
        Me.TBJigyosyaName.TabIndex = 2
        '
        'LBJigyosyaAddress
        '
        Me.LBJigyosyaAddress.AutoSize = True
        Me.LBJigyosyaAddress.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBJigyosyaAddress.Location = New System.Drawing.Point(15, 65)
        Me.LBJigyosyaAddress.Name = "LBJigyosyaAddress"
        Me.LBJigyosyaAddress.Size = New System.Drawing.Size(35, 14)
        Me.LBJigyosyaAddress.TabIndex = 24
        Me.LBJigyosyaAddress.Text = "住所"
        '
        'TBJigyosyaAddress
        '
        Me.TBJigyosyaAddress.BackColor = System.Drawing.Color.LightYellow
        Me.TBJigyosyaAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBJigyosyaAddress.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBJigyosyaAddress.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBJigyosyaAddress.Location = New System.Drawing.Point(68, 62)
        Me.TBJigyosyaAddress.MaxLength = 200
        Me.TBJigyosyaAddress.Name = "TBJigyosyaAddress"
        Me.TBJigyosyaAddress.Size = New System.Drawing.Size(552, 21)
        Me.TBJigyosyaAddress.TabIndex = 3
        '
        'LBTel
        '
        Me.LBTel.AutoSize = True
        Me.LBTel.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBTel.Location = New System.Drawing.Point(635, 65)
        Me.LBTel.Name = "LBTel"
        Me.LBTel.Size = New System.Drawing.Size(63, 14)
        Me.LBTel.TabIndex = 25
        Me.LBTel.Text = "電話番号"
        '
        'TBTel
        '
        Me.TBTel.BackColor = System.Drawing.Color.LightYellow
        Me.TBTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBTel.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBTel.Location = New System.Drawing.Point(702, 62)
        Me.TBTel.MaxLength = 20
        Me.TBTel.Name = "TBTel"
        Me.TBTel.Size = New System.Drawing.Size(120, 21)
        Me.TBTel.TabIndex = 4
        '
        'LBShokugyo
        '
        Me.LBShokugyo.AutoSize = True
        Me.LBShokugyo.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBShokugyo.Location = New System.Drawing.Point(15, 87)
        Me.LBShokugyo.Name = "LBShokugyo"
        Me.LBShokugyo.Size = New System.Drawing.Size(35, 14)
        Me.LBShokugyo.TabIndex = 26
        Me.LBShokugyo.Text = "職業"
        '
        'TBShokugyo
        '
        Me.TBShokugyo.BackColor = System.Drawing.Color.LightYellow
        Me.TBShokugyo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBShokugyo.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBShokugyo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBShokugyo.Location = New System.Drawing.Point(68, 84)
        Me.TBShokugyo.MaxLength = 40
        Me.TBShokugyo.Name = "TBShokugyo"
        Me.TBShokugyo.Size = New System.Drawing.Size(173, 21)
        Me.TBShokugyo.TabIndex = 5
        '
        'LBZeirishiName
        '
        Me.LBZeirishiName.AutoSize = True
        Me.LBZeirishiName.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBZeirishiName.Location = New System.Drawing.Point(256, 87)
        Me.LBZeirishiName.Name = "LBZeirishiName"
        Me.LBZeirishiName.Size = New System.Drawing.Size(91, 14)
        Me.LBZeirishiName.TabIndex = 27
        Me.LBZeirishiName.Text = "関与税理士名"
        '
        'TBZeirishiName
        '
        Me.TBZeirishiName.BackColor = System.Drawing.Color.LightYellow
        Me.TBZeirishiName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBZeirishiName.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBZeirishiName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBZeirishiName.Location = New System.Drawing.Point(351, 84)
        Me.TBZeirishiName.MaxLength = 60
        Me.TBZeirishiName.Name = "TBZeirishiName"
        Me.TBZeirishiName.Size = New System.Drawing.Size(173, 21)
        Me.TBZeirishiName.TabIndex = 6
        '
        'LBZeirisiTel
        '
        Me.LBZeirisiTel.AutoSize = True
        Me.LBZeirisiTel.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBZeirisiTel.Location = New System.Drawing.Point(539, 87)
        Me.LBZeirisiTel.Name = "LBZeirisiTel"
        Me.LBZeirisiTel.Size = New System.Drawing.Size(63, 14)
        Me.LBZeirisiTel.TabIndex = 28
        Me.LBZeirisiTel.Text = "電話番号"
        '
        'TBZeirisiTel
        '
        Me.TBZeirisiTel.BackColor = System.Drawing.Color.LightYellow
        Me.TBZeirisiTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBZeirisiTel.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBZeirisiTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBZeirisiTel.Location = New System.Drawing.Point(606, 84)
        Me.TBZeirisiTel.MaxLength = 20
        Me.TBZeirisiTel.Name = "TBZeirisiTel"
        Me.TBZeirisiTel.Size = New System.Drawing.Size(120, 21)
        Me.TBZeirisiTel.TabIndex = 7
        '
        'GcMultiRow1
        '
        Me.GcMultiRow1.AllowUserToAddRows = False
        Me.GcMultiRow1.AllowUserToAutoFitColumns = False
        Me.GcMultiRow1.AllowUserToDeleteRows = False
        Me.GcMultiRow1.AllowUserToResize = False
        Me.GcMultiRow1.AllowUserToZoom = False
        Me.GcMultiRow1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcMultiRow1.EditMode = GrapeCity.Win.MultiRow.EditMode.EditProgrammatically
        Me.GcMultiRow1.HideSelection = True
        Me.GcMultiRow1.HorizontalScrollBarMode = GrapeCity.Win.MultiRow.ScrollBarMode.Hide
        Me.GcMultiRow1.Location = New System.Drawing.Point(15, 115)
        Me.GcMultiRow1.MultiSelect = False
        Me.GcMultiRow1.Name = "GcMultiRow1"
        Me.GcMultiRow1.RowCount = 1
        Me.GcMultiRow1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRow1.Size = New System.Drawing.Size(979, 480)
        Me.GcMultiRow1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRow1.TabIndex = 10
        Me.GcMultiRow1.Template = Me.JoutoShotokuTemplate1
        '
        'BtnJoutoShotokuToSave
        '
        Me.BtnJoutoShotokuToSave.BackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToSave.FlatAppearance.BorderSize = 0
        Me.BtnJoutoShotokuToSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnJoutoShotokuToSave.Image = My.Resources.Resources.cmn_reg_off
        Me.BtnJoutoShotokuToSave.Location = New System.Drawing.Point(760, 603)
        Me.BtnJoutoShotokuToSave.Name = "BtnJoutoShotokuToSave"
        Me.BtnJoutoShotokuToSave.Size = New System.Drawing.Size(100, 44)
        Me.BtnJoutoShotokuToSave.TabIndex = 11
        Me.BtnJoutoShotokuToSave.UseVisualStyleBackColor = False
        '
        'BtnJoutoShotokuToMenu
        '
        Me.BtnJoutoShotokuToMenu.BackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToMenu.FlatAppearance.BorderSize = 0
        Me.BtnJoutoShotokuToMenu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToMenu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnJoutoShotokuToMenu.Image = My.Resources.Resources.cmn_menu_off
        Me.BtnJoutoShotokuToMenu.Location = New System.Drawing.Point(863, 603)
        Me.BtnJoutoShotokuToMenu.Name = "BtnJoutoShotokuToMenu"
        Me.BtnJoutoShotokuToMenu.Size = New System.Drawing.Size(100, 44)
        Me.BtnJoutoShotokuToMenu.TabIndex = 12
        Me.BtnJoutoShotokuToMenu.UseVisualStyleBackColor = False
        '
        'BtnJoutoShotokuToPrint
        '
        Me.BtnJoutoShotokuToPrint.BackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToPrint.FlatAppearance.BorderSize = 0
        Me.BtnJoutoShotokuToPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnJoutoShotokuToPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnJoutoShotokuToPrint.Image = My.Resources.Resources.cmn_print_off
        Me.BtnJoutoShotokuToPrint.Location = New System.Drawing.Point(772, 11)
        Me.BtnJoutoShotokuToPrint.Name = "BtnJoutoShotokuToPrint"
        Me.BtnJoutoShotokuToPrint.Size = New System.Drawing.Size(100, 44)
        Me.BtnJoutoShotokuToPrint.TabIndex = 13
        Me.BtnJoutoShotokuToPrint.UseVisualStyleBackColor = False
        '
        'JoutoShotoku
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1078, 667)
        Me.Controls.Add(Me.lblMeisaiTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBYear)
        Me.Controls.Add(Me.LBHurigana)
        Me.Controls.Add(Me.TBHurigana)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TBJigyosyaName)
        Me.Controls.Add(Me.LBJigyosyaAddress)
        Me.Controls.Add(Me.TBJigyosyaAddress)
        Me.Controls.Add(Me.LBTel)
        Me.Controls.Add(Me.TBTel)
        Me.Controls.Add(Me.LBShokugyo)
        Me.Controls.Add(Me.TBShokugyo)
        Me.Controls.Add(Me.LBZeirishiName)
        Me.Controls.Add(Me.TBZeirishiName)
        Me.Controls.Add(Me.LBZeirisiTel)
        Me.Controls.Add(Me.TBZeirisiTel)
        Me.Controls.Add(Me.GcMultiRow1)
        Me.Controls.Add(Me.BtnJoutoShotokuToSave)
        Me.Controls.Add(Me.BtnJoutoShotokuToMenu)
        Me.Controls.Add(Me.BtnJoutoShotokuToPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "JoutoShotoku"
        Me.Text = "JoutoShotoku"
        CType(Me.GcMultiRow1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMeisaiTitle As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TBYear As TextBox
    Friend WithEvents LBHurigana As Label
    Friend WithEvents TBHurigana As KanaText
    Friend WithEvents Label3 As Label
    Friend WithEvents TBJigyosyaName As TextBox
    Friend WithEvents LBJigyosyaAddress As Label
    Friend WithEvents TBJigyosyaAddress As TextBox
    Friend WithEvents LBTel As Label
    Friend WithEvents TBTel As TextBox
    Friend WithEvents LBShokugyo As Label
    Friend WithEvents TBShokugyo As TextBox
    Friend WithEvents LBZeirishiName As Label
    Friend WithEvents TBZeirishiName As TextBox
    Friend WithEvents LBZeirisiTel As Label
    Friend WithEvents TBZeirisiTel As TextBox
    Friend WithEvents GcMultiRow1 As GrapeCity.Win.MultiRow.GcMultiRow
    Private WithEvents JoutoShotokuTemplate1 As JoutoShotokuTemplate
    Friend WithEvents BtnJoutoShotokuToSave As Button
    Friend WithEvents BtnJoutoShotokuToMenu As Button
    Friend WithEvents BtnJoutoShotokuToPrint As Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Menu
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Menu))
        Me.BtnJoutoShotokuInput = New System.Windows.Forms.Button()
        Me.BtnDataRestore = New System.Windows.Forms.Button()
        Me.BtnDataBackup = New System.Windows.Forms.Button()
        Me.BtnSelfMedicInput = New System.Windows.Forms.Button()
        Me.BtnIryouhiInput = New System.Windows.Forms.Button()
        Me.BtnMenuEnd = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PnlKhnjhArea = New System.Windows.Forms.Panel()
        Me.LblKikiNndTitle = New System.Windows.Forms.Label()
        Me.LblGysyTitle = New System.Windows.Forms.Label()
        Me.LblTndSyuhzKbn = New System.Windows.Forms.Label()
        Me.LblTndSyuhz = New System.Windows.Forms.Label()
        Me.LblKikiNnd = New System.Windows.Forms.Label()
        Me.LblGysy = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Panel3.SuspendLayout()
        Me.PnlKhnjhArea.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnJoutoShotokuInput
        '
        Me.BtnJoutoShotokuInput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnJoutoShotokuInput.FlatAppearance.BorderSize = 0
        Me.BtnJoutoShotokuInput.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnJoutoShotokuInput.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnJoutoShotokuInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnJoutoShotokuInput.Font = New System.Drawing.Font("MS UI Gothic", 19.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.BtnJoutoShotokuInput.Image = My.Resources.Resources.joutoShotoku_off
        Me.BtnJoutoShotokuInput.Location = New System.Drawing.Point(51, 280)
        Me.BtnJoutoShotokuInput.Name = "BtnJoutoShotokuInput"
        Me.BtnJoutoShotokuInput.Size = New System.Drawing.Size(310, 40)
        Me.BtnJoutoShotokuInput.TabIndex = 2
        Me.BtnJoutoShotokuInput.UseVisualStyleBackColor = False
        '
        'BtnDataRestore
        '
        Me.BtnDataRestore.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDataRestore.FlatAppearance.BorderSize = 0
        Me.BtnDataRestore.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDataRestore.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDataRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDataRestore.Font = New System.Drawing.Font("MS UI Gothic", 19.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.BtnDataRestore.Image = My.Resources.Resources.dataRestore_off
        Me.BtnDataRestore.Location = New System.Drawing.Point(435, 260)
        Me.BtnDataRestore.Name = "BtnDataRestore"
        Me.BtnDataRestore.Size = New System.Drawing.Size(310, 50)
        Me.BtnDataRestore.TabIndex = 4
        Me.BtnDataRestore.UseVisualStyleBackColor = False
        '
        'BtnDataBackup
        '
        Me.BtnDataBackup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDataBackup.FlatAppearance.BorderSize = 0
        Me.BtnDataBackup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDataBackup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDataBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDataBackup.Font = New System.Drawing.Font("MS UI Gothic", 19.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.BtnDataBackup.Image = My.Resources.Resources.dataBackup_off
        Me.BtnDataBackup.Location = New System.Drawing.Point(435, 195)
        Me.BtnDataBackup.Name = "BtnDataBackup"
        Me.BtnDataBackup.Size = New System.Drawing.Size(310, 50)
        Me.BtnDataBackup.TabIndex = 3
        Me.BtnDataBackup.UseVisualStyleBackColor = False
        '
        'BtnSelfMedicInput
        '
        Me.BtnSelfMedicInput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnSelfMedicInput.FlatAppearance.BorderSize = 0
        Me.BtnSelfMedicInput.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnSelfMedicInput.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnSelfMedicInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSelfMedicInput.Font = New System.Drawing.Font("MS UI Gothic", 19.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.BtnSelfMedicInput.Image = My.Resources.Resources.selfMedic_off
        Me.BtnSelfMedicInput.Location = New System.Drawing.Point(51, 228)
        Me.BtnSelfMedicInput.Name = "BtnSelfMedicInput"
        Me.BtnSelfMedicInput.Size = New System.Drawing.Size(310, 40)
        Me.BtnSelfMedicInput.TabIndex = 1
        Me.BtnSelfMedicInput.UseVisualStyleBackColor = False
        '
        'BtnIryouhiInput
        '
        Me.BtnIryouhiInput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnIryouhiInput.FlatAppearance.BorderSize = 0
        Me.BtnIryouhiInput.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnIryouhiInput.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnIryouhiInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnIryouhiInput.Font = New System.Drawing.Font("MS UI Gothic", 19.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.BtnIryouhiInput.Image = My.Resources.Resources.iryohi_off
        Me.BtnIryouhiInput.Location = New System.Drawing.Point(51, 188)
        Me.BtnIryouhiInput.Name = "BtnIryouhiInput"
        Me.BtnIryouhiInput.Size = New System.Drawing.Size(310, 40)
        Me.BtnIryouhiInput.TabIndex = 0
        Me.BtnIryouhiInput.UseVisualStyleBackColor = False
        '
        'BtnMenuEnd
        '
        Me.BtnMenuEnd.BackColor = System.Drawing.Color.White
        Me.BtnMenuEnd.FlatAppearance.BorderSize = 0
        Me.BtnMenuEnd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnMenuEnd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnMenuEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMenuEnd.Image = My.Resources.Resources.end_off
        Me.BtnMenuEnd.Location = New System.Drawing.Point(596, 354)
        Me.BtnMenuEnd.Name = "BtnMenuEnd"
        Me.BtnMenuEnd.Size = New System.Drawing.Size(149, 56)
        Me.BtnMenuEnd.TabIndex = 5
        Me.BtnMenuEnd.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.PnlKhnjhArea)
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(792, 114)
        Me.Panel3.TabIndex = 22
        '
        'PnlKhnjhArea
        '
        Me.PnlKhnjhArea.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PnlKhnjhArea.BackgroundImage = CType(resources.GetObject("PnlKhnjhArea.BackgroundImage"), System.Drawing.Image)
        Me.PnlKhnjhArea.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlKhnjhArea.Controls.Add(Me.LblKikiNndTitle)
        Me.PnlKhnjhArea.Controls.Add(Me.LblGysyTitle)
        Me.PnlKhnjhArea.Controls.Add(Me.LblTndSyuhzKbn)
        Me.PnlKhnjhArea.Controls.Add(Me.LblTndSyuhz)
        Me.PnlKhnjhArea.Controls.Add(Me.LblKikiNnd)
        Me.PnlKhnjhArea.Controls.Add(Me.LblGysy)
        Me.PnlKhnjhArea.Location = New System.Drawing.Point(414, 22)
        Me.PnlKhnjhArea.Margin = New System.Windows.Forms.Padding(0, 22, 0, 0)
        Me.PnlKhnjhArea.Name = "PnlKhnjhArea"
        Me.PnlKhnjhArea.Size = New System.Drawing.Size(360, 67)
        Me.PnlKhnjhArea.TabIndex = 6
        '
        'LblKikiNndTitle
        '
        Me.LblKikiNndTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblKikiNndTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblKikiNndTitle.ForeColor = System.Drawing.Color.White
        Me.LblKikiNndTitle.Location = New System.Drawing.Point(28, 42)
        Me.LblKikiNndTitle.Name = "LblKikiNndTitle"
        Me.LblKikiNndTitle.Size = New System.Drawing.Size(77, 14)
        Me.LblKikiNndTitle.TabIndex = 7
        Me.LblKikiNndTitle.Text = "会計年　："
        Me.LblKikiNndTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGysyTitle
        '
        Me.LblGysyTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblGysyTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblGysyTitle.ForeColor = System.Drawing.Color.White
        Me.LblGysyTitle.Location = New System.Drawing.Point(28, 13)
        Me.LblGysyTitle.Name = "LblGysyTitle"
        Me.LblGysyTitle.Size = New System.Drawing.Size(77, 14)
        Me.LblGysyTitle.TabIndex = 6
        Me.LblGysyTitle.Text = "事業主名："
        Me.LblGysyTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTndSyuhzKbn
        '
        Me.LblTndSyuhzKbn.AutoSize = True
        Me.LblTndSyuhzKbn.BackColor = System.Drawing.Color.Transparent
        Me.LblTndSyuhzKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblTndSyuhzKbn.ForeColor = System.Drawing.Color.White
        Me.LblTndSyuhzKbn.Location = New System.Drawing.Point(275, 29)
        Me.LblTndSyuhzKbn.Name = "LblTndSyuhzKbn"
        Me.LblTndSyuhzKbn.Size = New System.Drawing.Size(0, 12)
        Me.LblTndSyuhzKbn.TabIndex = 5
        '
        'LblTndSyuhz
        '
        Me.LblTndSyuhz.AutoSize = True
        Me.LblTndSyuhz.BackColor = System.Drawing.Color.Transparent
        Me.LblTndSyuhz.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblTndSyuhz.ForeColor = System.Drawing.Color.White
        Me.LblTndSyuhz.Location = New System.Drawing.Point(275, 11)
        Me.LblTndSyuhz.Name = "LblTndSyuhz"
        Me.LblTndSyuhz.Size = New System.Drawing.Size(0, 12)
        Me.LblTndSyuhz.TabIndex = 4
        '
        'LblKikiNnd
        '
        Me.LblKikiNnd.BackColor = System.Drawing.Color.Transparent
        Me.LblKikiNnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblKikiNnd.ForeColor = System.Drawing.Color.White
        Me.LblKikiNnd.Location = New System.Drawing.Point(107, 40)
        Me.LblKikiNnd.Name = "LblKikiNnd"
        Me.LblKikiNnd.Size = New System.Drawing.Size(249, 20)
        Me.LblKikiNnd.TabIndex = 3
        Me.LblKikiNnd.Text = "2017"
        Me.LblKikiNnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGysy
        '
        Me.LblGysy.BackColor = System.Drawing.Color.Transparent
        Me.LblGysy.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LblGysy.ForeColor = System.Drawing.Color.White
        Me.LblGysy.Location = New System.Drawing.Point(107, 0)
        Me.LblGysy.Name = "LblGysy"
        Me.LblGysy.Size = New System.Drawing.Size(249, 40)
        Me.LblGysy.TabIndex = 2
        Me.LblGysy.Text = "事業主名事業主名事業主名事業主名事業主名事業主名事業主名事業"
        Me.LblGysy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.Controls.Add(Me.Label2)
        Me.Panel9.Controls.Add(Me.PictureBox7)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(400, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(392, 26)
        Me.Panel9.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(136, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(213, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "サンプル納税支援協議会"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(121, 5)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(14, 15)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 0
        Me.PictureBox7.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PictureBox5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(400, 114)
        Me.Panel4.TabIndex = 1
        '
        'PictureBox5
        '
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(400, 114)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 2
        Me.PictureBox5.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.DataMente
        Me.PictureBox9.Location = New System.Drawing.Point(491, 126)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(201, 49)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 21
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox8.Image = My.Resources.Resources.DetailsInput
        Me.PictureBox8.Location = New System.Drawing.Point(110, 126)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(188, 49)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 20
        Me.PictureBox8.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox4.Location = New System.Drawing.Point(31, 343)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(730, 2)
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox3.Location = New System.Drawing.Point(395, 155)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(2, 190)
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.LightPink
        Me.PictureBox2.Location = New System.Drawing.Point(407, 184)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(3, 140)
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Gold
        Me.PictureBox1.Location = New System.Drawing.Point(31, 184)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(3, 88)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox6.Location = New System.Drawing.Point(35, 184)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(350, 88)
        Me.PictureBox6.TabIndex = 26
        Me.PictureBox6.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox10.Location = New System.Drawing.Point(410, 184)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(350, 140)
        Me.PictureBox10.TabIndex = 29
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.DodgerBlue
        Me.PictureBox11.Location = New System.Drawing.Point(31, 276)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(3, 48)
        Me.PictureBox11.TabIndex = 31
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox12.Location = New System.Drawing.Point(35, 276)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(350, 48)
        Me.PictureBox12.TabIndex = 32
        Me.PictureBox12.TabStop = False
        '
        'Menu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(792, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.BtnJoutoShotokuInput)
        Me.Controls.Add(Me.BtnDataRestore)
        Me.Controls.Add(Me.BtnDataBackup)
        Me.Controls.Add(Me.BtnSelfMedicInput)
        Me.Controls.Add(Me.BtnIryouhiInput)
        Me.Controls.Add(Me.BtnMenuEnd)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Menu"
        Me.Text = "メインメニュー"
        Me.Panel3.ResumeLayout(False)
        Me.PnlKhnjhArea.ResumeLayout(False)
        Me.PnlKhnjhArea.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As Panel
    Friend WithEvents PnlKhnjhArea As Panel
    Friend WithEvents LblTndSyuhzKbn As Label
    Friend WithEvents LblTndSyuhz As Label
    Friend WithEvents LblKikiNnd As Label
    Friend WithEvents LblGysy As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents BtnMenuEnd As Button
    Friend WithEvents BtnIryouhiInput As Button
    Friend WithEvents BtnSelfMedicInput As Button
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents BtnDataBackup As Button
    Friend WithEvents BtnDataRestore As Button
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents LblKikiNndTitle As Label
    Friend WithEvents LblGysyTitle As Label
    Friend WithEvents BtnJoutoShotokuInput As Button
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PictureBox12 As PictureBox
End Class

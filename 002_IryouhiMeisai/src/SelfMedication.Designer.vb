<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SelfMedication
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
        Me.lblTitle3 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.TBKojoHoten = New System.Windows.Forms.TextBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TBKojoPay = New System.Windows.Forms.TextBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.TBTotalA = New System.Windows.Forms.TextBox()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.TBTotalB = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.TBSagaku = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.TBOther = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CBOther = New System.Windows.Forms.CheckBox()
        Me.CBTeikiKenko = New System.Windows.Forms.CheckBox()
        Me.CBGan = New System.Windows.Forms.CheckBox()
        Me.CBYobou = New System.Windows.Forms.CheckBox()
        Me.CBTokuteiKenko = New System.Windows.Forms.CheckBox()
        Me.CBKenko = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTitle2 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.BtnSelfMedicToSave = New System.Windows.Forms.Button()
        Me.BtnSelfMedicToPrint = New System.Windows.Forms.Button()
        Me.TBJigyosyaName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBYear = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnSelfMedicToMenu = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TBKojo = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.TBHakkosya = New System.Windows.Forms.TextBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.CBKisaiyouryou = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMeisaiTitle = New System.Windows.Forms.Label()
        Me.TBJigyosyaAddress = New System.Windows.Forms.TextBox()
        Me.LBJigyosyaAddress = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GcMultiRow1 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.SelfMedicationTemplate1 = New IryouhiMeisai.SelfMedicationTemplate()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel35.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        CType(Me.GcMultiRow1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle3
        '
        Me.lblTitle3.AutoSize = True
        Me.lblTitle3.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblTitle3.Location = New System.Drawing.Point(15, 523)
        Me.lblTitle3.Name = "lblTitle3"
        Me.lblTitle3.Size = New System.Drawing.Size(131, 16)
        Me.lblTitle3.TabIndex = 284
        Me.lblTitle3.Text = "３．控除額の計算"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label37)
        Me.Panel35.Location = New System.Drawing.Point(346, 563)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(56, 20)
        Me.Panel35.TabIndex = 282
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(22, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 14)
        Me.Label37.TabIndex = 67
        Me.Label37.Text = "B"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.LightCyan
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(55, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(171, 14)
        Me.Label26.TabIndex = 59
        Me.Label26.Text = "保険金などで補填される金額"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.LightCyan
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Label26)
        Me.Panel37.Location = New System.Drawing.Point(346, 544)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(270, 20)
        Me.Panel37.TabIndex = 280
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(1, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(21, 14)
        Me.Label30.TabIndex = 63
        Me.Label30.Text = "円"
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.LightGray
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.TBKojoHoten)
        Me.Panel33.Location = New System.Drawing.Point(401, 563)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(160, 20)
        Me.Panel33.TabIndex = 283
        '
        'TBKojoHoten
        '
        Me.TBKojoHoten.BackColor = System.Drawing.Color.LightGray
        Me.TBKojoHoten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBKojoHoten.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBKojoHoten.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBKojoHoten.Location = New System.Drawing.Point(1, 1)
        Me.TBKojoHoten.MaxLength = 13
        Me.TBKojoHoten.Name = "TBKojoHoten"
        Me.TBKojoHoten.ReadOnly = True
        Me.TBKojoHoten.Size = New System.Drawing.Size(158, 14)
        Me.TBKojoHoten.TabIndex = 252
        Me.TBKojoHoten.TabStop = False
        Me.TBKojoHoten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label30)
        Me.Panel36.Location = New System.Drawing.Point(560, 563)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(56, 20)
        Me.Panel36.TabIndex = 281
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.TBKojoPay)
        Me.Panel7.Location = New System.Drawing.Point(70, 563)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(160, 20)
        Me.Panel7.TabIndex = 288
        '
        'TBKojoPay
        '
        Me.TBKojoPay.BackColor = System.Drawing.Color.LightGray
        Me.TBKojoPay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBKojoPay.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBKojoPay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBKojoPay.Location = New System.Drawing.Point(1, 1)
        Me.TBKojoPay.MaxLength = 13
        Me.TBKojoPay.Name = "TBKojoPay"
        Me.TBKojoPay.ReadOnly = True
        Me.TBKojoPay.Size = New System.Drawing.Size(158, 14)
        Me.TBKojoPay.TabIndex = 251
        Me.TBKojoPay.TabStop = False
        Me.TBKojoPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label40)
        Me.Panel19.Location = New System.Drawing.Point(681, 563)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(56, 20)
        Me.Panel19.TabIndex = 278
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(22, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(16, 14)
        Me.Label40.TabIndex = 70
        Me.Label40.Text = "C"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.LightCyan
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label23)
        Me.Panel28.Location = New System.Drawing.Point(681, 544)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(270, 20)
        Me.Panel28.TabIndex = 276
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.LightCyan
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(13, 3)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(239, 14)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "差引金額(Ａ－Ｂ)　※マイナスのときは０円"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(1, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(21, 14)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "円"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label35)
        Me.Panel20.Location = New System.Drawing.Point(895, 563)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(56, 20)
        Me.Panel20.TabIndex = 277
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.LightCyan
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(298, 5)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 14)
        Me.Label43.TabIndex = 78
        Me.Label43.Text = "合計"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightCyan
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label43)
        Me.Panel10.Location = New System.Drawing.Point(15, 493)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(620, 26)
        Me.Panel10.TabIndex = 289
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(7, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 14)
        Me.Label44.TabIndex = 83
        Me.Label44.Text = "A / B"
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.LightGray
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.TBTotalA)
        Me.Panel56.Location = New System.Drawing.Point(688, 493)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(132, 26)
        Me.Panel56.TabIndex = 291
        '
        'TBTotalA
        '
        Me.TBTotalA.BackColor = System.Drawing.Color.LightGray
        Me.TBTotalA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBTotalA.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBTotalA.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBTotalA.Location = New System.Drawing.Point(2, 5)
        Me.TBTotalA.MaxLength = 13
        Me.TBTotalA.Name = "TBTotalA"
        Me.TBTotalA.ReadOnly = True
        Me.TBTotalA.Size = New System.Drawing.Size(126, 14)
        Me.TBTotalA.TabIndex = 294
        Me.TBTotalA.TabStop = False
        Me.TBTotalA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.Color.White
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label44)
        Me.Panel55.Location = New System.Drawing.Point(634, 493)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(54, 26)
        Me.Panel55.TabIndex = 290
        '
        'TBTotalB
        '
        Me.TBTotalB.BackColor = System.Drawing.Color.LightGray
        Me.TBTotalB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBTotalB.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBTotalB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBTotalB.Location = New System.Drawing.Point(2, 5)
        Me.TBTotalB.MaxLength = 13
        Me.TBTotalB.Name = "TBTotalB"
        Me.TBTotalB.ReadOnly = True
        Me.TBTotalB.Size = New System.Drawing.Size(126, 14)
        Me.TBTotalB.TabIndex = 249
        Me.TBTotalB.TabStop = False
        Me.TBTotalB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.LightCyan
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(95, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 14)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "支払った金額"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightCyan
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Location = New System.Drawing.Point(15, 544)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(270, 20)
        Me.Panel9.TabIndex = 285
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(1, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(21, 14)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "円"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label24)
        Me.Panel17.Location = New System.Drawing.Point(229, 563)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(56, 20)
        Me.Panel17.TabIndex = 286
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 14)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "A"
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.LightGray
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.TBTotalB)
        Me.Panel58.Location = New System.Drawing.Point(820, 493)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(132, 26)
        Me.Panel58.TabIndex = 293
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label6)
        Me.Panel16.Location = New System.Drawing.Point(15, 563)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(56, 20)
        Me.Panel16.TabIndex = 287
        '
        'TBSagaku
        '
        Me.TBSagaku.BackColor = System.Drawing.Color.LightGray
        Me.TBSagaku.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBSagaku.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBSagaku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBSagaku.Location = New System.Drawing.Point(1, 1)
        Me.TBSagaku.MaxLength = 13
        Me.TBSagaku.Name = "TBSagaku"
        Me.TBSagaku.ReadOnly = True
        Me.TBSagaku.Size = New System.Drawing.Size(158, 14)
        Me.TBSagaku.TabIndex = 251
        Me.TBSagaku.TabStop = False
        Me.TBSagaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.LightYellow
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(498, 23)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 16)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = ")"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.LightYellow
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.TBOther)
        Me.Panel25.Controls.Add(Me.Label8)
        Me.Panel25.Controls.Add(Me.Label7)
        Me.Panel25.Controls.Add(Me.CBOther)
        Me.Panel25.Controls.Add(Me.CBTeikiKenko)
        Me.Panel25.Controls.Add(Me.CBGan)
        Me.Panel25.Controls.Add(Me.CBYobou)
        Me.Panel25.Controls.Add(Me.CBTokuteiKenko)
        Me.Panel25.Controls.Add(Me.CBKenko)
        Me.Panel25.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Panel25.Location = New System.Drawing.Point(152, 108)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(560, 45)
        Me.Panel25.TabIndex = 2
        '
        'TBOther
        '
        Me.TBOther.BackColor = System.Drawing.Color.LightYellow
        Me.TBOther.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBOther.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBOther.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBOther.Location = New System.Drawing.Point(325, 24)
        Me.TBOther.MaxLength = 12
        Me.TBOther.Name = "TBOther"
        Me.TBOther.Size = New System.Drawing.Size(170, 14)
        Me.TBOther.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.LightYellow
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(310, 23)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 16)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "("
        '
        'CBOther
        '
        Me.CBOther.AutoSize = True
        Me.CBOther.BackColor = System.Drawing.Color.LightYellow
        Me.CBOther.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CBOther.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBOther.Location = New System.Drawing.Point(241, 22)
        Me.CBOther.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CBOther.Name = "CBOther"
        Me.CBOther.Size = New System.Drawing.Size(58, 18)
        Me.CBOther.TabIndex = 8
        Me.CBOther.Text = "その他"
        Me.CBOther.UseVisualStyleBackColor = False
        '
        'CBTeikiKenko
        '
        Me.CBTeikiKenko.AutoSize = True
        Me.CBTeikiKenko.BackColor = System.Drawing.Color.LightYellow
        Me.CBTeikiKenko.FlatAppearance.BorderSize = 0
        Me.CBTeikiKenko.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CBTeikiKenko.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBTeikiKenko.Location = New System.Drawing.Point(241, 2)
        Me.CBTeikiKenko.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CBTeikiKenko.Name = "CBTeikiKenko"
        Me.CBTeikiKenko.Size = New System.Drawing.Size(107, 18)
        Me.CBTeikiKenko.TabIndex = 5
        Me.CBTeikiKenko.Text = "定期健康診断"
        Me.CBTeikiKenko.UseVisualStyleBackColor = False
        '
        'CBGan
        '
        Me.CBGan.AutoSize = True
        Me.CBGan.BackColor = System.Drawing.Color.LightYellow
        Me.CBGan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CBGan.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBGan.Location = New System.Drawing.Point(136, 22)
        Me.CBGan.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CBGan.Name = "CBGan"
        Me.CBGan.Size = New System.Drawing.Size(74, 18)
        Me.CBGan.TabIndex = 7
        Me.CBGan.Text = "がん検診"
        Me.CBGan.UseVisualStyleBackColor = False
        '
        'CBYobou
        '
        Me.CBYobou.AutoSize = True
        Me.CBYobou.BackColor = System.Drawing.Color.LightYellow
        Me.CBYobou.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CBYobou.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBYobou.Location = New System.Drawing.Point(136, 2)
        Me.CBYobou.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CBYobou.Name = "CBYobou"
        Me.CBYobou.Size = New System.Drawing.Size(79, 18)
        Me.CBYobou.TabIndex = 4
        Me.CBYobou.Text = "予防接種"
        Me.CBYobou.UseVisualStyleBackColor = False
        '
        'CBTokuteiKenko
        '
        Me.CBTokuteiKenko.AutoSize = True
        Me.CBTokuteiKenko.BackColor = System.Drawing.Color.LightYellow
        Me.CBTokuteiKenko.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CBTokuteiKenko.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBTokuteiKenko.Location = New System.Drawing.Point(7, 22)
        Me.CBTokuteiKenko.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CBTokuteiKenko.Name = "CBTokuteiKenko"
        Me.CBTokuteiKenko.Size = New System.Drawing.Size(107, 18)
        Me.CBTokuteiKenko.TabIndex = 6
        Me.CBTokuteiKenko.Text = "特定健康診査"
        Me.CBTokuteiKenko.UseVisualStyleBackColor = False
        '
        'CBKenko
        '
        Me.CBKenko.AutoSize = True
        Me.CBKenko.BackColor = System.Drawing.Color.LightYellow
        Me.CBKenko.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CBKenko.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBKenko.Location = New System.Drawing.Point(7, 2)
        Me.CBKenko.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CBKenko.Name = "CBKenko"
        Me.CBKenko.Size = New System.Drawing.Size(79, 18)
        Me.CBKenko.TabIndex = 3
        Me.CBKenko.Text = "健康診査"
        Me.CBKenko.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(19, 5)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(81, 14)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "(２)発行者名"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label29)
        Me.Panel24.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Panel24.Location = New System.Drawing.Point(15, 152)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(138, 25)
        Me.Panel24.TabIndex = 259
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(19, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 14)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "(１)取組内容"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label5)
        Me.Panel23.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Panel23.Location = New System.Drawing.Point(15, 108)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(138, 45)
        Me.Panel23.TabIndex = 258
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(356, 218)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(378, 14)
        Me.Label10.TabIndex = 270
        Me.Label10.Text = "「薬局などの支払先の名称」ごとにまとめて記入することが出来ます。"
        '
        'lblTitle2
        '
        Me.lblTitle2.AutoSize = True
        Me.lblTitle2.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblTitle2.Location = New System.Drawing.Point(15, 218)
        Me.lblTitle2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitle2.Name = "lblTitle2"
        Me.lblTitle2.Size = New System.Drawing.Size(284, 16)
        Me.lblTitle2.TabIndex = 269
        Me.lblTitle2.Text = "２．特定一般用医薬品等購入費の明細"
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblTitle1.Location = New System.Drawing.Point(15, 87)
        Me.lblTitle1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(416, 16)
        Me.lblTitle1.TabIndex = 263
        Me.lblTitle1.Text = "１．申告する方の健康の保持増進及び疾病の予防への取組"
        '
        'BtnSelfMedicToSave
        '
        Me.BtnSelfMedicToSave.BackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToSave.FlatAppearance.BorderSize = 0
        Me.BtnSelfMedicToSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSelfMedicToSave.Image = My.Resources.Resources.cmn_reg_off
        Me.BtnSelfMedicToSave.Location = New System.Drawing.Point(760, 603)
        Me.BtnSelfMedicToSave.Name = "BtnSelfMedicToSave"
        Me.BtnSelfMedicToSave.Size = New System.Drawing.Size(100, 44)
        Me.BtnSelfMedicToSave.TabIndex = 11
        Me.BtnSelfMedicToSave.UseVisualStyleBackColor = False
        '
        'BtnSelfMedicToPrint
        '
        Me.BtnSelfMedicToPrint.BackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToPrint.FlatAppearance.BorderSize = 0
        Me.BtnSelfMedicToPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSelfMedicToPrint.Image = My.Resources.Resources.cmn_print_off
        Me.BtnSelfMedicToPrint.Location = New System.Drawing.Point(772, 11)
        Me.BtnSelfMedicToPrint.Name = "BtnSelfMedicToPrint"
        Me.BtnSelfMedicToPrint.Size = New System.Drawing.Size(100, 44)
        Me.BtnSelfMedicToPrint.TabIndex = 13
        Me.BtnSelfMedicToPrint.UseVisualStyleBackColor = False
        '
        'TBJigyosyaName
        '
        Me.TBJigyosyaName.BackColor = System.Drawing.Color.LightYellow
        Me.TBJigyosyaName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBJigyosyaName.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBJigyosyaName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBJigyosyaName.Location = New System.Drawing.Point(593, 33)
        Me.TBJigyosyaName.MaxLength = 60
        Me.TBJigyosyaName.Name = "TBJigyosyaName"
        Me.TBJigyosyaName.Size = New System.Drawing.Size(173, 21)
        Me.TBJigyosyaName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(526, 36)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.TabIndex = 262
        Me.Label3.Text = "事業主名"
        '
        'TBYear
        '
        Me.TBYear.BackColor = System.Drawing.Color.LightYellow
        Me.TBYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBYear.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBYear.Location = New System.Drawing.Point(593, 11)
        Me.TBYear.MaxLength = 4
        Me.TBYear.Name = "TBYear"
        Me.TBYear.Size = New System.Drawing.Size(40, 21)
        Me.TBYear.TabIndex = 0
        Me.TBYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(540, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 14)
        Me.Label2.TabIndex = 261
        Me.Label2.Text = "会計年"
        '
        'BtnSelfMedicToMenu
        '
        Me.BtnSelfMedicToMenu.BackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToMenu.FlatAppearance.BorderSize = 0
        Me.BtnSelfMedicToMenu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToMenu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnSelfMedicToMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSelfMedicToMenu.Image = My.Resources.Resources.cmn_menu_off
        Me.BtnSelfMedicToMenu.Location = New System.Drawing.Point(863, 603)
        Me.BtnSelfMedicToMenu.Name = "BtnSelfMedicToMenu"
        Me.BtnSelfMedicToMenu.Size = New System.Drawing.Size(100, 44)
        Me.BtnSelfMedicToMenu.TabIndex = 12
        Me.BtnSelfMedicToMenu.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(1, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(21, 14)
        Me.Label33.TabIndex = 62
        Me.Label33.Text = "円"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(22, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(16, 14)
        Me.Label41.TabIndex = 71
        Me.Label41.Text = "D"
        '
        'TBKojo
        '
        Me.TBKojo.BackColor = System.Drawing.Color.LightGray
        Me.TBKojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBKojo.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBKojo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBKojo.Location = New System.Drawing.Point(1, 1)
        Me.TBKojo.MaxLength = 13
        Me.TBKojo.Name = "TBKojo"
        Me.TBKojo.ReadOnly = True
        Me.TBKojo.Size = New System.Drawing.Size(158, 14)
        Me.TBKojo.TabIndex = 252
        Me.TBKojo.TabStop = False
        Me.TBKojo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.LightGreen
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(29, 5)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(215, 28)
        Me.Label42.TabIndex = 72
        Me.Label42.Text = "医療費控除額（C－１２，０００円）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※最高８万８千円、赤字のときは０円" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.LightGray
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.TBSagaku)
        Me.Panel21.Location = New System.Drawing.Point(736, 563)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(160, 20)
        Me.Panel21.TabIndex = 279
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.LightGreen
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label42)
        Me.Panel54.Location = New System.Drawing.Point(15, 587)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(270, 40)
        Me.Panel54.TabIndex = 272
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.LightYellow
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.TBHakkosya)
        Me.Panel26.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Panel26.Location = New System.Drawing.Point(152, 152)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(560, 25)
        Me.Panel26.TabIndex = 4
        '
        'TBHakkosya
        '
        Me.TBHakkosya.BackColor = System.Drawing.Color.LightYellow
        Me.TBHakkosya.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBHakkosya.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBHakkosya.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBHakkosya.Location = New System.Drawing.Point(5, 5)
        Me.TBHakkosya.MaxLength = 60
        Me.TBHakkosya.Name = "TBHakkosya"
        Me.TBHakkosya.Size = New System.Drawing.Size(512, 14)
        Me.TBHakkosya.TabIndex = 10
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.LightGray
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.TBKojo)
        Me.Panel27.Location = New System.Drawing.Point(70, 626)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(160, 20)
        Me.Panel27.TabIndex = 275
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label41)
        Me.Panel52.Location = New System.Drawing.Point(15, 626)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(56, 20)
        Me.Panel52.TabIndex = 274
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label33)
        Me.Panel53.Location = New System.Drawing.Point(229, 626)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(56, 20)
        Me.Panel53.TabIndex = 273
        '
        'CBKisaiyouryou
        '
        Me.CBKisaiyouryou.Checked = True
        Me.CBKisaiyouryou.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBKisaiyouryou.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBKisaiyouryou.Location = New System.Drawing.Point(873, 10)
        Me.CBKisaiyouryou.Name = "CBKisaiyouryou"
        Me.CBKisaiyouryou.Size = New System.Drawing.Size(100, 46)
        Me.CBKisaiyouryou.TabIndex = 14
        Me.CBKisaiyouryou.Text = "記載要領(兼添付書類台紙)を併せて印刷する"
        Me.CBKisaiyouryou.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 181)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 14)
        Me.Label1.TabIndex = 295
        Me.Label1.Text = "※取組に要した費用は、控除対象となりません。"
        '
        'lblMeisaiTitle
        '
        Me.lblMeisaiTitle.AutoSize = True
        Me.lblMeisaiTitle.Font = New System.Drawing.Font("MS UI Gothic", 30.66667!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblMeisaiTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblMeisaiTitle.Name = "lblMeisaiTitle"
        Me.lblMeisaiTitle.Size = New System.Drawing.Size(510, 31)
        Me.lblMeisaiTitle.TabIndex = 296
        Me.lblMeisaiTitle.Text = "セルフメディケーション税制明細入力画面"
        '
        'TBJigyosyaAddress
        '
        Me.TBJigyosyaAddress.BackColor = System.Drawing.Color.LightYellow
        Me.TBJigyosyaAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBJigyosyaAddress.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBJigyosyaAddress.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBJigyosyaAddress.Location = New System.Drawing.Point(593, 55)
        Me.TBJigyosyaAddress.MaxLength = 200
        Me.TBJigyosyaAddress.Name = "TBJigyosyaAddress"
        Me.TBJigyosyaAddress.Size = New System.Drawing.Size(315, 21)
        Me.TBJigyosyaAddress.TabIndex = 2
        '
        'LBJigyosyaAddress
        '
        Me.LBJigyosyaAddress.AutoSize = True
        Me.LBJigyosyaAddress.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBJigyosyaAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBJigyosyaAddress.Location = New System.Drawing.Point(553, 58)
        Me.LBJigyosyaAddress.Name = "LBJigyosyaAddress"
        Me.LBJigyosyaAddress.Size = New System.Drawing.Size(35, 14)
        Me.LBJigyosyaAddress.TabIndex = 325
        Me.LBJigyosyaAddress.Text = "住所"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(1027, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 308)
        Me.Label4.TabIndex = 328
        Me.Label4.Text = "〇" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "こ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "明" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "細" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "告" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "緒" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "提" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "し" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "て" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "く" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "だ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "さ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "い"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label9.Location = New System.Drawing.Point(1031, 409)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 14)
        Me.Label9.TabIndex = 329
        Me.Label9.Text = " 。"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(1051, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 56)
        Me.Label11.TabIndex = 330
        Me.Label11.Text = "〇" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "左" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label12.Location = New System.Drawing.Point(1055, 640)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 14)
        Me.Label12.TabIndex = 331
        Me.Label12.Text = " 。"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.GcMultiRow1.Location = New System.Drawing.Point(15, 238)
        Me.GcMultiRow1.MultiSelect = False
        Me.GcMultiRow1.Name = "GcMultiRow1"
        Me.GcMultiRow1.RowCount = 999
        Me.GcMultiRow1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRow1.Size = New System.Drawing.Size(1007, 256)
        Me.GcMultiRow1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRow1.TabIndex = 10
        Me.GcMultiRow1.Template = Me.SelfMedicationTemplate1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(1051, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 476)
        Me.Label13.TabIndex = 332
        Me.Label13.Text = "２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "係" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "る" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "領" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "収" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "等" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "確" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "告" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "期" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "限" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "等" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "か" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ら" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "５" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "年" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "間" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ご" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "宅" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "等" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "管" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "し" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "て" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "く" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "だ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "さ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "い"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label14.Location = New System.Drawing.Point(1055, 156)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 14)
        Me.Label14.TabIndex = 333
        Me.Label14.Text = " 、"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelfMedication
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1078, 667)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LBJigyosyaAddress)
        Me.Controls.Add(Me.TBJigyosyaAddress)
        Me.Controls.Add(Me.lblMeisaiTitle)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CBKisaiyouryou)
        Me.Controls.Add(Me.lblTitle3)
        Me.Controls.Add(Me.Panel35)
        Me.Controls.Add(Me.Panel37)
        Me.Controls.Add(Me.Panel33)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.GcMultiRow1)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel56)
        Me.Controls.Add(Me.Panel55)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel58)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblTitle2)
        Me.Controls.Add(Me.lblTitle1)
        Me.Controls.Add(Me.BtnSelfMedicToSave)
        Me.Controls.Add(Me.BtnSelfMedicToPrint)
        Me.Controls.Add(Me.TBJigyosyaName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TBYear)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnSelfMedicToMenu)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel54)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Panel52)
        Me.Controls.Add(Me.Panel53)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "SelfMedication"
        Me.Text = "SelfMedication"
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        CType(Me.GcMultiRow1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle3 As Label
    Friend WithEvents Panel35 As Panel
    Friend WithEvents Label37 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Panel37 As Panel
    Friend WithEvents Label30 As Label
    Friend WithEvents Panel33 As Panel
    Friend WithEvents TBKojoHoten As TextBox
    Friend WithEvents Panel36 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents TBKojoPay As TextBox
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Label40 As Label
    Friend WithEvents Panel28 As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Panel20 As Panel
    Friend WithEvents GcMultiRow1 As GrapeCity.Win.MultiRow.GcMultiRow
    Private WithEvents SelfMedicationTemplate1 As SelfMedicationTemplate
    Friend WithEvents Label43 As Label
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label44 As Label
    Friend WithEvents Panel56 As Panel
    Friend WithEvents Panel55 As Panel
    Friend WithEvents TBTotalB As TextBox
    Friend WithEvents TBTotalA As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel58 As Panel
    Friend WithEvents Panel16 As Panel
    Friend WithEvents TBSagaku As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel25 As Panel
    Friend WithEvents TBOther As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CBOther As CheckBox
    Friend WithEvents CBTeikiKenko As CheckBox
    Friend WithEvents CBGan As CheckBox
    Friend WithEvents CBYobou As CheckBox
    Friend WithEvents CBTokuteiKenko As CheckBox
    Friend WithEvents CBKenko As CheckBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Panel24 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel23 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents lblTitle2 As Label
    Friend WithEvents lblTitle1 As Label
    Friend WithEvents BtnSelfMedicToSave As Button
    Friend WithEvents BtnSelfMedicToPrint As Button
    Friend WithEvents TBJigyosyaName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TBYear As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnSelfMedicToMenu As Button
    Friend WithEvents Label33 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents TBKojo As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Panel54 As Panel
    Friend WithEvents Panel26 As Panel
    Friend WithEvents TBHakkosya As TextBox
    Friend WithEvents Panel27 As Panel
    Friend WithEvents Panel52 As Panel
    Friend WithEvents Panel53 As Panel
    Friend WithEvents CBKisaiyouryou As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lblMeisaiTitle As Label
    Friend WithEvents TBJigyosyaAddress As TextBox
    Friend WithEvents LBJigyosyaAddress As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
End Class

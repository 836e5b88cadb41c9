Partial Class Iryouhi
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.LBIryohikojogaku = New System.Windows.Forms.Label()
        Me.lblTitle2 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LBYen12 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.TBKojo = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.LBYen11 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.LBHikakuE = New System.Windows.Forms.Label()
        Me.TBHikakuE = New System.Windows.Forms.TextBox()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.lblContents2 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.LBYen9 = New System.Windows.Forms.Label()
        Me.TBSyotokuTotal = New System.Windows.Forms.TextBox()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.LBYen7 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.LBHoten = New System.Windows.Forms.Label()
        Me.TBKojoHoten = New System.Windows.Forms.TextBox()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.LBShotokukingakuGoukei = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.LBYen10 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.LBKakeru = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.LBYen4 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.TBTotalA = New System.Windows.Forms.TextBox()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.LBYen5 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.TBHotenTotal = New System.Windows.Forms.TextBox()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.TBPayIryouhiTotal = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.TBTotalB = New System.Windows.Forms.TextBox()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TBSyotokuFivePercent = New System.Windows.Forms.TextBox()
        Me.LBYen2 = New System.Windows.Forms.Label()
        Me.イ = New System.Windows.Forms.Label()
        Me.TBIryouhiTsuchi = New System.Windows.Forms.TextBox()
        Me.TBPayIryouhi = New System.Windows.Forms.TextBox()
        Me.TBHoten = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.LBYen3 = New System.Windows.Forms.Label()
        Me.LBSashihikiKingaku = New System.Windows.Forms.Label()
        Me.LBShiharattaIryouhi = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LBYen6 = New System.Windows.Forms.Label()
        Me.LBYen8 = New System.Windows.Forms.Label()
        Me.lblTitle3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblContents1 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.ア = New System.Windows.Forms.Label()
        Me.TBSagaku = New System.Windows.Forms.TextBox()
        Me.TBKojoPay = New System.Windows.Forms.TextBox()
        Me.LBIryohituuchi = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.LBShiharattaIryouhigaku = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LBHotenkingaku = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.LBYen1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.TBYear = New System.Windows.Forms.TextBox()
        Me.TBJigyosyaName = New System.Windows.Forms.TextBox()
        Me.LBJigyosyaName = New System.Windows.Forms.Label()
        Me.LBYear = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBKisaiyouryou = New System.Windows.Forms.CheckBox()
        Me.lblMeisaiTitle = New System.Windows.Forms.Label()
        Me.LBJigyosyaAddress = New System.Windows.Forms.Label()
        Me.TBJigyosyaAddress = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnIryouhiToSave = New System.Windows.Forms.Button()
        Me.BtnIryouhiToMenu = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnIryouhiToPrint = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GcMultiRow1 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.IryouhiTemplate = New IryouhiMeisai.IryouhiTemplate()
        Me.Panel54.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcMultiRow1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.LightGreen
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.LBIryohikojogaku)
        Me.Panel54.Location = New System.Drawing.Point(15, 605)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(236, 34)
        Me.Panel54.TabIndex = 285
        '
        'LBIryohikojogaku
        '
        Me.LBIryohikojogaku.AutoSize = True
        Me.LBIryohikojogaku.BackColor = System.Drawing.Color.LightGreen
        Me.LBIryohikojogaku.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBIryohikojogaku.Location = New System.Drawing.Point(17, 2)
        Me.LBIryohikojogaku.Name = "LBIryohikojogaku"
        Me.LBIryohikojogaku.Size = New System.Drawing.Size(199, 28)
        Me.LBIryohikojogaku.TabIndex = 72
        Me.LBIryohikojogaku.Text = "医療費控除額(C-F)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※最高200万円、赤字のときは0円"
        Me.LBIryohikojogaku.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTitle2
        '
        Me.lblTitle2.AutoSize = True
        Me.lblTitle2.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblTitle2.Location = New System.Drawing.Point(15, 157)
        Me.lblTitle2.Name = "lblTitle2"
        Me.lblTitle2.Size = New System.Drawing.Size(229, 16)
        Me.lblTitle2.TabIndex = 268
        Me.lblTitle2.Text = "２．医療費（上記１以外）の明細"
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label34)
        Me.Panel29.Location = New System.Drawing.Point(15, 584)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(56, 20)
        Me.Panel29.TabIndex = 290
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(18, 1)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(15, 14)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "E"
        '
        'LBYen12
        '
        Me.LBYen12.AutoSize = True
        Me.LBYen12.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen12.Location = New System.Drawing.Point(2, 1)
        Me.LBYen12.Name = "LBYen12"
        Me.LBYen12.Size = New System.Drawing.Size(21, 14)
        Me.LBYen12.TabIndex = 62
        Me.LBYen12.Text = "円"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label41)
        Me.Panel52.Location = New System.Drawing.Point(15, 638)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(56, 20)
        Me.Panel52.TabIndex = 298
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(18, 1)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 14)
        Me.Label41.TabIndex = 71
        Me.Label41.Text = "G"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.LBYen12)
        Me.Panel53.Location = New System.Drawing.Point(195, 638)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(56, 20)
        Me.Panel53.TabIndex = 295
        '
        'TBKojo
        '
        Me.TBKojo.BackColor = System.Drawing.Color.LightGray
        Me.TBKojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBKojo.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBKojo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBKojo.Location = New System.Drawing.Point(1, 2)
        Me.TBKojo.MaxLength = 13
        Me.TBKojo.Name = "TBKojo"
        Me.TBKojo.ReadOnly = True
        Me.TBKojo.Size = New System.Drawing.Size(122, 14)
        Me.TBKojo.TabIndex = 252
        Me.TBKojo.TabStop = False
        Me.TBKojo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.TBKojo)
        Me.Panel4.Location = New System.Drawing.Point(70, 638)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(126, 20)
        Me.Panel4.TabIndex = 299
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label39)
        Me.Panel47.Location = New System.Drawing.Point(297, 584)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(56, 20)
        Me.Panel47.TabIndex = 302
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(19, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 14)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "F"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.LBYen11)
        Me.Panel48.Location = New System.Drawing.Point(477, 584)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(56, 20)
        Me.Panel48.TabIndex = 301
        '
        'LBYen11
        '
        Me.LBYen11.AutoSize = True
        Me.LBYen11.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen11.Location = New System.Drawing.Point(2, 2)
        Me.LBYen11.Name = "LBYen11"
        Me.LBYen11.Size = New System.Drawing.Size(21, 14)
        Me.LBYen11.TabIndex = 65
        Me.LBYen11.Text = "円"
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.LightCyan
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.LBHikakuE)
        Me.Panel49.Location = New System.Drawing.Point(297, 565)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(236, 20)
        Me.Panel49.TabIndex = 300
        '
        'LBHikakuE
        '
        Me.LBHikakuE.AutoSize = True
        Me.LBHikakuE.BackColor = System.Drawing.Color.LightCyan
        Me.LBHikakuE.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBHikakuE.Location = New System.Drawing.Point(15, 3)
        Me.LBHikakuE.Name = "LBHikakuE"
        Me.LBHikakuE.Size = New System.Drawing.Size(213, 14)
        Me.LBHikakuE.TabIndex = 61
        Me.LBHikakuE.Text = "Eと10万円のいずれか少ない方の金額"
        '
        'TBHikakuE
        '
        Me.TBHikakuE.BackColor = System.Drawing.Color.LightGray
        Me.TBHikakuE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBHikakuE.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBHikakuE.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBHikakuE.Location = New System.Drawing.Point(-1, 1)
        Me.TBHikakuE.MaxLength = 13
        Me.TBHikakuE.Name = "TBHikakuE"
        Me.TBHikakuE.ReadOnly = True
        Me.TBHikakuE.Size = New System.Drawing.Size(122, 14)
        Me.TBHikakuE.TabIndex = 218
        Me.TBHikakuE.TabStop = False
        Me.TBHikakuE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.LightGray
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.TBHikakuE)
        Me.Panel45.Location = New System.Drawing.Point(352, 584)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(126, 20)
        Me.Panel45.TabIndex = 303
        '
        'lblContents2
        '
        Me.lblContents2.AutoSize = True
        Me.lblContents2.Font = New System.Drawing.Font("MS UI Gothic", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblContents2.Location = New System.Drawing.Point(257, 157)
        Me.lblContents2.Name = "lblContents2"
        Me.lblContents2.Size = New System.Drawing.Size(279, 24)
        Me.lblContents2.TabIndex = 269
        Me.lblContents2.Text = "「領収書１枚」ごとではなく、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「医療を受けた方」・「病院等」ごとにまとめて記入できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label38)
        Me.Panel41.Location = New System.Drawing.Point(297, 544)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(56, 20)
        Me.Panel41.TabIndex = 297
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(19, 2)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 14)
        Me.Label38.TabIndex = 68
        Me.Label38.Text = "D"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.LBYen9)
        Me.Panel42.Location = New System.Drawing.Point(477, 544)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(56, 20)
        Me.Panel42.TabIndex = 296
        '
        'LBYen9
        '
        Me.LBYen9.AutoSize = True
        Me.LBYen9.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen9.Location = New System.Drawing.Point(2, 2)
        Me.LBYen9.Name = "LBYen9"
        Me.LBYen9.Size = New System.Drawing.Size(21, 14)
        Me.LBYen9.TabIndex = 64
        Me.LBYen9.Text = "円"
        '
        'TBSyotokuTotal
        '
        Me.TBSyotokuTotal.BackColor = System.Drawing.Color.LightYellow
        Me.TBSyotokuTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBSyotokuTotal.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBSyotokuTotal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBSyotokuTotal.Location = New System.Drawing.Point(0, 2)
        Me.TBSyotokuTotal.MaxLength = 13
        Me.TBSyotokuTotal.Name = "TBSyotokuTotal"
        Me.TBSyotokuTotal.Size = New System.Drawing.Size(122, 14)
        Me.TBSyotokuTotal.TabIndex = 7
        Me.TBSyotokuTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.TBSyotokuTotal)
        Me.Panel39.Location = New System.Drawing.Point(352, 544)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(126, 20)
        Me.Panel39.TabIndex = 6
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label37)
        Me.Panel35.Location = New System.Drawing.Point(297, 504)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(56, 20)
        Me.Panel35.TabIndex = 288
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(19, 1)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 14)
        Me.Label37.TabIndex = 67
        Me.Label37.Text = "B"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.LBYen7)
        Me.Panel36.Location = New System.Drawing.Point(477, 504)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(56, 20)
        Me.Panel36.TabIndex = 286
        '
        'LBYen7
        '
        Me.LBYen7.AutoSize = True
        Me.LBYen7.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen7.Location = New System.Drawing.Point(2, 2)
        Me.LBYen7.Name = "LBYen7"
        Me.LBYen7.Size = New System.Drawing.Size(21, 14)
        Me.LBYen7.TabIndex = 63
        Me.LBYen7.Text = "円"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.LightCyan
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.LBHoten)
        Me.Panel37.Location = New System.Drawing.Point(297, 485)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(236, 20)
        Me.Panel37.TabIndex = 282
        '
        'LBHoten
        '
        Me.LBHoten.AutoSize = True
        Me.LBHoten.BackColor = System.Drawing.Color.LightCyan
        Me.LBHoten.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBHoten.Location = New System.Drawing.Point(30, 2)
        Me.LBHoten.Name = "LBHoten"
        Me.LBHoten.Size = New System.Drawing.Size(171, 14)
        Me.LBHoten.TabIndex = 59
        Me.LBHoten.Text = "保険金などで補填される金額"
        '
        'TBKojoHoten
        '
        Me.TBKojoHoten.BackColor = System.Drawing.Color.LightGray
        Me.TBKojoHoten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBKojoHoten.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBKojoHoten.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBKojoHoten.Location = New System.Drawing.Point(1, 2)
        Me.TBKojoHoten.MaxLength = 13
        Me.TBKojoHoten.Name = "TBKojoHoten"
        Me.TBKojoHoten.ReadOnly = True
        Me.TBKojoHoten.Size = New System.Drawing.Size(122, 14)
        Me.TBKojoHoten.TabIndex = 252
        Me.TBKojoHoten.TabStop = False
        Me.TBKojoHoten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.LightGray
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.TBKojoHoten)
        Me.Panel33.Location = New System.Drawing.Point(352, 504)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(126, 20)
        Me.Panel33.TabIndex = 292
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.LightCyan
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.LBShotokukingakuGoukei)
        Me.Panel43.Location = New System.Drawing.Point(297, 525)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(236, 20)
        Me.Panel43.TabIndex = 294
        '
        'LBShotokukingakuGoukei
        '
        Me.LBShotokukingakuGoukei.AutoSize = True
        Me.LBShotokukingakuGoukei.BackColor = System.Drawing.Color.LightCyan
        Me.LBShotokukingakuGoukei.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBShotokukingakuGoukei.Location = New System.Drawing.Point(63, 3)
        Me.LBShotokukingakuGoukei.Name = "LBShotokukingakuGoukei"
        Me.LBShotokukingakuGoukei.Size = New System.Drawing.Size(116, 14)
        Me.LBShotokukingakuGoukei.TabIndex = 60
        Me.LBShotokukingakuGoukei.Text = "所得金額の合計額"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.LBYen10)
        Me.Panel30.Location = New System.Drawing.Point(195, 584)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(56, 20)
        Me.Panel30.TabIndex = 287
        '
        'LBYen10
        '
        Me.LBYen10.AutoSize = True
        Me.LBYen10.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen10.Location = New System.Drawing.Point(2, 1)
        Me.LBYen10.Name = "LBYen10"
        Me.LBYen10.Size = New System.Drawing.Size(21, 14)
        Me.LBYen10.TabIndex = 62
        Me.LBYen10.Text = "円"
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.LightCyan
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.LBKakeru)
        Me.Panel31.Location = New System.Drawing.Point(15, 565)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(236, 20)
        Me.Panel31.TabIndex = 281
        '
        'LBKakeru
        '
        Me.LBKakeru.AutoSize = True
        Me.LBKakeru.BackColor = System.Drawing.Color.LightCyan
        Me.LBKakeru.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBKakeru.Location = New System.Drawing.Point(33, 3)
        Me.LBKakeru.Name = "LBKakeru"
        Me.LBKakeru.Size = New System.Drawing.Size(167, 14)
        Me.LBKakeru.TabIndex = 0
        Me.LBKakeru.Text = "D×0.05 ※赤字のときは０円"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(2, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 14)
        Me.Label22.TabIndex = 82
        Me.Label22.Text = "（㋑＋㋓）"
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.LBYen4)
        Me.Panel62.Location = New System.Drawing.Point(691, 433)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(26, 20)
        Me.Panel62.TabIndex = 314
        '
        'LBYen4
        '
        Me.LBYen4.AutoSize = True
        Me.LBYen4.BackColor = System.Drawing.Color.White
        Me.LBYen4.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen4.Location = New System.Drawing.Point(2, 3)
        Me.LBYen4.Name = "LBYen4"
        Me.LBYen4.Size = New System.Drawing.Size(21, 14)
        Me.LBYen4.TabIndex = 75
        Me.LBYen4.Text = "円"
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.LightGray
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.TBTotalA)
        Me.Panel61.Location = New System.Drawing.Point(570, 433)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(120, 20)
        Me.Panel61.TabIndex = 316
        '
        'TBTotalA
        '
        Me.TBTotalA.BackColor = System.Drawing.Color.LightGray
        Me.TBTotalA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBTotalA.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBTotalA.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBTotalA.Location = New System.Drawing.Point(1, 2)
        Me.TBTotalA.MaxLength = 13
        Me.TBTotalA.Name = "TBTotalA"
        Me.TBTotalA.ReadOnly = True
        Me.TBTotalA.Size = New System.Drawing.Size(118, 14)
        Me.TBTotalA.TabIndex = 219
        Me.TBTotalA.TabStop = False
        Me.TBTotalA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.LBYen5)
        Me.Panel67.Location = New System.Drawing.Point(926, 433)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(26, 20)
        Me.Panel67.TabIndex = 313
        '
        'LBYen5
        '
        Me.LBYen5.AutoSize = True
        Me.LBYen5.BackColor = System.Drawing.Color.White
        Me.LBYen5.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen5.Location = New System.Drawing.Point(2, 3)
        Me.LBYen5.Name = "LBYen5"
        Me.LBYen5.Size = New System.Drawing.Size(21, 14)
        Me.LBYen5.TabIndex = 75
        Me.LBYen5.Text = "円"
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.LightGray
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.TBHotenTotal)
        Me.Panel58.Location = New System.Drawing.Point(820, 411)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(132, 20)
        Me.Panel58.TabIndex = 308
        '
        'TBHotenTotal
        '
        Me.TBHotenTotal.BackColor = System.Drawing.Color.LightGray
        Me.TBHotenTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBHotenTotal.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBHotenTotal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBHotenTotal.Location = New System.Drawing.Point(2, 2)
        Me.TBHotenTotal.MaxLength = 13
        Me.TBHotenTotal.Name = "TBHotenTotal"
        Me.TBHotenTotal.ReadOnly = True
        Me.TBHotenTotal.Size = New System.Drawing.Size(126, 14)
        Me.TBHotenTotal.TabIndex = 249
        Me.TBHotenTotal.TabStop = False
        Me.TBHotenTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.LightGray
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.TBPayIryouhiTotal)
        Me.Panel56.Location = New System.Drawing.Point(688, 411)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(132, 20)
        Me.Panel56.TabIndex = 306
        '
        'TBPayIryouhiTotal
        '
        Me.TBPayIryouhiTotal.BackColor = System.Drawing.Color.LightGray
        Me.TBPayIryouhiTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBPayIryouhiTotal.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBPayIryouhiTotal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBPayIryouhiTotal.Location = New System.Drawing.Point(2, 2)
        Me.TBPayIryouhiTotal.MaxLength = 13
        Me.TBPayIryouhiTotal.Name = "TBPayIryouhiTotal"
        Me.TBPayIryouhiTotal.ReadOnly = True
        Me.TBPayIryouhiTotal.Size = New System.Drawing.Size(126, 14)
        Me.TBPayIryouhiTotal.TabIndex = 316
        Me.TBPayIryouhiTotal.TabStop = False
        Me.TBPayIryouhiTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightCyan
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Location = New System.Drawing.Point(15, 411)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(612, 20)
        Me.Panel3.TabIndex = 304
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.LightCyan
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(272, 2)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(56, 14)
        Me.Label43.TabIndex = 78
        Me.Label43.Text = "２の合計"
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.LightCyan
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label45)
        Me.Panel59.Location = New System.Drawing.Point(66, 433)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(408, 20)
        Me.Panel59.TabIndex = 309
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.LightCyan
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(200, 2)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(88, 14)
        Me.Label45.TabIndex = 81
        Me.Label45.Text = "医療費の合計"
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.Color.LightGray
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.TBTotalB)
        Me.Panel66.Location = New System.Drawing.Point(806, 433)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(120, 20)
        Me.Panel66.TabIndex = 312
        '
        'TBTotalB
        '
        Me.TBTotalB.BackColor = System.Drawing.Color.LightGray
        Me.TBTotalB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBTotalB.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBTotalB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBTotalB.Location = New System.Drawing.Point(1, 2)
        Me.TBTotalB.MaxLength = 13
        Me.TBTotalB.Name = "TBTotalB"
        Me.TBTotalB.ReadOnly = True
        Me.TBTotalB.Size = New System.Drawing.Size(118, 14)
        Me.TBTotalB.TabIndex = 319
        Me.TBTotalB.TabStop = False
        Me.TBTotalB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label44)
        Me.Panel55.Location = New System.Drawing.Point(627, 411)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(61, 20)
        Me.Panel55.TabIndex = 305
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(5, 2)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(50, 14)
        Me.Label44.TabIndex = 83
        Me.Label44.Text = "㋒ / ㋓"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label22)
        Me.Panel64.Location = New System.Drawing.Point(741, 433)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(66, 20)
        Me.Panel64.TabIndex = 311
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label21)
        Me.Panel60.Location = New System.Drawing.Point(505, 433)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(66, 20)
        Me.Panel60.TabIndex = 310
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(1, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 14)
        Me.Label21.TabIndex = 77
        Me.Label21.Text = "（㋐＋㋒）"
        '
        'TBSyotokuFivePercent
        '
        Me.TBSyotokuFivePercent.BackColor = System.Drawing.Color.LightGray
        Me.TBSyotokuFivePercent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBSyotokuFivePercent.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBSyotokuFivePercent.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBSyotokuFivePercent.Location = New System.Drawing.Point(-5, 3)
        Me.TBSyotokuFivePercent.MaxLength = 13
        Me.TBSyotokuFivePercent.Name = "TBSyotokuFivePercent"
        Me.TBSyotokuFivePercent.ReadOnly = True
        Me.TBSyotokuFivePercent.Size = New System.Drawing.Size(122, 14)
        Me.TBSyotokuFivePercent.TabIndex = 251
        Me.TBSyotokuFivePercent.TabStop = False
        Me.TBSyotokuFivePercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBYen2
        '
        Me.LBYen2.AutoSize = True
        Me.LBYen2.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen2.Location = New System.Drawing.Point(143, 2)
        Me.LBYen2.Name = "LBYen2"
        Me.LBYen2.Size = New System.Drawing.Size(21, 14)
        Me.LBYen2.TabIndex = 52
        Me.LBYen2.Text = "円"
        '
        'イ
        '
        Me.イ.AutoSize = True
        Me.イ.BackColor = System.Drawing.Color.White
        Me.イ.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.イ.Location = New System.Drawing.Point(2, 2)
        Me.イ.Name = "イ"
        Me.イ.Size = New System.Drawing.Size(21, 14)
        Me.イ.TabIndex = 86
        Me.イ.Text = "㋑"
        '
        'TBIryouhiTsuchi
        '
        Me.TBIryouhiTsuchi.BackColor = System.Drawing.Color.LightYellow
        Me.TBIryouhiTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBIryouhiTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBIryouhiTsuchi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBIryouhiTsuchi.Location = New System.Drawing.Point(3, 2)
        Me.TBIryouhiTsuchi.MaxLength = 13
        Me.TBIryouhiTsuchi.Name = "TBIryouhiTsuchi"
        Me.TBIryouhiTsuchi.Size = New System.Drawing.Size(118, 14)
        Me.TBIryouhiTsuchi.TabIndex = 3
        Me.TBIryouhiTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TBPayIryouhi
        '
        Me.TBPayIryouhi.BackColor = System.Drawing.Color.LightYellow
        Me.TBPayIryouhi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBPayIryouhi.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBPayIryouhi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBPayIryouhi.Location = New System.Drawing.Point(24, 2)
        Me.TBPayIryouhi.MaxLength = 13
        Me.TBPayIryouhi.Name = "TBPayIryouhi"
        Me.TBPayIryouhi.Size = New System.Drawing.Size(118, 14)
        Me.TBPayIryouhi.TabIndex = 4
        Me.TBPayIryouhi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TBHoten
        '
        Me.TBHoten.BackColor = System.Drawing.Color.LightYellow
        Me.TBHoten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBHoten.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBHoten.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBHoten.Location = New System.Drawing.Point(37, 2)
        Me.TBHoten.MaxLength = 13
        Me.TBHoten.Name = "TBHoten"
        Me.TBHoten.Size = New System.Drawing.Size(118, 14)
        Me.TBHoten.TabIndex = 5
        Me.TBHoten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(608, 487)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 14)
        Me.Label2.TabIndex = 273
        Me.Label2.Text = "申告書第一表の"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(18, 2)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(16, 14)
        Me.Label40.TabIndex = 70
        Me.Label40.Text = "C"
        '
        'LBYen3
        '
        Me.LBYen3.AutoSize = True
        Me.LBYen3.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen3.Location = New System.Drawing.Point(167, 2)
        Me.LBYen3.Name = "LBYen3"
        Me.LBYen3.Size = New System.Drawing.Size(21, 14)
        Me.LBYen3.TabIndex = 53
        Me.LBYen3.Text = "円"
        '
        'LBSashihikiKingaku
        '
        Me.LBSashihikiKingaku.AutoSize = True
        Me.LBSashihikiKingaku.BackColor = System.Drawing.Color.LightCyan
        Me.LBSashihikiKingaku.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBSashihikiKingaku.Location = New System.Drawing.Point(7, 1)
        Me.LBSashihikiKingaku.Name = "LBSashihikiKingaku"
        Me.LBSashihikiKingaku.Size = New System.Drawing.Size(224, 14)
        Me.LBSashihikiKingaku.TabIndex = 58
        Me.LBSashihikiKingaku.Text = "差引金額(A-B) ※マイナスのときは０円"
        '
        'LBShiharattaIryouhi
        '
        Me.LBShiharattaIryouhi.AutoSize = True
        Me.LBShiharattaIryouhi.BackColor = System.Drawing.Color.LightCyan
        Me.LBShiharattaIryouhi.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBShiharattaIryouhi.Location = New System.Drawing.Point(68, 3)
        Me.LBShiharattaIryouhi.Name = "LBShiharattaIryouhi"
        Me.LBShiharattaIryouhi.Size = New System.Drawing.Size(97, 14)
        Me.LBShiharattaIryouhi.TabIndex = 57
        Me.LBShiharattaIryouhi.Text = "支払った医療費"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(18, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 14)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "A"
        '
        'LBYen6
        '
        Me.LBYen6.AutoSize = True
        Me.LBYen6.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen6.Location = New System.Drawing.Point(2, 2)
        Me.LBYen6.Name = "LBYen6"
        Me.LBYen6.Size = New System.Drawing.Size(21, 14)
        Me.LBYen6.TabIndex = 1
        Me.LBYen6.Text = "円"
        '
        'LBYen8
        '
        Me.LBYen8.AutoSize = True
        Me.LBYen8.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen8.Location = New System.Drawing.Point(2, 2)
        Me.LBYen8.Name = "LBYen8"
        Me.LBYen8.Size = New System.Drawing.Size(21, 14)
        Me.LBYen8.TabIndex = 1
        Me.LBYen8.Text = "円"
        '
        'lblTitle3
        '
        Me.lblTitle3.AutoSize = True
        Me.lblTitle3.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblTitle3.Location = New System.Drawing.Point(15, 464)
        Me.lblTitle3.Name = "lblTitle3"
        Me.lblTitle3.Size = New System.Drawing.Size(131, 16)
        Me.lblTitle3.TabIndex = 271
        Me.lblTitle3.Text = "３．控除額の計算"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(607, 505)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(357, 98)
        Me.Label8.TabIndex = 270
        Me.Label8.Text = "(注)　次の場合には、それぞれの金額を加算します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・退職所得及び山林所得がある場合・・・その所得金額" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・ほかに申告分離課税の所得がある場合・・・その所得金額" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　(特別控除前の金額)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　なお、損失申告の場合には、申告書第四表(損失申告用)の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　「４繰越損失を差し引く計算」欄の93の金額を転記します。"
        '
        'lblContents1
        '
        Me.lblContents1.AutoSize = True
        Me.lblContents1.Font = New System.Drawing.Font("MS UI Gothic", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblContents1.Location = New System.Drawing.Point(40, 60)
        Me.lblContents1.Name = "lblContents1"
        Me.lblContents1.Size = New System.Drawing.Size(338, 48)
        Me.lblContents1.TabIndex = 267
        Me.lblContents1.Text = "医療費通知（※）を添付する場合は、右記の（１）～（３）を記入します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※医療保険者等が発行する医療費の額等を通知する書類で、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　次の" &
    "６項目が記載されたものをいいます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（例　：　健康保険組合等が発行する「医療費のお知らせ」）"
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblTitle1.Location = New System.Drawing.Point(15, 40)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(240, 16)
        Me.lblTitle1.TabIndex = 266
        Me.lblTitle1.Text = "１．医療費通知に記載された事項"
        '
        'ア
        '
        Me.ア.AutoSize = True
        Me.ア.BackColor = System.Drawing.Color.White
        Me.ア.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.ア.Location = New System.Drawing.Point(2, 2)
        Me.ア.Name = "ア"
        Me.ア.Size = New System.Drawing.Size(21, 14)
        Me.ア.TabIndex = 87
        Me.ア.Text = "㋐"
        '
        'TBSagaku
        '
        Me.TBSagaku.BackColor = System.Drawing.Color.LightGray
        Me.TBSagaku.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBSagaku.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBSagaku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBSagaku.Location = New System.Drawing.Point(1, 2)
        Me.TBSagaku.MaxLength = 13
        Me.TBSagaku.Name = "TBSagaku"
        Me.TBSagaku.ReadOnly = True
        Me.TBSagaku.Size = New System.Drawing.Size(122, 14)
        Me.TBSagaku.TabIndex = 251
        Me.TBSagaku.TabStop = False
        Me.TBSagaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TBKojoPay
        '
        Me.TBKojoPay.BackColor = System.Drawing.Color.LightGray
        Me.TBKojoPay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBKojoPay.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBKojoPay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TBKojoPay.Location = New System.Drawing.Point(1, 2)
        Me.TBKojoPay.MaxLength = 13
        Me.TBKojoPay.Name = "TBKojoPay"
        Me.TBKojoPay.ReadOnly = True
        Me.TBKojoPay.Size = New System.Drawing.Size(122, 14)
        Me.TBKojoPay.TabIndex = 251
        Me.TBKojoPay.TabStop = False
        Me.TBKojoPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBIryohituuchi
        '
        Me.LBIryohituuchi.AutoSize = True
        Me.LBIryohituuchi.BackColor = System.Drawing.Color.LightCyan
        Me.LBIryohituuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.LBIryohituuchi.Location = New System.Drawing.Point(-1, 4)
        Me.LBIryohituuchi.Name = "LBIryohituuchi"
        Me.LBIryohituuchi.Size = New System.Drawing.Size(151, 24)
        Me.LBIryohituuchi.TabIndex = 39
        Me.LBIryohituuchi.Text = "（１）医療費通知に記載された" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療費の額(自己負担額)(注)"
        Me.LBIryohituuchi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.TBHoten)
        Me.Panel10.Controls.Add(Me.LBYen3)
        Me.Panel10.Controls.Add(Me.イ)
        Me.Panel10.Location = New System.Drawing.Point(764, 113)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(192, 20)
        Me.Panel10.TabIndex = 4
        '
        'LBShiharattaIryouhigaku
        '
        Me.LBShiharattaIryouhigaku.AutoSize = True
        Me.LBShiharattaIryouhigaku.BackColor = System.Drawing.Color.LightCyan
        Me.LBShiharattaIryouhigaku.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBShiharattaIryouhigaku.Location = New System.Drawing.Point(3, 2)
        Me.LBShiharattaIryouhigaku.Name = "LBShiharattaIryouhigaku"
        Me.LBShiharattaIryouhigaku.Size = New System.Drawing.Size(161, 28)
        Me.LBShiharattaIryouhigaku.TabIndex = 1
        Me.LBShiharattaIryouhigaku.Text = "（２）（１）のうちその年中に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "実際に支払った医療費の額" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LBShiharattaIryouhigaku.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.LightGray
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.TBSyotokuFivePercent)
        Me.Panel27.Location = New System.Drawing.Point(70, 584)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(126, 20)
        Me.Panel27.TabIndex = 293
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label40)
        Me.Panel23.Location = New System.Drawing.Point(15, 544)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(56, 20)
        Me.Panel23.TabIndex = 289
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.LightGray
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.TBKojoPay)
        Me.Panel19.Location = New System.Drawing.Point(70, 504)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(126, 20)
        Me.Panel19.TabIndex = 280
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.LBYen8)
        Me.Panel24.Location = New System.Drawing.Point(195, 544)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(56, 20)
        Me.Panel24.TabIndex = 284
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label23)
        Me.Panel16.Location = New System.Drawing.Point(15, 504)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(56, 20)
        Me.Panel16.TabIndex = 279
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.LightCyan
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.LBSashihikiKingaku)
        Me.Panel25.Location = New System.Drawing.Point(15, 525)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(236, 20)
        Me.Panel25.TabIndex = 283
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.LBYen6)
        Me.Panel17.Location = New System.Drawing.Point(195, 504)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(56, 20)
        Me.Panel17.TabIndex = 278
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightCyan
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.LBShiharattaIryouhi)
        Me.Panel2.Location = New System.Drawing.Point(15, 485)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(236, 20)
        Me.Panel2.TabIndex = 277
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightCyan
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.LBHotenkingaku)
        Me.Panel6.Location = New System.Drawing.Point(764, 79)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(192, 35)
        Me.Panel6.TabIndex = 276
        '
        'LBHotenkingaku
        '
        Me.LBHotenkingaku.AutoSize = True
        Me.LBHotenkingaku.BackColor = System.Drawing.Color.LightCyan
        Me.LBHotenkingaku.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.LBHotenkingaku.Location = New System.Drawing.Point(-1, 4)
        Me.LBHotenkingaku.Name = "LBHotenkingaku"
        Me.LBHotenkingaku.Size = New System.Drawing.Size(193, 24)
        Me.LBHotenkingaku.TabIndex = 0
        Me.LBHotenkingaku.Text = "（３）（２）のうち生命保険や社会保険(高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "額療養費など)などで補填される金額" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LBHotenkingaku.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.TBPayIryouhi)
        Me.Panel11.Controls.Add(Me.LBYen2)
        Me.Panel11.Controls.Add(Me.ア)
        Me.Panel11.Location = New System.Drawing.Point(596, 113)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(169, 20)
        Me.Panel11.TabIndex = 3
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.TBIryouhiTsuchi)
        Me.Panel15.Controls.Add(Me.LBYen1)
        Me.Panel15.Location = New System.Drawing.Point(449, 113)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(148, 20)
        Me.Panel15.TabIndex = 2
        '
        'LBYen1
        '
        Me.LBYen1.AutoSize = True
        Me.LBYen1.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYen1.Location = New System.Drawing.Point(123, 2)
        Me.LBYen1.Name = "LBYen1"
        Me.LBYen1.Size = New System.Drawing.Size(21, 14)
        Me.LBYen1.TabIndex = 39
        Me.LBYen1.Text = "円"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightCyan
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.LBShiharattaIryouhigaku)
        Me.Panel5.Location = New System.Drawing.Point(596, 79)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(169, 35)
        Me.Panel5.TabIndex = 275
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightCyan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LBIryohituuchi)
        Me.Panel1.Location = New System.Drawing.Point(449, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(148, 35)
        Me.Panel1.TabIndex = 274
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.LightGray
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.TBSagaku)
        Me.Panel21.Location = New System.Drawing.Point(70, 544)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(126, 20)
        Me.Panel21.TabIndex = 291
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
        'LBJigyosyaName
        '
        Me.LBJigyosyaName.AutoSize = True
        Me.LBJigyosyaName.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBJigyosyaName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBJigyosyaName.Location = New System.Drawing.Point(526, 36)
        Me.LBJigyosyaName.Name = "LBJigyosyaName"
        Me.LBJigyosyaName.Size = New System.Drawing.Size(63, 14)
        Me.LBJigyosyaName.TabIndex = 265
        Me.LBJigyosyaName.Text = "事業主名"
        '
        'LBYear
        '
        Me.LBYear.AutoSize = True
        Me.LBYear.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBYear.Location = New System.Drawing.Point(540, 14)
        Me.LBYear.Name = "LBYear"
        Me.LBYear.Size = New System.Drawing.Size(49, 14)
        Me.LBYear.TabIndex = 272
        Me.LBYear.Text = "会計年"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(696, 487)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(302, 14)
        Me.Label1.TabIndex = 320
        Me.Label1.Text = " の「所得金額等」の合計欄の金額を転記します。"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightCyan
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Location = New System.Drawing.Point(15, 433)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(463, 20)
        Me.Panel7.TabIndex = 309
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.LightCyan
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(200, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 14)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "医療費の合計"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightCyan
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Location = New System.Drawing.Point(476, 433)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(30, 20)
        Me.Panel8.TabIndex = 309
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.LightCyan
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 14)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "A"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightCyan
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Location = New System.Drawing.Point(712, 433)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(30, 20)
        Me.Panel9.TabIndex = 309
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.LightCyan
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 14)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "B"
        '
        'CBKisaiyouryou
        '
        Me.CBKisaiyouryou.Checked = True
        Me.CBKisaiyouryou.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBKisaiyouryou.Font = New System.Drawing.Font("MS UI Gothic", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CBKisaiyouryou.Location = New System.Drawing.Point(873, 10)
        Me.CBKisaiyouryou.Name = "CBKisaiyouryou"
        Me.CBKisaiyouryou.Size = New System.Drawing.Size(100, 46)
        Me.CBKisaiyouryou.TabIndex = 11
        Me.CBKisaiyouryou.Text = "記載要領(兼添付書類台紙)を併せて印刷する"
        Me.CBKisaiyouryou.UseVisualStyleBackColor = True
        '
        'lblMeisaiTitle
        '
        Me.lblMeisaiTitle.AutoSize = True
        Me.lblMeisaiTitle.Font = New System.Drawing.Font("MS UI Gothic", 30.66667!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lblMeisaiTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMeisaiTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblMeisaiTitle.Name = "lblMeisaiTitle"
        Me.lblMeisaiTitle.Size = New System.Drawing.Size(355, 31)
        Me.lblMeisaiTitle.TabIndex = 321
        Me.lblMeisaiTitle.Text = "医療費控除明細入力画面"
        '
        'LBJigyosyaAddress
        '
        Me.LBJigyosyaAddress.AutoSize = True
        Me.LBJigyosyaAddress.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.LBJigyosyaAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBJigyosyaAddress.Location = New System.Drawing.Point(552, 58)
        Me.LBJigyosyaAddress.Name = "LBJigyosyaAddress"
        Me.LBJigyosyaAddress.Size = New System.Drawing.Size(35, 14)
        Me.LBJigyosyaAddress.TabIndex = 322
        Me.LBJigyosyaAddress.Text = "住所"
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(40, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(321, 36)
        Me.Label6.TabIndex = 324
        Me.Label6.Text = "①被保険者等の氏名、②療養を受けた年月、③療養を受けた者" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の氏名、④療養を受けた病院・診療所・薬局等の名称、⑤被保険" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "者等が支払った医療費の額、⑥保険者等の名称" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(1028, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 308)
        Me.Label7.TabIndex = 327
        Me.Label7.Text = "〇" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "こ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "明" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "細" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "告" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "緒" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "提" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "し" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "て" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "く" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "だ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "さ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "い"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label10.Location = New System.Drawing.Point(1031, 411)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 14)
        Me.Label10.TabIndex = 330
        Me.Label10.Text = " 。"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.kakko_left
        Me.PictureBox2.Location = New System.Drawing.Point(26, 108)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(14, 38)
        Me.PictureBox2.TabIndex = 331
        Me.PictureBox2.TabStop = False
        '
        'BtnIryouhiToSave
        '
        Me.BtnIryouhiToSave.FlatAppearance.BorderSize = 0
        Me.BtnIryouhiToSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnIryouhiToSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnIryouhiToSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnIryouhiToSave.Image = My.Resources.Resources.cmn_reg_off
        Me.BtnIryouhiToSave.Location = New System.Drawing.Point(765, 617)
        Me.BtnIryouhiToSave.Name = "BtnIryouhiToSave"
        Me.BtnIryouhiToSave.Size = New System.Drawing.Size(100, 44)
        Me.BtnIryouhiToSave.TabIndex = 7
        Me.BtnIryouhiToSave.UseVisualStyleBackColor = False
        '
        'BtnIryouhiToMenu
        '
        Me.BtnIryouhiToMenu.FlatAppearance.BorderSize = 0
        Me.BtnIryouhiToMenu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnIryouhiToMenu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnIryouhiToMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnIryouhiToMenu.Image = My.Resources.Resources.cmn_menu_off
        Me.BtnIryouhiToMenu.Location = New System.Drawing.Point(871, 617)
        Me.BtnIryouhiToMenu.Name = "BtnIryouhiToMenu"
        Me.BtnIryouhiToMenu.Size = New System.Drawing.Size(100, 44)
        Me.BtnIryouhiToMenu.TabIndex = 8
        Me.BtnIryouhiToMenu.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.kakko_cursor
        Me.PictureBox1.Location = New System.Drawing.Point(537, 495)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(67, 115)
        Me.PictureBox1.TabIndex = 317
        Me.PictureBox1.TabStop = False
        '
        'BtnIryouhiToPrint
        '
        Me.BtnIryouhiToPrint.FlatAppearance.BorderSize = 0
        Me.BtnIryouhiToPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnIryouhiToPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnIryouhiToPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnIryouhiToPrint.Image = My.Resources.Resources.cmn_print_off
        Me.BtnIryouhiToPrint.Location = New System.Drawing.Point(772, 11)
        Me.BtnIryouhiToPrint.Name = "BtnIryouhiToPrint"
        Me.BtnIryouhiToPrint.Size = New System.Drawing.Size(100, 44)
        Me.BtnIryouhiToPrint.TabIndex = 10
        Me.BtnIryouhiToPrint.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.kakko_right
        Me.PictureBox3.Location = New System.Drawing.Point(358, 104)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 44)
        Me.PictureBox3.TabIndex = 332
        Me.PictureBox3.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(451, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(456, 12)
        Me.Label9.TabIndex = 333
        Me.Label9.Text = "(注)医療費通知には前年支払分の医療費が記載されている場合がありますのでご注意ください。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(1051, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 518)
        Me.Label11.TabIndex = 334
        Me.Label11.Text = "〇" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "左" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "係" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "る" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "領" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "収" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "等" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "確" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "告" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "期" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "限" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "等" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "か" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ら" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "５" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "年" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "間" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ご" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "宅" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "等" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "管" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "し" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "て" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "く" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "だ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "さ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "い"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label12.Location = New System.Drawing.Point(1054, 621)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 14)
        Me.Label12.TabIndex = 335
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
        Me.GcMultiRow1.EditMode = GrapeCity.Win.MultiRow.EditMode.EditOnKeystrokeOrShortcutKey
        Me.GcMultiRow1.HideSelection = True
        Me.GcMultiRow1.HorizontalScrollBarMode = GrapeCity.Win.MultiRow.ScrollBarMode.None
        Me.GcMultiRow1.Location = New System.Drawing.Point(15, 184)
        Me.GcMultiRow1.MultiSelect = False
        Me.GcMultiRow1.Name = "GcMultiRow1"
        Me.GcMultiRow1.RowCount = 999
        Me.GcMultiRow1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRow1.Size = New System.Drawing.Size(1007, 226)
        Me.GcMultiRow1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRow1.TabIndex = 6
        Me.GcMultiRow1.Template = Me.IryouhiTemplate
        '
        'Iryouhi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1078, 667)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TBJigyosyaAddress)
        Me.Controls.Add(Me.LBJigyosyaAddress)
        Me.Controls.Add(Me.lblMeisaiTitle)
        Me.Controls.Add(Me.CBKisaiyouryou)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel54)
        Me.Controls.Add(Me.lblTitle2)
        Me.Controls.Add(Me.Panel29)
        Me.Controls.Add(Me.Panel52)
        Me.Controls.Add(Me.Panel53)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel47)
        Me.Controls.Add(Me.Panel48)
        Me.Controls.Add(Me.Panel49)
        Me.Controls.Add(Me.Panel45)
        Me.Controls.Add(Me.lblContents2)
        Me.Controls.Add(Me.Panel41)
        Me.Controls.Add(Me.Panel42)
        Me.Controls.Add(Me.Panel39)
        Me.Controls.Add(Me.Panel35)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel37)
        Me.Controls.Add(Me.Panel33)
        Me.Controls.Add(Me.Panel43)
        Me.Controls.Add(Me.Panel30)
        Me.Controls.Add(Me.Panel31)
        Me.Controls.Add(Me.Panel62)
        Me.Controls.Add(Me.Panel61)
        Me.Controls.Add(Me.BtnIryouhiToSave)
        Me.Controls.Add(Me.BtnIryouhiToMenu)
        Me.Controls.Add(Me.Panel67)
        Me.Controls.Add(Me.Panel58)
        Me.Controls.Add(Me.Panel56)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel59)
        Me.Controls.Add(Me.Panel66)
        Me.Controls.Add(Me.Panel55)
        Me.Controls.Add(Me.Panel64)
        Me.Controls.Add(Me.Panel60)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GcMultiRow1)
        Me.Controls.Add(Me.lblTitle3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblContents1)
        Me.Controls.Add(Me.lblTitle1)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.BtnIryouhiToPrint)
        Me.Controls.Add(Me.TBYear)
        Me.Controls.Add(Me.TBJigyosyaName)
        Me.Controls.Add(Me.LBJigyosyaName)
        Me.Controls.Add(Me.LBYear)
        Me.Controls.Add(Me.Label12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Iryouhi"
        Me.Text = "Iryouhi"
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcMultiRow1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Imports GrapeCity.Win.MultiRow

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class IryouhiTemplate
    Inherits GrapeCity.Win.MultiRow.Template

    'コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Private ColumnHeaderSection1 As ColumnHeaderSection

    'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.GcTextBoxCell1 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.GcTextBoxCell2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.CheckBoxCell1 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.CheckBoxCell2 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.CheckBoxCell3 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.CheckBoxCell4 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.GcNumberCell1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        '
        'template
        '
        Me.Row.Cells.Add(Me.GcTextBoxCell1)
        Me.Row.Cells.Add(Me.GcTextBoxCell2)
        Me.Row.Cells.Add(Me.CheckBoxCell1)
        Me.Row.Cells.Add(Me.CheckBoxCell3)
        Me.Row.Cells.Add(Me.CheckBoxCell4)
        Me.Row.Cells.Add(Me.CheckBoxCell2)
        Me.Row.Cells.Add(Me.GcNumberCell1)
        Me.Row.Cells.Add(Me.GcNumberCell2)
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Height = 36
        Me.Row.Width = 989
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell3)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell4)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell5)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell6)
        Me.ColumnHeaderSection1.Height = 44
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 989
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(53, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(237, 44)
        Me.ColumnHeaderCell1.TabIndex = 0
        Me.ColumnHeaderCell1.Value = "(１) 医療を受けた方の氏名"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(290, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(237, 44)
        Me.ColumnHeaderCell2.TabIndex = 1
        Me.ColumnHeaderCell2.Value = "(２) 病院・薬局などの支払先の名称"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(527, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(198, 44)
        Me.ColumnHeaderCell3.TabIndex = 2
        Me.ColumnHeaderCell3.Value = "(３) 医療費の区分"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(725, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(132, 44)
        Me.ColumnHeaderCell4.TabIndex = 3
        Me.ColumnHeaderCell4.Value = "(４) 支払った" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療費の額 (円)"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(857, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(140, 44)
        CellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 8.1!)
        Me.ColumnHeaderCell5.Style = CellStyle26
        Me.ColumnHeaderCell5.TabIndex = 4
        Me.ColumnHeaderCell5.Value = "(５) (４)のうち生命保険や社" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "会保険(高額療養費など)な" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "どで補填される金額 (円)"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(0, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(53, 44)
        Me.ColumnHeaderCell6.TabIndex = 5
        Me.ColumnHeaderCell6.Value = "項番"
        '
        'GcTextBoxCell1
        '
        Me.GcTextBoxCell1.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.GcTextBoxCell1.AutoComplete.HighlightMatchedText = True
        Me.GcTextBoxCell1.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.GcTextBoxCell1.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.StartsWith
        Me.GcTextBoxCell1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.GcTextBoxCell1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.GcTextBoxCell1.ExitOnArrowKey = True
        Me.GcTextBoxCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GcTextBoxCell1.HighlightText = True
        Me.GcTextBoxCell1.Location = New System.Drawing.Point(53, 0)
        Me.GcTextBoxCell1.MaxLength = 60
        Me.GcTextBoxCell1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.SingleByte
        Me.GcTextBoxCell1.Name = "GcTextBoxCell1"
        Me.GcTextBoxCell1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCell1.Size = New System.Drawing.Size(237, 36)
        CellStyle1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxCell1.Style = CellStyle1
        Me.GcTextBoxCell1.TabIndex = 5
        '
        'GcTextBoxCell2
        '
        Me.GcTextBoxCell2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.GcTextBoxCell2.AutoComplete.HighlightMatchedText = True
        Me.GcTextBoxCell2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.GcTextBoxCell2.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.StartsWith
        Me.GcTextBoxCell2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.GcTextBoxCell2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.GcTextBoxCell2.ExitOnArrowKey = True
        Me.GcTextBoxCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GcTextBoxCell2.HighlightText = True
        Me.GcTextBoxCell2.Location = New System.Drawing.Point(290, 0)
        Me.GcTextBoxCell2.MaxLength = 60
        Me.GcTextBoxCell2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.SingleByte
        Me.GcTextBoxCell2.Name = "GcTextBoxCell2"
        Me.GcTextBoxCell2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCell2.Size = New System.Drawing.Size(237, 36)
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxCell2.Style = CellStyle2
        Me.GcTextBoxCell2.TabIndex = 6
        '
        'CheckBoxCell1
        '
        Me.CheckBoxCell1.Location = New System.Drawing.Point(527, 0)
        Me.CheckBoxCell1.Name = "CheckBoxCell1"
        Me.CheckBoxCell1.Size = New System.Drawing.Size(84, 18)
        CellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CheckBoxCell1.Style = CellStyle3
        Me.CheckBoxCell1.TabIndex = 7
        Me.CheckBoxCell1.Text = "診療・治療　"
        '
        'CheckBoxCell2
        '
        Me.CheckBoxCell2.Location = New System.Drawing.Point(612, 18)
        Me.CheckBoxCell2.Name = "CheckBoxCell2"
        Me.CheckBoxCell2.Size = New System.Drawing.Size(113, 18)
        CellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CheckBoxCell2.Style = CellStyle4
        Me.CheckBoxCell2.TabIndex = 10
        Me.CheckBoxCell2.Text = "その他の医療費"
        '
        'CheckBoxCell3
        '
        Me.CheckBoxCell3.Location = New System.Drawing.Point(612, 0)
        Me.CheckBoxCell3.Name = "CheckBoxCell3"
        Me.CheckBoxCell3.Size = New System.Drawing.Size(113, 18)
        CellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CheckBoxCell3.Style = CellStyle5
        Me.CheckBoxCell3.TabIndex = 8
        Me.CheckBoxCell3.Text = "介護保険サービス"
        '
        'CheckBoxCell4
        '
        Me.CheckBoxCell4.Location = New System.Drawing.Point(527, 18)
        Me.CheckBoxCell4.Name = "CheckBoxCell4"
        Me.CheckBoxCell4.Size = New System.Drawing.Size(84, 18)
        CellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.CheckBoxCell4.Style = CellStyle6
        Me.CheckBoxCell4.TabIndex = 9
        Me.CheckBoxCell4.Text = "医薬品購入"
        '
        'GcNumberCell1
        '
        Me.GcNumberCell1.AllowDeleteToNull = True
        Me.GcNumberCell1.ExitOnArrowKey = True
        Me.GcNumberCell1.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GcNumberCell1.HighlightText = True
        Me.GcNumberCell1.Location = New System.Drawing.Point(725, 0)
        Me.GcNumberCell1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Notset
        Me.GcNumberCell1.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.GcNumberCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell1.Name = "GcNumberCell1"
        Me.GcNumberCell1.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) _
            Or System.Windows.Forms.Keys.Back) _
            Or System.Windows.Forms.Keys.Control), "ApplyRecommendedValue")})
        Me.GcNumberCell1.Size = New System.Drawing.Size(132, 36)
        Me.GcNumberCell1.Spin.AllowSpin = False
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell1.Style = CellStyle7
        Me.GcNumberCell1.TabIndex = 11
        Me.GcNumberCell1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus_6_System_Convention
        '
        'GcNumberCell2
        '
        Me.GcNumberCell2.AllowDeleteToNull = True
        Me.GcNumberCell2.ExitOnArrowKey = True
        Me.GcNumberCell2.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GcNumberCell2.HighlightText = True
        Me.GcNumberCell2.Location = New System.Drawing.Point(857, 0)
        Me.GcNumberCell2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Notset
        Me.GcNumberCell2.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.GcNumberCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell2.Name = "GcNumberCell2"
        Me.GcNumberCell2.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) _
            Or System.Windows.Forms.Keys.Back) _
            Or System.Windows.Forms.Keys.Control), "ApplyRecommendedValue")})
        Me.GcNumberCell2.Size = New System.Drawing.Size(132, 36)
        Me.GcNumberCell2.Spin.AllowSpin = False
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell2.Style = CellStyle8
        Me.GcNumberCell2.TabIndex = 12
        Me.GcNumberCell2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus_6_System_Convention
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ReadOnly = False
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(53, 36)
        CellStyle9.BackColor = System.Drawing.Color.LightYellow
        CellStyle9.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(New System.Drawing.Color(-1) {}, GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        Border1.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Silver)
        Border1.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Silver)
        CellStyle9.Border = Border1
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.RowHeaderCell1.Style = CellStyle9
        Me.RowHeaderCell1.TabIndex = 13
        Me.RowHeaderCell1.ValueFormat = "%1%"
        '
        'IryouhiTemplate
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        CellStyle10.BackColor = System.Drawing.Color.LightCyan
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CellStyle10.Border = Border2
        CellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        CellStyle10.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle10
        Me.Height = 80
        CellStyle11.BackColor = System.Drawing.Color.LightYellow
        CellStyle11.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.RowsDefaultCellStyle = CellStyle11
        Me.Width = 989

    End Sub

    Friend WithEvents CheckBoxCell1 As CheckBoxCell
    Friend WithEvents CheckBoxCell3 As CheckBoxCell
    Friend WithEvents CheckBoxCell2 As CheckBoxCell
    Friend WithEvents CheckBoxCell4 As CheckBoxCell
    Friend WithEvents GcNumberCell1 As InputMan.GcNumberCell
    Friend WithEvents GcNumberCell2 As InputMan.GcNumberCell
    Private WithEvents ColumnHeaderCell1 As ColumnHeaderCell
    Private WithEvents ColumnHeaderCell2 As ColumnHeaderCell
    Private WithEvents ColumnHeaderCell3 As ColumnHeaderCell
    Private WithEvents ColumnHeaderCell4 As ColumnHeaderCell
    Private WithEvents ColumnHeaderCell5 As ColumnHeaderCell
    Friend WithEvents GcTextBoxCell1 As InputMan.GcTextBoxCell
    Friend WithEvents GcTextBoxCell2 As InputMan.GcTextBoxCell
    Private WithEvents ColumnHeaderCell6 As ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As RowHeaderCell
End Class

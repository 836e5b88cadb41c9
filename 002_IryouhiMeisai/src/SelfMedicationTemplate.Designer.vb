<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), _
 Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SelfMedicationTemplate
    Inherits GrapeCity.Win.MultiRow.Template

    'Template はコンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Template デザイナで必要です。
    'Template デザイナを使用して変更してください。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Template デザイナで必要です。
    'Template デザイナを使用して変更してください。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.GcTextBoxCell1 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(false)
        Me.GcTextBoxCell2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(false)
        Me.GcNumberCell1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(false)
        Me.GcNumberCell2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(false)
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcTextBoxCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcTextBoxCell2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        Me.Row.Height = 30
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 989
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell4)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell6)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 44
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 989
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(53, 0)
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell1"
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(336, 44)
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).Value = "(１) 薬局などの支払先の名称"
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(389, 0)
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell2"
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(336, 44)
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).TabIndex = 1
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).Value = "(２) 医薬品の名称"
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(725, 0)
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell3"
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(132, 44)
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.Cell).TabIndex = 2
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).Value = "(３) 支払った" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "金額 (円)"
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(857, 0)
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell4"
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(132, 44)
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.Cell).TabIndex = 3
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.HeaderCell).Value = "(４) (３)のうち生命保険や社会保険などで補填される金額 (円)"
        Me.ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(0, 0)
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell6"
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(53, 44)
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.Cell).TabIndex = 4
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.HeaderCell).Value = "項番"
        Me.GcTextBoxCell1.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.GcTextBoxCell1.AutoComplete.HighlightMatchedText = True
        Me.GcTextBoxCell1.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.GcTextBoxCell1.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Regex
        Me.GcTextBoxCell1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.GcTextBoxCell1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        CType(Me.GcTextBoxCell1, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ExitOnArrowKey = True
        CType(Me.GcTextBoxCell1, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GcTextBoxCell1.HighlightText = True
        CType(Me.GcTextBoxCell1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(53, 0)
        Me.GcTextBoxCell1.MaxLength = 60
        Me.GcTextBoxCell1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        CType(Me.GcTextBoxCell1, GrapeCity.Win.MultiRow.Cell).Name = "GcTextBoxCell1"
        CType(Me.GcTextBoxCell1, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        CType(Me.GcTextBoxCell1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(336, 30)
        CellStyle1.ImeMode = System.Windows.Forms.ImeMode.[On]
        CType(Me.GcTextBoxCell1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle1
        CType(Me.GcTextBoxCell1, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        Me.GcTextBoxCell2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.GcTextBoxCell2.AutoComplete.HighlightMatchedText = True
        Me.GcTextBoxCell2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.GcTextBoxCell2.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Regex
        Me.GcTextBoxCell2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.GcTextBoxCell2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        CType(Me.GcTextBoxCell2, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ExitOnArrowKey = True
        CType(Me.GcTextBoxCell2, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GcTextBoxCell2.HighlightText = True
        CType(Me.GcTextBoxCell2, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(389, 0)
        Me.GcTextBoxCell2.MaxLength = 200
        Me.GcTextBoxCell2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        CType(Me.GcTextBoxCell2, GrapeCity.Win.MultiRow.Cell).Name = "GcTextBoxCell2"
        CType(Me.GcTextBoxCell2, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        CType(Me.GcTextBoxCell2, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(336, 30)
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.[On]
        CType(Me.GcTextBoxCell2, GrapeCity.Win.MultiRow.Cell).Style = CellStyle2
        CType(Me.GcTextBoxCell2, GrapeCity.Win.MultiRow.Cell).TabIndex = 1
        Me.GcNumberCell1.AllowDeleteToNull = True
        CType(Me.GcNumberCell1, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ExitOnArrowKey = True
        Me.GcNumberCell1.Fields.DecimalPart.MaxDigits = 0
        CType(Me.GcNumberCell1, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GcNumberCell1.HighlightText = True
        CType(Me.GcNumberCell1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(725, 0)
        Me.GcNumberCell1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Cut
        Me.GcNumberCell1.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.GcNumberCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        CType(Me.GcNumberCell1, GrapeCity.Win.MultiRow.Cell).Name = "GcNumberCell1"
        Me.GcNumberCell1.PopUpCalculator.AllowPopUp = False
        CType(Me.GcNumberCell1, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        CType(Me.GcNumberCell1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(132, 30)
        CType(Me.GcNumberCell1.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CType(Me.GcNumberCell1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle3
        CType(Me.GcNumberCell1, GrapeCity.Win.MultiRow.Cell).TabIndex = 3
        Me.GcNumberCell1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        Me.GcNumberCell2.AllowDeleteToNull = True
        CType(Me.GcNumberCell2, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ExitOnArrowKey = True
        Me.GcNumberCell2.Fields.DecimalPart.MaxDigits = 0
        CType(Me.GcNumberCell2, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GcNumberCell2.HighlightText = True
        CType(Me.GcNumberCell2, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(857, 0)
        Me.GcNumberCell2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Cut
        Me.GcNumberCell2.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.GcNumberCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        CType(Me.GcNumberCell2, GrapeCity.Win.MultiRow.Cell).Name = "GcNumberCell2"
        Me.GcNumberCell2.PopUpCalculator.AllowPopUp = False
        CType(Me.GcNumberCell2, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        CType(Me.GcNumberCell2, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(132, 30)
        CType(Me.GcNumberCell2.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CType(Me.GcNumberCell2, GrapeCity.Win.MultiRow.Cell).Style = CellStyle4
        CType(Me.GcNumberCell2, GrapeCity.Win.MultiRow.Cell).TabIndex = 4
        Me.GcNumberCell2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        Me.RowHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(0, 0)
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).Name = "RowHeaderCell1"
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).ReadOnly = False
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(53, 30)
        CellStyle5.BackColor = System.Drawing.Color.LightYellow
        CellStyle5.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(New System.Drawing.Color() {}, GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        Border1.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Silver)
        Border1.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Silver)
        CellStyle5.Border = Border1
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.[On]
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle5
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).TabIndex = 5
        Me.RowHeaderCell1.ValueFormat = "%1%"
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        CellStyle6.BackColor = System.Drawing.Color.LightCyan
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CellStyle6.Border = Border2
        CellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        CellStyle6.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle6
        Me.Height = 74
        CellStyle7.BackColor = System.Drawing.Color.LightYellow
        CellStyle7.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.RowsDefaultCellStyle = CellStyle7
        Me.Width = 989
    End Sub
    Private ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents GcTextBoxCell2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents GcNumberCell1 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcTextBoxCell1 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Private WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
End Class

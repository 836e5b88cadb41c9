Partial Class JoutoShotokuTemplate
    Inherits GrapeCity.Win.MultiRow.Template

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle30 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle31 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle33 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle35 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle36 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle37 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle38 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShiharaiMoney1.Style = CellStyle1
        Me.TBChgShiharaiMoney1.TabIndex = 191
        Me.TBChgShiharaiMoney1.UseNegativeColor = False
        '
        'TBChgContent2
        '
        Me.TBChgContent2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgContent2.AutoComplete.HighlightMatchedText = True
        Me.TBChgContent2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgContent2.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgContent2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgContent2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgContent2.ExitOnArrowKey = True
        Me.TBChgContent2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgContent2.HighlightText = True
        Me.TBChgContent2.Location = New System.Drawing.Point(12, 1738)
        Me.TBChgContent2.MaxLength = 40
        Me.TBChgContent2.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgContent2.Name = "TBChgContent2"
        Me.TBChgContent2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgContent2.Size = New System.Drawing.Size(136, 36)
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgContent2.Style = CellStyle2
        Me.TBChgContent2.TabIndex = 192
        Me.TBChgContent2.Tag = "moji"
        '
        'TBChgAddress2
        '
        Me.TBChgAddress2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgAddress2.AutoComplete.HighlightMatchedText = True
        Me.TBChgAddress2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgAddress2.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgAddress2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgAddress2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgAddress2.ExitOnArrowKey = True
        Me.TBChgAddress2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgAddress2.HighlightText = True
        Me.TBChgAddress2.Location = New System.Drawing.Point(148, 1738)
        Me.TBChgAddress2.MaxLength = 200
        Me.TBChgAddress2.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgAddress2.Name = "TBChgAddress2"
        Me.TBChgAddress2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgAddress2.Size = New System.Drawing.Size(413, 18)
        CellStyle3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgAddress2.Style = CellStyle3
        Me.TBChgAddress2.TabIndex = 193
        Me.TBChgAddress2.Tag = "moji"
        '
        'TBChgName2
        '
        Me.TBChgName2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgName2.AutoComplete.HighlightMatchedText = True
        Me.TBChgName2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgName2.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgName2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgName2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgName2.ExitOnArrowKey = True
        Me.TBChgName2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgName2.HighlightText = True
        Me.TBChgName2.Location = New System.Drawing.Point(148, 1756)
        Me.TBChgName2.MaxLength = 60
        Me.TBChgName2.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgName2.Name = "TBChgName2"
        Me.TBChgName2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgName2.Size = New System.Drawing.Size(413, 18)
        CellStyle4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgName2.Style = CellStyle4
        Me.TBChgName2.TabIndex = 194
        Me.TBChgName2.Tag = "moji"
        '
        'ComboChgShiharai2
        '
        Me.ComboChgShiharai2.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgShiharai2.Location = New System.Drawing.Point(561, 1738)
        Me.ComboChgShiharai2.Name = "ComboChgShiharai2"
        Me.ComboChgShiharai2.Size = New System.Drawing.Size(61, 36)
        CellStyle5.EditingBackColor = System.Drawing.Color.White
        CellStyle5.SelectionForeColor = System.Drawing.Color.Black
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgShiharai2.Style = CellStyle5
        Me.ComboChgShiharai2.TabIndex = 195
        Me.ComboChgShiharai2.Tag = "21"
        '
        'LBChgShiharaiYear2
        '
        Me.LBChgShiharaiYear2.Location = New System.Drawing.Point(644, 1738)
        Me.LBChgShiharaiYear2.Name = "LBChgShiharaiYear2"
        Me.LBChgShiharaiYear2.Selectable = False
        Me.LBChgShiharaiYear2.Size = New System.Drawing.Size(22, 36)
        CellStyle6.BackColor = System.Drawing.Color.White
        CellStyle6.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiYear2.Style = CellStyle6
        Me.LBChgShiharaiYear2.TabIndex = 397
        Me.LBChgShiharaiYear2.TabStop = False
        Me.LBChgShiharaiYear2.Value = "年"
        '
        'LBChgShiharaiDay2
        '
        Me.LBChgShiharaiDay2.Location = New System.Drawing.Point(732, 1738)
        Me.LBChgShiharaiDay2.Name = "LBChgShiharaiDay2"
        Me.LBChgShiharaiDay2.Selectable = False
        Me.LBChgShiharaiDay2.Size = New System.Drawing.Size(22, 36)
        CellStyle7.BackColor = System.Drawing.Color.White
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiDay2.Style = CellStyle7
        Me.LBChgShiharaiDay2.TabIndex = 398
        Me.LBChgShiharaiDay2.TabStop = False
        Me.LBChgShiharaiDay2.Value = "日"
        '
        'LBChgShiharaiMonth2
        '
        Me.LBChgShiharaiMonth2.Location = New System.Drawing.Point(688, 1738)
        Me.LBChgShiharaiMonth2.Name = "LBChgShiharaiMonth2"
        Me.LBChgShiharaiMonth2.Selectable = False
        Me.LBChgShiharaiMonth2.Size = New System.Drawing.Size(22, 36)
        CellStyle8.BackColor = System.Drawing.Color.White
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiMonth2.Style = CellStyle8
        Me.LBChgShiharaiMonth2.TabIndex = 399
        Me.LBChgShiharaiMonth2.TabStop = False
        Me.LBChgShiharaiMonth2.Value = "月"
        '
        'LabelCell82
        '
        Me.LabelCell82.Location = New System.Drawing.Point(924, 1738)
        Me.LabelCell82.Name = "LabelCell82"
        Me.LabelCell82.Selectable = False
        Me.LabelCell82.Size = New System.Drawing.Size(23, 36)
        CellStyle9.BackColor = System.Drawing.Color.White
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell82.Style = CellStyle9
        Me.LabelCell82.TabIndex = 403
        Me.LabelCell82.TabStop = False
        Me.LabelCell82.Value = "円"
        '
        'TBChgShiharaiMoney2
        '
        Me.TBChgShiharaiMoney2.AllowDeleteToNull = True
        Me.TBChgShiharaiMoney2.AlternateText.DisplayZero.Text = "0"
        Me.TBChgShiharaiMoney2.AlternateText.Zero.Text = "0"
        Me.TBChgShiharaiMoney2.ExitOnArrowKey = True
        Me.TBChgShiharaiMoney2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMoney2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMoney2.HighlightText = True
        Me.TBChgShiharaiMoney2.Location = New System.Drawing.Point(754, 1738)
        Me.TBChgShiharaiMoney2.MaxMinBehavior = CType(3, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.TBChgShiharaiMoney2.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TBChgShiharaiMoney2.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TBChgShiharaiMoney2.Name = "TBChgShiharaiMoney2"
        Me.TBChgShiharaiMoney2.NegativeColor = System.Drawing.Color.Black
        Me.TBChgShiharaiMoney2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMoney2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiMoney2.Size = New System.Drawing.Size(170, 36)
        CType(Me.TBChgShiharaiMoney2.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShiharaiMoney2.Style = CellStyle10
        Me.TBChgShiharaiMoney2.TabIndex = 199
        Me.TBChgShiharaiMoney2.UseNegativeColor = False
        '
        'TBChgContent3
        '
        Me.TBChgContent3.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgContent3.AutoComplete.HighlightMatchedText = True
        Me.TBChgContent3.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgContent3.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgContent3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgContent3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgContent3.ExitOnArrowKey = True
        Me.TBChgContent3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgContent3.HighlightText = True
        Me.TBChgContent3.Location = New System.Drawing.Point(12, 1774)
        Me.TBChgContent3.MaxLength = 40
        Me.TBChgContent3.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgContent3.Name = "TBChgContent3"
        Me.TBChgContent3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgContent3.Size = New System.Drawing.Size(136, 36)
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgContent3.Style = CellStyle11
        Me.TBChgContent3.TabIndex = 200
        Me.TBChgContent3.Tag = "moji"
        '
        'TBChgAddress3
        '
        Me.TBChgAddress3.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgAddress3.AutoComplete.HighlightMatchedText = True
        Me.TBChgAddress3.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgAddress3.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgAddress3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgAddress3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgAddress3.ExitOnArrowKey = True
        Me.TBChgAddress3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgAddress3.HighlightText = True
        Me.TBChgAddress3.Location = New System.Drawing.Point(148, 1774)
        Me.TBChgAddress3.MaxLength = 200
        Me.TBChgAddress3.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgAddress3.Name = "TBChgAddress3"
        Me.TBChgAddress3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgAddress3.Size = New System.Drawing.Size(413, 18)
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgAddress3.Style = CellStyle12
        Me.TBChgAddress3.TabIndex = 201
        Me.TBChgAddress3.Tag = "moji"
        '
        'TBChgName3
        '
        Me.TBChgName3.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgName3.AutoComplete.HighlightMatchedText = True
        Me.TBChgName3.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgName3.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgName3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgName3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgName3.ExitOnArrowKey = True
        Me.TBChgName3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgName3.HighlightText = True
        Me.TBChgName3.Location = New System.Drawing.Point(148, 1792)
        Me.TBChgName3.MaxLength = 60
        Me.TBChgName3.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgName3.Name = "TBChgName3"
        Me.TBChgName3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgName3.Size = New System.Drawing.Size(413, 18)
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgName3.Style = CellStyle13
        Me.TBChgName3.TabIndex = 202
        Me.TBChgName3.Tag = "moji"
        '
        'ComboChgShiharai3
        '
        Me.ComboChgShiharai3.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgShiharai3.Location = New System.Drawing.Point(561, 1774)
        Me.ComboChgShiharai3.Name = "ComboChgShiharai3"
        Me.ComboChgShiharai3.Size = New System.Drawing.Size(61, 36)
        CellStyle14.EditingBackColor = System.Drawing.Color.White
        CellStyle14.SelectionForeColor = System.Drawing.Color.Black
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgShiharai3.Style = CellStyle14
        Me.ComboChgShiharai3.TabIndex = 203
        Me.ComboChgShiharai3.Tag = "22"
        '
        'LBChgShiharaiYear3
        '
        Me.LBChgShiharaiYear3.Location = New System.Drawing.Point(644, 1774)
        Me.LBChgShiharaiYear3.Name = "LBChgShiharaiYear3"
        Me.LBChgShiharaiYear3.Selectable = False
        Me.LBChgShiharaiYear3.Size = New System.Drawing.Size(22, 36)
        CellStyle15.BackColor = System.Drawing.Color.White
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiYear3.Style = CellStyle15
        Me.LBChgShiharaiYear3.TabIndex = 409
        Me.LBChgShiharaiYear3.TabStop = False
        Me.LBChgShiharaiYear3.Value = "年"
        '
        'LBChgShiharaiDay3
        '
        Me.LBChgShiharaiDay3.Location = New System.Drawing.Point(732, 1774)
        Me.LBChgShiharaiDay3.Name = "LBChgShiharaiDay3"
        Me.LBChgShiharaiDay3.Selectable = False
        Me.LBChgShiharaiDay3.Size = New System.Drawing.Size(22, 36)
        CellStyle16.BackColor = System.Drawing.Color.White
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiDay3.Style = CellStyle16
        Me.LBChgShiharaiDay3.TabIndex = 410
        Me.LBChgShiharaiDay3.TabStop = False
        Me.LBChgShiharaiDay3.Value = "日"
        '
        'LBChgShiharaiMonth3
        '
        Me.LBChgShiharaiMonth3.Location = New System.Drawing.Point(688, 1774)
        Me.LBChgShiharaiMonth3.Name = "LBChgShiharaiMonth3"
        Me.LBChgShiharaiMonth3.Selectable = False
        Me.LBChgShiharaiMonth3.Size = New System.Drawing.Size(22, 36)
        CellStyle17.BackColor = System.Drawing.Color.White
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiMonth3.Style = CellStyle17
        Me.LBChgShiharaiMonth3.TabIndex = 411
        Me.LBChgShiharaiMonth3.TabStop = False
        Me.LBChgShiharaiMonth3.Value = "月"
        '
        'LabelCell86
        '
        Me.LabelCell86.Location = New System.Drawing.Point(924, 1774)
        Me.LabelCell86.Name = "LabelCell86"
        Me.LabelCell86.Selectable = False
        Me.LabelCell86.Size = New System.Drawing.Size(23, 36)
        CellStyle18.BackColor = System.Drawing.Color.White
        CellStyle18.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell86.Style = CellStyle18
        Me.LabelCell86.TabIndex = 415
        Me.LabelCell86.TabStop = False
        Me.LabelCell86.Value = "円"
        '
        'TBChgShiharaiMoney3
        '
        Me.TBChgShiharaiMoney3.AllowDeleteToNull = True
        Me.TBChgShiharaiMoney3.AlternateText.DisplayZero.Text = "0"
        Me.TBChgShiharaiMoney3.AlternateText.Zero.Text = "0"
        Me.TBChgShiharaiMoney3.ExitOnArrowKey = True
        Me.TBChgShiharaiMoney3.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMoney3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMoney3.HighlightText = True
        Me.TBChgShiharaiMoney3.Location = New System.Drawing.Point(754, 1774)
        Me.TBChgShiharaiMoney3.MaxMinBehavior = CType(3, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.TBChgShiharaiMoney3.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TBChgShiharaiMoney3.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TBChgShiharaiMoney3.Name = "TBChgShiharaiMoney3"
        Me.TBChgShiharaiMoney3.NegativeColor = System.Drawing.Color.Black
        Me.TBChgShiharaiMoney3.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMoney3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiMoney3.Size = New System.Drawing.Size(170, 36)
        CType(Me.TBChgShiharaiMoney3.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShiharaiMoney3.Style = CellStyle19
        Me.TBChgShiharaiMoney3.TabIndex = 207
        Me.TBChgShiharaiMoney3.UseNegativeColor = False
        '
        'TBChgContent4
        '
        Me.TBChgContent4.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgContent4.AutoComplete.HighlightMatchedText = True
        Me.TBChgContent4.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgContent4.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgContent4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgContent4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgContent4.ExitOnArrowKey = True
        Me.TBChgContent4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgContent4.HighlightText = True
        Me.TBChgContent4.Location = New System.Drawing.Point(12, 1810)
        Me.TBChgContent4.MaxLength = 40
        Me.TBChgContent4.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgContent4.Name = "TBChgContent4"
        Me.TBChgContent4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgContent4.Size = New System.Drawing.Size(136, 36)
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgContent4.Style = CellStyle20
        Me.TBChgContent4.TabIndex = 208
        Me.TBChgContent4.Tag = "moji"
        '
        'TBChgAddress4
        '
        Me.TBChgAddress4.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgAddress4.AutoComplete.HighlightMatchedText = True
        Me.TBChgAddress4.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgAddress4.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgAddress4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgAddress4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgAddress4.ExitOnArrowKey = True
        Me.TBChgAddress4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgAddress4.HighlightText = True
        Me.TBChgAddress4.Location = New System.Drawing.Point(148, 1810)
        Me.TBChgAddress4.MaxLength = 200
        Me.TBChgAddress4.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgAddress4.Name = "TBChgAddress4"
        Me.TBChgAddress4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgAddress4.Size = New System.Drawing.Size(413, 18)
        CellStyle21.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgAddress4.Style = CellStyle21
        Me.TBChgAddress4.TabIndex = 209
        Me.TBChgAddress4.Tag = "moji"
        '
        'TBChgName4
        '
        Me.TBChgName4.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgName4.AutoComplete.HighlightMatchedText = True
        Me.TBChgName4.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgName4.AutoComplete.MatchingMode = CType(3, GrapeCity.Win.Editors.AutoCompleteMatchingMode)
        Me.TBChgName4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgName4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgName4.ExitOnArrowKey = True
        Me.TBChgName4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgName4.HighlightText = True
        Me.TBChgName4.Location = New System.Drawing.Point(148, 1828)
        Me.TBChgName4.MaxLength = 60
        Me.TBChgName4.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.TBChgName4.Name = "TBChgName4"
        Me.TBChgName4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgName4.Size = New System.Drawing.Size(413, 18)
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBChgName4.Style = CellStyle22
        Me.TBChgName4.TabIndex = 210
        Me.TBChgName4.Tag = "moji"
        '
        'ComboChgShiharai4
        '
        Me.ComboChgShiharai4.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgShiharai4.Location = New System.Drawing.Point(561, 1810)
        Me.ComboChgShiharai4.Name = "ComboChgShiharai4"
        Me.ComboChgShiharai4.Size = New System.Drawing.Size(61, 36)
        CellStyle23.EditingBackColor = System.Drawing.Color.White
        CellStyle23.SelectionForeColor = System.Drawing.Color.Black
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgShiharai4.Style = CellStyle23
        Me.ComboChgShiharai4.TabIndex = 211
        Me.ComboChgShiharai4.Tag = "23"
        '
        'LBChgShiharaiYear4
        '
        Me.LBChgShiharaiYear4.Location = New System.Drawing.Point(644, 1810)
        Me.LBChgShiharaiYear4.Name = "LBChgShiharaiYear4"
        Me.LBChgShiharaiYear4.Selectable = False
        Me.LBChgShiharaiYear4.Size = New System.Drawing.Size(22, 36)
        CellStyle24.BackColor = System.Drawing.Color.White
        CellStyle24.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiYear4.Style = CellStyle24
        Me.LBChgShiharaiYear4.TabIndex = 421
        Me.LBChgShiharaiYear4.TabStop = False
        Me.LBChgShiharaiYear4.Value = "年"
        '
        'LBChgShiharaiDay4
        '
        Me.LBChgShiharaiDay4.Location = New System.Drawing.Point(732, 1810)
        Me.LBChgShiharaiDay4.Name = "LBChgShiharaiDay4"
        Me.LBChgShiharaiDay4.Selectable = False
        Me.LBChgShiharaiDay4.Size = New System.Drawing.Size(22, 36)
        CellStyle25.BackColor = System.Drawing.Color.White
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiDay4.Style = CellStyle25
        Me.LBChgShiharaiDay4.TabIndex = 422
        Me.LBChgShiharaiDay4.TabStop = False
        Me.LBChgShiharaiDay4.Value = "日"
        '
        'LBChgShiharaiMonth4
        '
        Me.LBChgShiharaiMonth4.Location = New System.Drawing.Point(688, 1810)
        Me.LBChgShiharaiMonth4.Name = "LBChgShiharaiMonth4"
        Me.LBChgShiharaiMonth4.Selectable = False
        Me.LBChgShiharaiMonth4.Size = New System.Drawing.Size(22, 36)
        CellStyle26.BackColor = System.Drawing.Color.White
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiMonth4.Style = CellStyle26
        Me.LBChgShiharaiMonth4.TabIndex = 423
        Me.LBChgShiharaiMonth4.TabStop = False
        Me.LBChgShiharaiMonth4.Value = "月"
        '
        'LabelCell91
        '
        Me.LabelCell91.Location = New System.Drawing.Point(924, 1810)
        Me.LabelCell91.Name = "LabelCell91"
        Me.LabelCell91.Selectable = False
        Me.LabelCell91.Size = New System.Drawing.Size(23, 36)
        CellStyle27.BackColor = System.Drawing.Color.White
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell91.Style = CellStyle27
        Me.LabelCell91.TabIndex = 427
        Me.LabelCell91.TabStop = False
        Me.LabelCell91.Value = "円"
        '
        'TBChgShiharaiMoney4
        '
        Me.TBChgShiharaiMoney4.AllowDeleteToNull = True
        Me.TBChgShiharaiMoney4.AlternateText.DisplayZero.Text = "0"
        Me.TBChgShiharaiMoney4.AlternateText.Zero.Text = "0"
        Me.TBChgShiharaiMoney4.ExitOnArrowKey = True
        Me.TBChgShiharaiMoney4.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMoney4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMoney4.HighlightText = True
        Me.TBChgShiharaiMoney4.Location = New System.Drawing.Point(754, 1810)
        Me.TBChgShiharaiMoney4.MaxMinBehavior = CType(3, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.TBChgShiharaiMoney4.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TBChgShiharaiMoney4.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TBChgShiharaiMoney4.Name = "TBChgShiharaiMoney4"
        Me.TBChgShiharaiMoney4.NegativeColor = System.Drawing.Color.Black
        Me.TBChgShiharaiMoney4.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMoney4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiMoney4.Size = New System.Drawing.Size(170, 36)
        CType(Me.TBChgShiharaiMoney4.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShiharaiMoney4.Style = CellStyle28
        Me.TBChgShiharaiMoney4.TabIndex = 215
        Me.TBChgShiharaiMoney4.UseNegativeColor = False
        '
        'LBChgShiharaiMoneyTotal
        '
        Me.LBChgShiharaiMoneyTotal.Location = New System.Drawing.Point(12, 1846)
        Me.LBChgShiharaiMoneyTotal.Name = "LBChgShiharaiMoneyTotal"
        Me.LBChgShiharaiMoneyTotal.Selectable = False
        Me.LBChgShiharaiMoneyTotal.Size = New System.Drawing.Size(720, 36)
        CellStyle29.BackColor = System.Drawing.Color.LightCyan
        CellStyle29.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiMoneyTotal.Style = CellStyle29
        Me.LBChgShiharaiMoneyTotal.TabIndex = 429
        Me.LBChgShiharaiMoneyTotal.TabStop = False
        Me.LBChgShiharaiMoneyTotal.Value = "買換（交換取得・代替）資産の取得価額の合計額"
        '
        'LabelCell94
        '
        Me.LabelCell94.Location = New System.Drawing.Point(732, 1846)
        Me.LabelCell94.Name = "LabelCell94"
        Me.LabelCell94.Selectable = False
        Me.LabelCell94.Size = New System.Drawing.Size(22, 36)
        CellStyle30.BackColor = System.Drawing.Color.White
        CellStyle30.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell94.Style = CellStyle30
        Me.LabelCell94.TabIndex = 430
        Me.LabelCell94.TabStop = False
        Me.LabelCell94.Value = "④"
        '
        'LabelCell95
        '
        Me.LabelCell95.Location = New System.Drawing.Point(924, 1846)
        Me.LabelCell95.Name = "LabelCell95"
        Me.LabelCell95.Selectable = False
        Me.LabelCell95.Size = New System.Drawing.Size(23, 36)
        CellStyle31.BackColor = System.Drawing.Color.White
        CellStyle31.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell95.Style = CellStyle31
        Me.LabelCell95.TabIndex = 431
        Me.LabelCell95.TabStop = False
        Me.LabelCell95.Value = "円"
        '
        'TBChgShiharaiMoneyTotal
        '
        Me.TBChgShiharaiMoneyTotal.AllowDeleteToNull = True
        Me.TBChgShiharaiMoneyTotal.AlternateText.DisplayZero.Text = "0"
        Me.TBChgShiharaiMoneyTotal.AlternateText.Zero.Text = "0"
        Me.TBChgShiharaiMoneyTotal.ExitOnArrowKey = True
        Me.TBChgShiharaiMoneyTotal.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMoneyTotal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMoneyTotal.HighlightText = True
        Me.TBChgShiharaiMoneyTotal.Location = New System.Drawing.Point(754, 1846)
        Me.TBChgShiharaiMoneyTotal.MaxMinBehavior = CType(3, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.TBChgShiharaiMoneyTotal.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TBChgShiharaiMoneyTotal.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TBChgShiharaiMoneyTotal.Name = "TBChgShiharaiMoneyTotal"
        Me.TBChgShiharaiMoneyTotal.NegativeColor = System.Drawing.Color.Black
        Me.TBChgShiharaiMoneyTotal.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMoneyTotal.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiMoneyTotal.Size = New System.Drawing.Size(170, 36)
        CType(Me.TBChgShiharaiMoneyTotal.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShiharaiMoneyTotal.Style = CellStyle32
        Me.TBChgShiharaiMoneyTotal.TabIndex = 216
        Me.TBChgShiharaiMoneyTotal.UseNegativeColor = False
        '
        'LabelCell49
        '
        Me.LabelCell49.Location = New System.Drawing.Point(12, 1882)
        Me.LabelCell49.Name = "LabelCell49"
        Me.LabelCell49.Selectable = False
        Me.LabelCell49.Size = New System.Drawing.Size(912, 38)
        CellStyle33.BackColor = System.Drawing.Color.White
        CellStyle33.Border = Border1
        CellStyle33.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.LabelCell49.Style = CellStyle33
        Me.LabelCell49.TabIndex = 432
        Me.LabelCell49.TabStop = False
        Me.LabelCell49.Value = "(注)　買換(代替)資産をこれから取得される見込みのときは、「買換(代替)資産の明細書」（国税庁ホームページ【https://www.nta.go.jp】からダウンロードできます。）を提出し、その見込額を記載してください。"
        '
        'LB6
        '
        Me.LB6.Location = New System.Drawing.Point(12, 1933)
        Me.LB6.Name = "LB6"
        Me.LB6.Selectable = False
        Me.LB6.Size = New System.Drawing.Size(935, 34)
        CellStyle34.BackColor = System.Drawing.Color.DodgerBlue
        CellStyle34.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        CellStyle34.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.LB6.Style = CellStyle34
        Me.LB6.TabIndex = 433
        Me.LB6.TabStop = False
        Me.LB6.Value = "６　譲渡所得金額の計算をします。"
        '
        'LabelCell52
        '
        Me.LabelCell52.Location = New System.Drawing.Point(12, 1974)
        Me.LabelCell52.Name = "LabelCell52"
        Me.LabelCell52.Selectable = False
        Me.LabelCell52.Size = New System.Drawing.Size(920, 20)
        CellStyle35.BackColor = System.Drawing.Color.White
        CellStyle35.Border = Border2
        CellStyle35.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.LabelCell52.Style = CellStyle35
        Me.LabelCell52.TabIndex = 434
        Me.LabelCell52.TabStop = False
        Me.LabelCell52.Value = "　上記で計算した「①譲渡価額」、「②取得費」、「③譲渡費用」と上記「④買換（交換取得・代替）資産の取得価額の合計額」により譲渡所得金額の計算をします。"
        '
        'LB6_1
        '
        Me.LB6_1.Location = New System.Drawing.Point(12, 1994)
        Me.LB6_1.Name = "LB6_1"
        Me.LB6_1.Selectable = False
        Me.LB6_1.Size = New System.Drawing.Size(379, 20)
        CellStyle36.BackColor = System.Drawing.Color.White
        CellStyle36.Border = Border3
        CellStyle36.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.LB6_1.Style = CellStyle36
        Me.LB6_1.TabIndex = 435
        Me.LB6_1.TabStop = False
        Me.LB6_1.Value = "(1)　特定の事業用資産の買換え（交換）の場合　（措法37・37の４）"
        '
        'LBCalc2JigyoKubun
        '
        Me.LBCalc2JigyoKubun.Location = New System.Drawing.Point(12, 2014)
        Me.LBCalc2JigyoKubun.Name = "LBCalc2JigyoKubun"
        Me.LBCalc2JigyoKubun.Selectable = False
        Me.LBCalc2JigyoKubun.Size = New System.Drawing.Size(96, 18)
        CellStyle37.BackColor = System.Drawing.Color.LightCyan
        CellStyle37.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle37.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBCalc2JigyoKubun.Style = CellStyle37
        Me.LBCalc2JigyoKubun.TabIndex = 436
        Me.LBCalc2JigyoKubun.TabStop = False
        Me.LBCalc2JigyoKubun.Value = "区分"
        '
        'LBCalc2Jigyo1to4
        '
        Me.LBCalc2Jigyo1to4.Location = New System.Drawing.Point(12, 2032)
        Me.LBCalc2Jigyo1to4.Name = "LBCalc2Jigyo1to4"
        Me.LBCalc2Jigyo1to4.Selectable = False
        Me.LBCalc2Jigyo1to4.Size = New System.Drawing.Size(96, 18)
        CellStyle38.BackColor = System.Drawing.Color.LightCyan
        CellStyle38.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBCalc2Jigyo1to4.Style = CellStyle38
        Me.LBCalc2Jigyo1to4.TabIndex = 437
        Me.LBCalc2Jigyo1to4.TabStop = False
        Me.LBCalc2Jigyo1to4.Value = "① ≦ ④"
        '
        'LBCalc2Jigyo4to1
        '
        Me.LBCalc2Jigyo4to1.Location = New System.Drawing.Point(12, 2048)
        Me.LBCalc2Jigyo4to1.Name = "LBCalc2Jigyo4to1"
        Me.LBCalc2Jigyo4to1.Selectable = False
        Me.LBCalc2Jigyo4to1.Size = New System.Drawing.Size(96, 18)
    End Sub
End Class

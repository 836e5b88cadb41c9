Partial Public Class JoutoShotokuTemplate
    Inherits GrapeCity.Win.MultiRow.Template

    '''<summary>
    '''InitializeComponentPart9 メソッド
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim CellStyle126 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle127 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle128 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle129 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle130 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle131 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle132 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle133 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle134 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle135 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle136 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle137 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle138 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle139 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle140 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle141 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle142 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle143 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle144 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle145 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle146 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle147 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle148 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle149 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle150 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle151 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle152 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle153 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle154 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle155 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle156 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border16 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle157 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle158 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle159 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle160 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle161 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle162 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle163 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle164 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle165 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle166 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle167 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle168 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        '
        'TBChgQuantity1
        '
        Me.TBChgQuantity1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgQuantity1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgQuantity1.ExitOnArrowKey = True
        Me.TBChgQuantity1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgQuantity1.HighlightText = True
        Me.TBChgQuantity1.Location = New System.Drawing.Point(248, 1553)
        Me.TBChgQuantity1.MaxLength = 30
        Me.TBChgQuantity1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgQuantity1.Name = "TBChgQuantity1"
        Me.TBChgQuantity1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgQuantity1.Size = New System.Drawing.Size(60, 36)
        CellStyle126.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgQuantity1.Style = CellStyle126
        Me.TBChgQuantity1.TabIndex = 154
        Me.TBChgQuantity1.Tag = "moji"
        '
        'TBChgUse1
        '
        Me.TBChgUse1.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgUse1.AutoComplete.HighlightMatchedText = True
        Me.TBChgUse1.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgUse1.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Anywhere
        Me.TBChgUse1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgUse1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgUse1.ExitOnArrowKey = True
        Me.TBChgUse1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgUse1.HighlightText = True
        Me.TBChgUse1.Location = New System.Drawing.Point(308, 1553)
        Me.TBChgUse1.MaxLength = 30
        Me.TBChgUse1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgUse1.Name = "TBChgUse1"
        Me.TBChgUse1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgUse1.Size = New System.Drawing.Size(60, 36)
        CellStyle127.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgUse1.Style = CellStyle127
        Me.TBChgUse1.TabIndex = 155
        Me.TBChgUse1.Tag = "moji"
        '
        'ComboChgKeiyakuGengo1
        '
        Me.ComboChgKeiyakuGengo1.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgKeiyakuGengo1.Location = New System.Drawing.Point(368, 1553)
        Me.ComboChgKeiyakuGengo1.Name = "ComboChgKeiyakuGengo1"
        Me.ComboChgKeiyakuGengo1.Size = New System.Drawing.Size(61, 36)
        CellStyle128.EditingBackColor = System.Drawing.Color.White
        CellStyle128.SelectionForeColor = System.Drawing.Color.Black
        CellStyle128.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgKeiyakuGengo1.Style = CellStyle128
        Me.ComboChgKeiyakuGengo1.TabIndex = 156
        Me.ComboChgKeiyakuGengo1.Tag = "14"
        '
        'LBChgKeiyakuYear1
        '
        Me.LBChgKeiyakuYear1.Location = New System.Drawing.Point(451, 1553)
        Me.LBChgKeiyakuYear1.Name = "LBChgKeiyakuYear1"
        Me.LBChgKeiyakuYear1.Selectable = False
        Me.LBChgKeiyakuYear1.Size = New System.Drawing.Size(22, 36)
        CellStyle129.BackColor = System.Drawing.Color.White
        CellStyle129.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle129.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgKeiyakuYear1.Style = CellStyle129
        Me.LBChgKeiyakuYear1.TabIndex = 331
        Me.LBChgKeiyakuYear1.TabStop = False
        Me.LBChgKeiyakuYear1.Value = "年"
        '
        'LBChgKeiyakuDay1
        '
        Me.LBChgKeiyakuDay1.Location = New System.Drawing.Point(539, 1553)
        Me.LBChgKeiyakuDay1.Name = "LBChgKeiyakuDay1"
        Me.LBChgKeiyakuDay1.Selectable = False
        Me.LBChgKeiyakuDay1.Size = New System.Drawing.Size(22, 36)
        CellStyle130.BackColor = System.Drawing.Color.White
        CellStyle130.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle130.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgKeiyakuDay1.Style = CellStyle130
        Me.LBChgKeiyakuDay1.TabIndex = 332
        Me.LBChgKeiyakuDay1.TabStop = False
        Me.LBChgKeiyakuDay1.Value = "日"
        '
        'LBChgKeiyakuMonth1
        '
        Me.LBChgKeiyakuMonth1.Location = New System.Drawing.Point(495, 1553)
        Me.LBChgKeiyakuMonth1.Name = "LBChgKeiyakuMonth1"
        Me.LBChgKeiyakuMonth1.Selectable = False
        Me.LBChgKeiyakuMonth1.Size = New System.Drawing.Size(22, 36)
        CellStyle131.BackColor = System.Drawing.Color.White
        CellStyle131.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle131.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgKeiyakuMonth1.Style = CellStyle131
        Me.LBChgKeiyakuMonth1.TabIndex = 333
        Me.LBChgKeiyakuMonth1.TabStop = False
        Me.LBChgKeiyakuMonth1.Value = "月"
        '
        'ComboChgShutokuGengo1
        '
        Me.ComboChgShutokuGengo1.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgShutokuGengo1.Location = New System.Drawing.Point(561, 1553)
        Me.ComboChgShutokuGengo1.Name = "ComboChgShutokuGengo1"
        Me.ComboChgShutokuGengo1.Size = New System.Drawing.Size(61, 36)
        CellStyle132.EditingBackColor = System.Drawing.Color.White
        CellStyle132.SelectionForeColor = System.Drawing.Color.Black
        CellStyle132.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgShutokuGengo1.Style = CellStyle132
        Me.ComboChgShutokuGengo1.TabIndex = 160
        Me.ComboChgShutokuGengo1.Tag = "15"
        '
        'LBChgShutokuYear1
        '
        Me.LBChgShutokuYear1.Location = New System.Drawing.Point(644, 1553)
        Me.LBChgShutokuYear1.Name = "LBChgShutokuYear1"
        Me.LBChgShutokuYear1.Selectable = False
        Me.LBChgShutokuYear1.Size = New System.Drawing.Size(22, 36)
        CellStyle133.BackColor = System.Drawing.Color.White
        CellStyle133.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle133.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShutokuYear1.Style = CellStyle133
        Me.LBChgShutokuYear1.TabIndex = 338
        Me.LBChgShutokuYear1.TabStop = False
        Me.LBChgShutokuYear1.Value = "年"
        '
        'LBChgShutokuDay1
        '
        Me.LBChgShutokuDay1.Location = New System.Drawing.Point(732, 1553)
        Me.LBChgShutokuDay1.Name = "LBChgShutokuDay1"
        Me.LBChgShutokuDay1.Selectable = False
        Me.LBChgShutokuDay1.Size = New System.Drawing.Size(22, 36)
        CellStyle134.BackColor = System.Drawing.Color.White
        CellStyle134.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle134.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShutokuDay1.Style = CellStyle134
        Me.LBChgShutokuDay1.TabIndex = 339
        Me.LBChgShutokuDay1.TabStop = False
        Me.LBChgShutokuDay1.Value = "日"
        '
        'LBChgShutokuMonth1
        '
        Me.LBChgShutokuMonth1.Location = New System.Drawing.Point(688, 1553)
        Me.LBChgShutokuMonth1.Name = "LBChgShutokuMonth1"
        Me.LBChgShutokuMonth1.Selectable = False
        Me.LBChgShutokuMonth1.Size = New System.Drawing.Size(22, 36)
        CellStyle135.BackColor = System.Drawing.Color.White
        CellStyle135.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle135.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShutokuMonth1.Style = CellStyle135
        Me.LBChgShutokuMonth1.TabIndex = 340
        Me.LBChgShutokuMonth1.TabStop = False
        Me.LBChgShutokuMonth1.Value = "月"
        '
        'ComboChgShiyouGengo1
        '
        Me.ComboChgShiyouGengo1.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgShiyouGengo1.Location = New System.Drawing.Point(754, 1553)
        Me.ComboChgShiyouGengo1.Name = "ComboChgShiyouGengo1"
        Me.ComboChgShiyouGengo1.Size = New System.Drawing.Size(61, 36)
        CellStyle136.EditingBackColor = System.Drawing.Color.White
        CellStyle136.SelectionForeColor = System.Drawing.Color.Black
        CellStyle136.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgShiyouGengo1.Style = CellStyle136
        Me.ComboChgShiyouGengo1.TabIndex = 164
        Me.ComboChgShiyouGengo1.Tag = "16"
        '
        'LBChgShiyouYear1
        '
        Me.LBChgShiyouYear1.Location = New System.Drawing.Point(837, 1553)
        Me.LBChgShiyouYear1.Name = "LBChgShiyouYear1"
        Me.LBChgShiyouYear1.Selectable = False
        Me.LBChgShiyouYear1.Size = New System.Drawing.Size(22, 36)
        CellStyle137.BackColor = System.Drawing.Color.White
        CellStyle137.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle137.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiyouYear1.Style = CellStyle137
        Me.LBChgShiyouYear1.TabIndex = 345
        Me.LBChgShiyouYear1.TabStop = False
        Me.LBChgShiyouYear1.Value = "年"
        '
        'LBChgShiyouDay1
        '
        Me.LBChgShiyouDay1.Location = New System.Drawing.Point(925, 1553)
        Me.LBChgShiyouDay1.Name = "LBChgShiyouDay1"
        Me.LBChgShiyouDay1.Selectable = False
        Me.LBChgShiyouDay1.Size = New System.Drawing.Size(22, 36)
        CellStyle138.BackColor = System.Drawing.Color.White
        CellStyle138.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle138.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiyouDay1.Style = CellStyle138
        Me.LBChgShiyouDay1.TabIndex = 346
        Me.LBChgShiyouDay1.TabStop = False
        Me.LBChgShiyouDay1.Value = "日"
        '
        'LBChgShiyouMonth1
        '
        Me.LBChgShiyouMonth1.Location = New System.Drawing.Point(881, 1553)
        Me.LBChgShiyouMonth1.Name = "LBChgShiyouMonth1"
        Me.LBChgShiyouMonth1.Selectable = False
        Me.LBChgShiyouMonth1.Size = New System.Drawing.Size(22, 36)
        CellStyle139.BackColor = System.Drawing.Color.White
        CellStyle139.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle139.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiyouMonth1.Style = CellStyle139
        Me.LBChgShiyouMonth1.TabIndex = 347
        Me.LBChgShiyouMonth1.TabStop = False
        Me.LBChgShiyouMonth1.Value = "月"
        '
        'TBChgLocation2
        '
        Me.TBChgLocation2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgLocation2.AutoComplete.HighlightMatchedText = True
        Me.TBChgLocation2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgLocation2.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Anywhere
        Me.TBChgLocation2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgLocation2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgLocation2.ExitOnArrowKey = True
        Me.TBChgLocation2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgLocation2.HighlightText = True
        Me.TBChgLocation2.Location = New System.Drawing.Point(12, 1589)
        Me.TBChgLocation2.MaxLength = 200
        Me.TBChgLocation2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgLocation2.Name = "TBChgLocation2"
        Me.TBChgLocation2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgLocation2.Size = New System.Drawing.Size(176, 36)
        CellStyle140.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgLocation2.Style = CellStyle140
        Me.TBChgLocation2.TabIndex = 168
        Me.TBChgLocation2.Tag = "moji"
        '
        'TBChgKind2
        '
        Me.TBChgKind2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgKind2.AutoComplete.HighlightMatchedText = True
        Me.TBChgKind2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgKind2.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Anywhere
        Me.TBChgKind2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgKind2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgKind2.ExitOnArrowKey = True
        Me.TBChgKind2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgKind2.HighlightText = True
        Me.TBChgKind2.Location = New System.Drawing.Point(188, 1589)
        Me.TBChgKind2.MaxLength = 30
        Me.TBChgKind2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgKind2.Name = "TBChgKind2"
        Me.TBChgKind2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgKind2.Size = New System.Drawing.Size(60, 36)
        CellStyle141.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgKind2.Style = CellStyle141
        Me.TBChgKind2.TabIndex = 169
        Me.TBChgKind2.Tag = "moji"
        '
        'TBChgQuantity2
        '
        Me.TBChgQuantity2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgQuantity2.AutoComplete.HighlightMatchedText = True
        Me.TBChgQuantity2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgQuantity2.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Anywhere
        Me.TBChgQuantity2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgQuantity2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgQuantity2.ExitOnArrowKey = True
        Me.TBChgQuantity2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgQuantity2.HighlightText = True
        Me.TBChgQuantity2.Location = New System.Drawing.Point(248, 1589)
        Me.TBChgQuantity2.MaxLength = 30
        Me.TBChgQuantity2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgQuantity2.Name = "TBChgQuantity2"
        Me.TBChgQuantity2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgQuantity2.Size = New System.Drawing.Size(60, 36)
        CellStyle142.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgQuantity2.Style = CellStyle142
        Me.TBChgQuantity2.TabIndex = 170
        Me.TBChgQuantity2.Tag = "moji"
        '
        'TBChgUse2
        '
        Me.TBChgUse2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgUse2.AutoComplete.HighlightMatchedText = True
        Me.TBChgUse2.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgUse2.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Anywhere
        Me.TBChgUse2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgUse2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgUse2.ExitOnArrowKey = True
        Me.TBChgUse2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgUse2.HighlightText = True
        Me.TBChgUse2.Location = New System.Drawing.Point(308, 1589)
        Me.TBChgUse2.MaxLength = 30
        Me.TBChgUse2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgUse2.Name = "TBChgUse2"
        Me.TBChgUse2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgUse2.Size = New System.Drawing.Size(60, 36)
        CellStyle143.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgUse2.Style = CellStyle143
        Me.TBChgUse2.TabIndex = 171
        Me.TBChgUse2.Tag = "moji"
        '
        'ComboChgKeiyakuGengo2
        '
        Me.ComboChgKeiyakuGengo2.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgKeiyakuGengo2.Location = New System.Drawing.Point(368, 1589)
        Me.ComboChgKeiyakuGengo2.Name = "ComboChgKeiyakuGengo2"
        Me.ComboChgKeiyakuGengo2.Size = New System.Drawing.Size(61, 36)
        CellStyle144.EditingBackColor = System.Drawing.Color.White
        CellStyle144.SelectionForeColor = System.Drawing.Color.Black
        CellStyle144.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgKeiyakuGengo2.Style = CellStyle144
        Me.ComboChgKeiyakuGengo2.TabIndex = 172
        Me.ComboChgKeiyakuGengo2.Tag = "17"
        '
        'LBChgKeiyakuYear2
        '
        Me.LBChgKeiyakuYear2.Location = New System.Drawing.Point(451, 1589)
        Me.LBChgKeiyakuYear2.Name = "LBChgKeiyakuYear2"
        Me.LBChgKeiyakuYear2.Selectable = False
        Me.LBChgKeiyakuYear2.Size = New System.Drawing.Size(22, 36)
        CellStyle145.BackColor = System.Drawing.Color.White
        CellStyle145.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle145.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgKeiyakuYear2.Style = CellStyle145
        Me.LBChgKeiyakuYear2.TabIndex = 356
        Me.LBChgKeiyakuYear2.TabStop = False
        Me.LBChgKeiyakuYear2.Value = "年"
        '
        'LBChgKeiyakuDay2
        '
        Me.LBChgKeiyakuDay2.Location = New System.Drawing.Point(539, 1589)
        Me.LBChgKeiyakuDay2.Name = "LBChgKeiyakuDay2"
        Me.LBChgKeiyakuDay2.Selectable = False
        Me.LBChgKeiyakuDay2.Size = New System.Drawing.Size(22, 36)
        CellStyle146.BackColor = System.Drawing.Color.White
        CellStyle146.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle146.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgKeiyakuDay2.Style = CellStyle146
        Me.LBChgKeiyakuDay2.TabIndex = 357
        Me.LBChgKeiyakuDay2.TabStop = False
        Me.LBChgKeiyakuDay2.Value = "日"
        '
        'LBChgKeiyakuMonth2
        '
        Me.LBChgKeiyakuMonth2.Location = New System.Drawing.Point(495, 1589)
        Me.LBChgKeiyakuMonth2.Name = "LBChgKeiyakuMonth2"
        Me.LBChgKeiyakuMonth2.Selectable = False
        Me.LBChgKeiyakuMonth2.Size = New System.Drawing.Size(22, 36)
        CellStyle147.BackColor = System.Drawing.Color.White
        CellStyle147.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle147.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgKeiyakuMonth2.Style = CellStyle147
        Me.LBChgKeiyakuMonth2.TabIndex = 358
        Me.LBChgKeiyakuMonth2.TabStop = False
        Me.LBChgKeiyakuMonth2.Value = "月"
        '
        'ComboChgShutokuGengo2
        '
        Me.ComboChgShutokuGengo2.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgShutokuGengo2.Location = New System.Drawing.Point(561, 1589)
        Me.ComboChgShutokuGengo2.Name = "ComboChgShutokuGengo2"
        Me.ComboChgShutokuGengo2.Size = New System.Drawing.Size(61, 36)
        CellStyle148.EditingBackColor = System.Drawing.Color.White
        CellStyle148.SelectionForeColor = System.Drawing.Color.Black
        CellStyle148.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgShutokuGengo2.Style = CellStyle148
        Me.ComboChgShutokuGengo2.TabIndex = 176
        Me.ComboChgShutokuGengo2.Tag = "18"
        '
        'LBChgShutokuYear2
        '
        Me.LBChgShutokuYear2.Location = New System.Drawing.Point(644, 1589)
        Me.LBChgShutokuYear2.Name = "LBChgShutokuYear2"
        Me.LBChgShutokuYear2.Selectable = False
        Me.LBChgShutokuYear2.Size = New System.Drawing.Size(22, 36)
        CellStyle149.BackColor = System.Drawing.Color.White
        CellStyle149.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle149.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShutokuYear2.Style = CellStyle149
        Me.LBChgShutokuYear2.TabIndex = 363
        Me.LBChgShutokuYear2.TabStop = False
        Me.LBChgShutokuYear2.Value = "年"
        '
        'LBChgShutokuDay2
        '
        Me.LBChgShutokuDay2.Location = New System.Drawing.Point(732, 1589)
        Me.LBChgShutokuDay2.Name = "LBChgShutokuDay2"
        Me.LBChgShutokuDay2.Selectable = False
        Me.LBChgShutokuDay2.Size = New System.Drawing.Size(22, 36)
        CellStyle150.BackColor = System.Drawing.Color.White
        CellStyle150.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle150.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShutokuDay2.Style = CellStyle150
        Me.LBChgShutokuDay2.TabIndex = 179
        Me.LBChgShutokuDay2.TabStop = False
        Me.LBChgShutokuDay2.Value = "日"
        '
        'LBChgShutokuMonth2
        '
        Me.LBChgShutokuMonth2.Location = New System.Drawing.Point(688, 1589)
        Me.LBChgShutokuMonth2.Name = "LBChgShutokuMonth2"
        Me.LBChgShutokuMonth2.Selectable = False
        Me.LBChgShutokuMonth2.Size = New System.Drawing.Size(22, 36)
        CellStyle151.BackColor = System.Drawing.Color.White
        CellStyle151.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle151.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShutokuMonth2.Style = CellStyle151
        Me.LBChgShutokuMonth2.TabIndex = 365
        Me.LBChgShutokuMonth2.TabStop = False
        Me.LBChgShutokuMonth2.Value = "月"
        '
        'ComboChgShiyouGengo2
        '
        Me.ComboChgShiyouGengo2.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgShiyouGengo2.Location = New System.Drawing.Point(754, 1589)
        Me.ComboChgShiyouGengo2.Name = "ComboChgShiyouGengo2"
        Me.ComboChgShiyouGengo2.Size = New System.Drawing.Size(61, 36)
        CellStyle152.EditingBackColor = System.Drawing.Color.White
        CellStyle152.SelectionForeColor = System.Drawing.Color.Black
        CellStyle152.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgShiyouGengo2.Style = CellStyle152
        Me.ComboChgShiyouGengo2.TabIndex = 180
        Me.ComboChgShiyouGengo2.Tag = "19"
        '
        'LBChgShiyouYear2
        '
        Me.LBChgShiyouYear2.Location = New System.Drawing.Point(837, 1589)
        Me.LBChgShiyouYear2.Name = "LBChgShiyouYear2"
        Me.LBChgShiyouYear2.Selectable = False
        Me.LBChgShiyouYear2.Size = New System.Drawing.Size(22, 36)
        CellStyle153.BackColor = System.Drawing.Color.White
        CellStyle153.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle153.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiyouYear2.Style = CellStyle153
        Me.LBChgShiyouYear2.TabIndex = 370
        Me.LBChgShiyouYear2.TabStop = False
        Me.LBChgShiyouYear2.Value = "年"
        '
        'LBChgShiyouDay2
        '
        Me.LBChgShiyouDay2.Location = New System.Drawing.Point(925, 1589)
        Me.LBChgShiyouDay2.Name = "LBChgShiyouDay2"
        Me.LBChgShiyouDay2.Selectable = False
        Me.LBChgShiyouDay2.Size = New System.Drawing.Size(22, 36)
        CellStyle154.BackColor = System.Drawing.Color.White
        CellStyle154.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle154.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiyouDay2.Style = CellStyle154
        Me.LBChgShiyouDay2.TabIndex = 371
        Me.LBChgShiyouDay2.TabStop = False
        Me.LBChgShiyouDay2.Value = "日"
        '
        'LBChgShiyouMonth2
        '
        Me.LBChgShiyouMonth2.Location = New System.Drawing.Point(881, 1589)
        Me.LBChgShiyouMonth2.Name = "LBChgShiyouMonth2"
        Me.LBChgShiyouMonth2.Selectable = False
        Me.LBChgShiyouMonth2.Size = New System.Drawing.Size(22, 36)
        CellStyle155.BackColor = System.Drawing.Color.White
        CellStyle155.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle155.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiyouMonth2.Style = CellStyle155
        Me.LBChgShiyouMonth2.TabIndex = 372
        Me.LBChgShiyouMonth2.TabStop = False
        Me.LBChgShiyouMonth2.Value = "月"
        '
        'LabelCell93
        '
        Me.LabelCell93.Location = New System.Drawing.Point(12, 1630)
        Me.LabelCell93.Name = "LabelCell93"
        Me.LabelCell93.Selectable = False
        Me.LabelCell93.Size = New System.Drawing.Size(467, 20)
        CellStyle156.BackColor = System.Drawing.Color.White
        CellStyle156.Border = Border16
        Me.LabelCell93.Style = CellStyle156
        Me.LabelCell93.TabIndex = 376
        Me.LabelCell93.TabStop = False
        Me.LabelCell93.Value = "○　取得された(される)資産の購入代金など(取得価額)について記載してください。"
        '
        'LBChgContent
        '
        Me.LBChgContent.Location = New System.Drawing.Point(12, 1650)
        Me.LBChgContent.Name = "LBChgContent"
        Me.LBChgContent.Selectable = False
        Me.LBChgContent.Size = New System.Drawing.Size(136, 52)
        CellStyle157.BackColor = System.Drawing.Color.LightCyan
        CellStyle157.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle157.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgContent.Style = CellStyle157
        Me.LBChgContent.TabIndex = 377
        Me.LBChgContent.TabStop = False
        Me.LBChgContent.Value = "費用の内容"
        '
        'LBChgAddressName
        '
        Me.LBChgAddressName.Location = New System.Drawing.Point(148, 1650)
        Me.LBChgAddressName.Name = "LBChgAddressName"
        Me.LBChgAddressName.Selectable = False
        Me.LBChgAddressName.Size = New System.Drawing.Size(413, 52)
        CellStyle158.BackColor = System.Drawing.Color.LightCyan
        CellStyle158.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle158.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgAddressName.Style = CellStyle158
        Me.LBChgAddressName.TabIndex = 378
        Me.LBChgAddressName.TabStop = False
        Me.LBChgAddressName.Value = "支払先住所（所在地）及び氏名（名称）"
        '
        'LBChgShiharai
        '
        Me.LBChgShiharai.Location = New System.Drawing.Point(561, 1650)
        Me.LBChgShiharai.Name = "LBChgShiharai"
        Me.LBChgShiharai.Selectable = False
        Me.LBChgShiharai.Size = New System.Drawing.Size(193, 52)
        CellStyle159.BackColor = System.Drawing.Color.LightCyan
        CellStyle159.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle159.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharai.Style = CellStyle159
        Me.LBChgShiharai.TabIndex = 379
        Me.LBChgShiharai.TabStop = False
        Me.LBChgShiharai.Value = "支払年月日"
        '
        'LBChgShiharaiMoney
        '
        Me.LBChgShiharaiMoney.Location = New System.Drawing.Point(754, 1650)
        Me.LBChgShiharaiMoney.Name = "LBChgShiharaiMoney"
        Me.LBChgShiharaiMoney.Selectable = False
        Me.LBChgShiharaiMoney.Size = New System.Drawing.Size(193, 52)
        CellStyle160.BackColor = System.Drawing.Color.LightCyan
        CellStyle160.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle160.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiMoney.Style = CellStyle160
        Me.LBChgShiharaiMoney.TabIndex = 380
        Me.LBChgShiharaiMoney.TabStop = False
        Me.LBChgShiharaiMoney.Value = "支払金額"
        '
        'TBChgContent1
        '
        Me.TBChgContent1.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgContent1.AutoComplete.HighlightMatchedText = True
        Me.TBChgContent1.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgContent1.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Anywhere
        Me.TBChgContent1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgContent1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgContent1.ExitOnArrowKey = True
        Me.TBChgContent1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgContent1.HighlightText = True
        Me.TBChgContent1.Location = New System.Drawing.Point(12, 1702)
        Me.TBChgContent1.MaxLength = 40
        Me.TBChgContent1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgContent1.Name = "TBChgContent1"
        Me.TBChgContent1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgContent1.Size = New System.Drawing.Size(136, 36)
        CellStyle161.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgContent1.Style = CellStyle161
        Me.TBChgContent1.TabIndex = 184
        Me.TBChgContent1.Tag = "moji"
        '
        'TBChgAddress1
        '
        Me.TBChgAddress1.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgAddress1.AutoComplete.HighlightMatchedText = True
        Me.TBChgAddress1.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgAddress1.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Anywhere
        Me.TBChgAddress1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgAddress1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgAddress1.ExitOnArrowKey = True
        Me.TBChgAddress1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgAddress1.HighlightText = True
        Me.TBChgAddress1.Location = New System.Drawing.Point(148, 1702)
        Me.TBChgAddress1.MaxLength = 200
        Me.TBChgAddress1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgAddress1.Name = "TBChgAddress1"
        Me.TBChgAddress1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgAddress1.Size = New System.Drawing.Size(413, 18)
        CellStyle162.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgAddress1.Style = CellStyle162
        Me.TBChgAddress1.TabIndex = 185
        Me.TBChgAddress1.Tag = "moji"
        '
        'TBChgName1
        '
        Me.TBChgName1.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBChgName1.AutoComplete.HighlightMatchedText = True
        Me.TBChgName1.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBChgName1.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Anywhere
        Me.TBChgName1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBChgName1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBChgName1.ExitOnArrowKey = True
        Me.TBChgName1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgName1.HighlightText = True
        Me.TBChgName1.Location = New System.Drawing.Point(148, 1720)
        Me.TBChgName1.MaxLength = 60
        Me.TBChgName1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBChgName1.Name = "TBChgName1"
        Me.TBChgName1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBChgName1.Size = New System.Drawing.Size(413, 18)
        CellStyle163.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TBChgName1.Style = CellStyle163
        Me.TBChgName1.TabIndex = 186
        Me.TBChgName1.Tag = "moji"
        '
        'ComboChgShiharai1
        '
        Me.ComboChgShiharai1.Items.AddRange(New Object() {"", "昭和", "平成", "令和"})
        Me.ComboChgShiharai1.Location = New System.Drawing.Point(561, 1702)
        Me.ComboChgShiharai1.Name = "ComboChgShiharai1"
        Me.ComboChgShiharai1.Size = New System.Drawing.Size(61, 36)
        CellStyle164.EditingBackColor = System.Drawing.Color.White
        CellStyle164.SelectionForeColor = System.Drawing.Color.Black
        CellStyle164.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ComboChgShiharai1.Style = CellStyle164
        Me.ComboChgShiharai1.TabIndex = 187
        Me.ComboChgShiharai1.Tag = "20"
        '
        'LBChgShiharaiYear1
        '
        Me.LBChgShiharaiYear1.Location = New System.Drawing.Point(644, 1702)
        Me.LBChgShiharaiYear1.Name = "LBChgShiharaiYear1"
        Me.LBChgShiharaiYear1.Selectable = False
        Me.LBChgShiharaiYear1.Size = New System.Drawing.Size(22, 36)
        CellStyle165.BackColor = System.Drawing.Color.White
        CellStyle165.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle165.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiYear1.Style = CellStyle165
        Me.LBChgShiharaiYear1.TabIndex = 385
        Me.LBChgShiharaiYear1.TabStop = False
        Me.LBChgShiharaiYear1.Value = "年"
        '
        'LBChgShiharaiDay1
        '
        Me.LBChgShiharaiDay1.Location = New System.Drawing.Point(732, 1702)
        Me.LBChgShiharaiDay1.Name = "LBChgShiharaiDay1"
        Me.LBChgShiharaiDay1.Selectable = False
        Me.LBChgShiharaiDay1.Size = New System.Drawing.Size(22, 36)
        CellStyle166.BackColor = System.Drawing.Color.White
        CellStyle166.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle166.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiDay1.Style = CellStyle166
        Me.LBChgShiharaiDay1.TabIndex = 386
        Me.LBChgShiharaiDay1.TabStop = False
        Me.LBChgShiharaiDay1.Value = "日"
        '
        'LBChgShiharaiMonth1
        '
        Me.LBChgShiharaiMonth1.Location = New System.Drawing.Point(688, 1702)
        Me.LBChgShiharaiMonth1.Name = "LBChgShiharaiMonth1"
        Me.LBChgShiharaiMonth1.Selectable = False
        Me.LBChgShiharaiMonth1.Size = New System.Drawing.Size(22, 36)
        CellStyle167.BackColor = System.Drawing.Color.White
        CellStyle167.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle167.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LBChgShiharaiMonth1.Style = CellStyle167
        Me.LBChgShiharaiMonth1.TabIndex = 387
        Me.LBChgShiharaiMonth1.TabStop = False
        Me.LBChgShiharaiMonth1.Value = "月"
        '
        'LabelCell78
        '
        Me.LabelCell78.Location = New System.Drawing.Point(924, 1702)
        Me.LabelCell78.Name = "LabelCell78"
        Me.LabelCell78.Selectable = False
        Me.LabelCell78.Size = New System.Drawing.Size(23, 36)
        CellStyle168.BackColor = System.Drawing.Color.White
        CellStyle168.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle168.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell78.Style = CellStyle168
        Me.LabelCell78.TabIndex = 391
        Me.LabelCell78.TabStop = False
        Me.LabelCell78.Value = "円"
        '
        'TBChgShiharaiMoney1
        '
        Me.TBChgShiharaiMoney1.AllowDeleteToNull = True
        Me.TBChgShiharaiMoney1.AlternateText.DisplayZero.Text = "0"
        Me.TBChgShiharaiMoney1.AlternateText.Zero.Text = "0"
        Me.TBChgShiharaiMoney1.ExitOnArrowKey = True
        Me.TBChgShiharaiMoney1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMoney1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMoney1.HighlightText = True
        Me.TBChgShiharaiMoney1.Location = New System.Drawing.Point(754, 1702)
        Me.TBChgShiharaiMoney1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Both
        Me.TBChgShiharaiMoney1.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TBChgShiharaiMoney1.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TBChgShiharaiMoney1.Name = "TBChgShiharaiMoney1"
        Me.TBChgShiharaiMoney1.NegativeColor = System.Drawing.Color.Black
        Me.TBChgShiharaiMoney1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMoney1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((System.Windows.Forms.Keys.Enter Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.TBChgShiharaiMoney1.Size = New System.Drawing.Size(170, 36)
        Me.TBChgShiharaiMoney1.Spin.AllowSpin = False

    End Sub

End Class

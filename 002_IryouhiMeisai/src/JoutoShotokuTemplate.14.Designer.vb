Partial Public Class JoutoShotokuTemplate
    Inherits GrapeCity.Win.MultiRow.Template

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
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
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle35 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.TBChgShiyouMonth1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiyouMonth1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiyouMonth1.Spin.AllowSpin = False
        CellStyle15.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiyouMonth1.Style = CellStyle15
        Me.TBChgShiyouMonth1.TabIndex = 166
        Me.TBChgShiyouMonth1.Tag = "16"
        Me.TBChgShiyouMonth1.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiyouDay1
        '
        Me.TBChgShiyouDay1.AllowDeleteToNull = True
        Me.TBChgShiyouDay1.ExitOnArrowKey = True
        Me.TBChgShiyouDay1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiyouDay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiyouDay1.HighlightText = True
        Me.TBChgShiyouDay1.Location = New System.Drawing.Point(903, 1553)
        Me.TBChgShiyouDay1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiyouDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgShiyouDay1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiyouDay1.Name = "TBChgShiyouDay1"
        Me.TBChgShiyouDay1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiyouDay1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiyouDay1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiyouDay1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiyouDay1.Spin.AllowSpin = False
        CellStyle16.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiyouDay1.Style = CellStyle16
        Me.TBChgShiyouDay1.TabIndex = 167
        Me.TBChgShiyouDay1.Tag = "16"
        Me.TBChgShiyouDay1.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgKeiyakuYear2
        '
        Me.TBChgKeiyakuYear2.AllowDeleteToNull = True
        Me.TBChgKeiyakuYear2.ExitOnArrowKey = True
        Me.TBChgKeiyakuYear2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgKeiyakuYear2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgKeiyakuYear2.HighlightText = True
        Me.TBChgKeiyakuYear2.Location = New System.Drawing.Point(429, 1589)
        Me.TBChgKeiyakuYear2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgKeiyakuYear2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgKeiyakuYear2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgKeiyakuYear2.Name = "TBChgKeiyakuYear2"
        Me.TBChgKeiyakuYear2.PopUpCalculator.AllowPopUp = False
        Me.TBChgKeiyakuYear2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgKeiyakuYear2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgKeiyakuYear2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgKeiyakuYear2.Spin.AllowSpin = False
        CellStyle17.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgKeiyakuYear2.Style = CellStyle17
        Me.TBChgKeiyakuYear2.TabIndex = 173
        Me.TBChgKeiyakuYear2.Tag = "17"
        Me.TBChgKeiyakuYear2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgKeiyakuMonth2
        '
        Me.TBChgKeiyakuMonth2.AllowDeleteToNull = True
        Me.TBChgKeiyakuMonth2.ExitOnArrowKey = True
        Me.TBChgKeiyakuMonth2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgKeiyakuMonth2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgKeiyakuMonth2.HighlightText = True
        Me.TBChgKeiyakuMonth2.Location = New System.Drawing.Point(473, 1589)
        Me.TBChgKeiyakuMonth2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgKeiyakuMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgKeiyakuMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgKeiyakuMonth2.Name = "TBChgKeiyakuMonth2"
        Me.TBChgKeiyakuMonth2.PopUpCalculator.AllowPopUp = False
        Me.TBChgKeiyakuMonth2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgKeiyakuMonth2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgKeiyakuMonth2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgKeiyakuMonth2.Spin.AllowSpin = False
        CellStyle18.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgKeiyakuMonth2.Style = CellStyle18
        Me.TBChgKeiyakuMonth2.TabIndex = 174
        Me.TBChgKeiyakuMonth2.Tag = "17"
        Me.TBChgKeiyakuMonth2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgKeiyakuDay2
        '
        Me.TBChgKeiyakuDay2.AllowDeleteToNull = True
        Me.TBChgKeiyakuDay2.ExitOnArrowKey = True
        Me.TBChgKeiyakuDay2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgKeiyakuDay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgKeiyakuDay2.HighlightText = True
        Me.TBChgKeiyakuDay2.Location = New System.Drawing.Point(517, 1589)
        Me.TBChgKeiyakuDay2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgKeiyakuDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgKeiyakuDay2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgKeiyakuDay2.Name = "TBChgKeiyakuDay2"
        Me.TBChgKeiyakuDay2.PopUpCalculator.AllowPopUp = False
        Me.TBChgKeiyakuDay2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgKeiyakuDay2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgKeiyakuDay2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgKeiyakuDay2.Spin.AllowSpin = False
        CellStyle19.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgKeiyakuDay2.Style = CellStyle19
        Me.TBChgKeiyakuDay2.TabIndex = 175
        Me.TBChgKeiyakuDay2.Tag = "17"
        Me.TBChgKeiyakuDay2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShutokuYear2
        '
        Me.TBChgShutokuYear2.AllowDeleteToNull = True
        Me.TBChgShutokuYear2.ExitOnArrowKey = True
        Me.TBChgShutokuYear2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShutokuYear2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShutokuYear2.HighlightText = True
        Me.TBChgShutokuYear2.Location = New System.Drawing.Point(622, 1589)
        Me.TBChgShutokuYear2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShutokuYear2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgShutokuYear2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShutokuYear2.Name = "TBChgShutokuYear2"
        Me.TBChgShutokuYear2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShutokuYear2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShutokuYear2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShutokuYear2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShutokuYear2.Spin.AllowSpin = False
        CellStyle20.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShutokuYear2.Style = CellStyle20
        Me.TBChgShutokuYear2.TabIndex = 177
        Me.TBChgShutokuYear2.Tag = "18"
        Me.TBChgShutokuYear2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShutokuMonth2
        '
        Me.TBChgShutokuMonth2.AllowDeleteToNull = True
        Me.TBChgShutokuMonth2.ExitOnArrowKey = True
        Me.TBChgShutokuMonth2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShutokuMonth2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShutokuMonth2.HighlightText = True
        Me.TBChgShutokuMonth2.Location = New System.Drawing.Point(666, 1589)
        Me.TBChgShutokuMonth2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShutokuMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgShutokuMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShutokuMonth2.Name = "TBChgShutokuMonth2"
        Me.TBChgShutokuMonth2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShutokuMonth2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShutokuMonth2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShutokuMonth2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShutokuMonth2.Spin.AllowSpin = False
        CellStyle21.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShutokuMonth2.Style = CellStyle21
        Me.TBChgShutokuMonth2.TabIndex = 178
        Me.TBChgShutokuMonth2.Tag = "18"
        Me.TBChgShutokuMonth2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShutokuDay2
        '
        Me.TBChgShutokuDay2.AllowDeleteToNull = True
        Me.TBChgShutokuDay2.ExitOnArrowKey = True
        Me.TBChgShutokuDay2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShutokuDay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShutokuDay2.HighlightText = True
        Me.TBChgShutokuDay2.Location = New System.Drawing.Point(710, 1589)
        Me.TBChgShutokuDay2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShutokuDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgShutokuDay2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShutokuDay2.Name = "TBChgShutokuDay2"
        Me.TBChgShutokuDay2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShutokuDay2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShutokuDay2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShutokuDay2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShutokuDay2.Spin.AllowSpin = False
        CellStyle22.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShutokuDay2.Style = CellStyle22
        Me.TBChgShutokuDay2.TabIndex = 179
        Me.TBChgShutokuDay2.Tag = "18"
        Me.TBChgShutokuDay2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiyouYear2
        '
        Me.TBChgShiyouYear2.AllowDeleteToNull = True
        Me.TBChgShiyouYear2.ExitOnArrowKey = True
        Me.TBChgShiyouYear2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiyouYear2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiyouYear2.HighlightText = True
        Me.TBChgShiyouYear2.Location = New System.Drawing.Point(815, 1589)
        Me.TBChgShiyouYear2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiyouYear2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgShiyouYear2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiyouYear2.Name = "TBChgShiyouYear2"
        Me.TBChgShiyouYear2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiyouYear2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiyouYear2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiyouYear2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiyouYear2.Spin.AllowSpin = False
        CellStyle23.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiyouYear2.Style = CellStyle23
        Me.TBChgShiyouYear2.TabIndex = 181
        Me.TBChgShiyouYear2.Tag = "19"
        Me.TBChgShiyouYear2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiyouMonth2
        '
        Me.TBChgShiyouMonth2.AllowDeleteToNull = True
        Me.TBChgShiyouMonth2.ExitOnArrowKey = True
        Me.TBChgShiyouMonth2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiyouMonth2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiyouMonth2.HighlightText = True
        Me.TBChgShiyouMonth2.Location = New System.Drawing.Point(859, 1589)
        Me.TBChgShiyouMonth2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiyouMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgShiyouMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiyouMonth2.Name = "TBChgShiyouMonth2"
        Me.TBChgShiyouMonth2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiyouMonth2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiyouMonth2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiyouMonth2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiyouMonth2.Spin.AllowSpin = False
        CellStyle24.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiyouMonth2.Style = CellStyle24
        Me.TBChgShiyouMonth2.TabIndex = 182
        Me.TBChgShiyouMonth2.Tag = "19"
        Me.TBChgShiyouMonth2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiyouDay2
        '
        Me.TBChgShiyouDay2.AllowDeleteToNull = True
        Me.TBChgShiyouDay2.ExitOnArrowKey = True
        Me.TBChgShiyouDay2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiyouDay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiyouDay2.HighlightText = True
        Me.TBChgShiyouDay2.Location = New System.Drawing.Point(903, 1589)
        Me.TBChgShiyouDay2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiyouDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgShiyouDay2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiyouDay2.Name = "TBChgShiyouDay2"
        Me.TBChgShiyouDay2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiyouDay2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiyouDay2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiyouDay2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiyouDay2.Spin.AllowSpin = False
        CellStyle25.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiyouDay2.Style = CellStyle25
        Me.TBChgShiyouDay2.TabIndex = 183
        Me.TBChgShiyouDay2.Tag = "19"
        Me.TBChgShiyouDay2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiYear1
        '
        Me.TBChgShiharaiYear1.AllowDeleteToNull = True
        Me.TBChgShiharaiYear1.ExitOnArrowKey = True
        Me.TBChgShiharaiYear1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiYear1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiYear1.HighlightText = True
        Me.TBChgShiharaiYear1.Location = New System.Drawing.Point(622, 1702)
        Me.TBChgShiharaiYear1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiYear1.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgShiharaiYear1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiYear1.Name = "TBChgShiharaiYear1"
        Me.TBChgShiharaiYear1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiYear1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiYear1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiYear1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiYear1.Spin.AllowSpin = False
        CellStyle26.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiYear1.Style = CellStyle26
        Me.TBChgShiharaiYear1.TabIndex = 188
        Me.TBChgShiharaiYear1.Tag = "20"
        Me.TBChgShiharaiYear1.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiMonth1
        '
        Me.TBChgShiharaiMonth1.AllowDeleteToNull = True
        Me.TBChgShiharaiMonth1.ExitOnArrowKey = True
        Me.TBChgShiharaiMonth1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMonth1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMonth1.HighlightText = True
        Me.TBChgShiharaiMonth1.Location = New System.Drawing.Point(666, 1702)
        Me.TBChgShiharaiMonth1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgShiharaiMonth1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiMonth1.Name = "TBChgShiharaiMonth1"
        Me.TBChgShiharaiMonth1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMonth1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiMonth1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiMonth1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiMonth1.Spin.AllowSpin = False
        CellStyle27.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiMonth1.Style = CellStyle27
        Me.TBChgShiharaiMonth1.TabIndex = 189
        Me.TBChgShiharaiMonth1.Tag = "20"
        Me.TBChgShiharaiMonth1.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiDay1
        '
        Me.TBChgShiharaiDay1.AllowDeleteToNull = True
        Me.TBChgShiharaiDay1.ExitOnArrowKey = True
        Me.TBChgShiharaiDay1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiDay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiDay1.HighlightText = True
        Me.TBChgShiharaiDay1.Location = New System.Drawing.Point(710, 1702)
        Me.TBChgShiharaiDay1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgShiharaiDay1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiDay1.Name = "TBChgShiharaiDay1"
        Me.TBChgShiharaiDay1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiDay1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiDay1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiDay1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiDay1.Spin.AllowSpin = False
        CellStyle28.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiDay1.Style = CellStyle28
        Me.TBChgShiharaiDay1.TabIndex = 190
        Me.TBChgShiharaiDay1.Tag = "20"
        Me.TBChgShiharaiDay1.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiYear2
        '
        Me.TBChgShiharaiYear2.AllowDeleteToNull = True
        Me.TBChgShiharaiYear2.ExitOnArrowKey = True
        Me.TBChgShiharaiYear2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiYear2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiYear2.HighlightText = True
        Me.TBChgShiharaiYear2.Location = New System.Drawing.Point(622, 1738)
        Me.TBChgShiharaiYear2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiYear2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgShiharaiYear2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiYear2.Name = "TBChgShiharaiYear2"
        Me.TBChgShiharaiYear2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiYear2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiYear2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiYear2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiYear2.Spin.AllowSpin = False
        CellStyle29.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiYear2.Style = CellStyle29
        Me.TBChgShiharaiYear2.TabIndex = 196
        Me.TBChgShiharaiYear2.Tag = "21"
        Me.TBChgShiharaiYear2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiMonth2
        '
        Me.TBChgShiharaiMonth2.AllowDeleteToNull = True
        Me.TBChgShiharaiMonth2.ExitOnArrowKey = True
        Me.TBChgShiharaiMonth2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMonth2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMonth2.HighlightText = True
        Me.TBChgShiharaiMonth2.Location = New System.Drawing.Point(666, 1738)
        Me.TBChgShiharaiMonth2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgShiharaiMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiMonth2.Name = "TBChgShiharaiMonth2"
        Me.TBChgShiharaiMonth2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMonth2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiMonth2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiMonth2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiMonth2.Spin.AllowSpin = False
        CellStyle30.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiMonth2.Style = CellStyle30
        Me.TBChgShiharaiMonth2.TabIndex = 197
        Me.TBChgShiharaiMonth2.Tag = "21"
        Me.TBChgShiharaiMonth2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiDay2
        '
        Me.TBChgShiharaiDay2.AllowDeleteToNull = True
        Me.TBChgShiharaiDay2.ExitOnArrowKey = True
        Me.TBChgShiharaiDay2.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiDay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiDay2.HighlightText = True
        Me.TBChgShiharaiDay2.Location = New System.Drawing.Point(710, 1738)
        Me.TBChgShiharaiDay2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgShiharaiDay2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiDay2.Name = "TBChgShiharaiDay2"
        Me.TBChgShiharaiDay2.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiDay2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiDay2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiDay2.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiDay2.Spin.AllowSpin = False
        CellStyle31.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiDay2.Style = CellStyle31
        Me.TBChgShiharaiDay2.TabIndex = 198
        Me.TBChgShiharaiDay2.Tag = "21"
        Me.TBChgShiharaiDay2.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiYear3
        '
        Me.TBChgShiharaiYear3.AllowDeleteToNull = True
        Me.TBChgShiharaiYear3.ExitOnArrowKey = True
        Me.TBChgShiharaiYear3.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiYear3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiYear3.HighlightText = True
        Me.TBChgShiharaiYear3.Location = New System.Drawing.Point(622, 1774)
        Me.TBChgShiharaiYear3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiYear3.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgShiharaiYear3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiYear3.Name = "TBChgShiharaiYear3"
        Me.TBChgShiharaiYear3.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiYear3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiYear3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiYear3.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiYear3.Spin.AllowSpin = False
        CellStyle32.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiYear3.Style = CellStyle32
        Me.TBChgShiharaiYear3.TabIndex = 204
        Me.TBChgShiharaiYear3.Tag = "22"
        Me.TBChgShiharaiYear3.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiMonth3
        '
        Me.TBChgShiharaiMonth3.AllowDeleteToNull = True
        Me.TBChgShiharaiMonth3.ExitOnArrowKey = True
        Me.TBChgShiharaiMonth3.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMonth3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMonth3.HighlightText = True
        Me.TBChgShiharaiMonth3.Location = New System.Drawing.Point(666, 1774)
        Me.TBChgShiharaiMonth3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiMonth3.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgShiharaiMonth3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiMonth3.Name = "TBChgShiharaiMonth3"
        Me.TBChgShiharaiMonth3.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMonth3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiMonth3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiMonth3.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiMonth3.Spin.AllowSpin = False
        CellStyle33.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiMonth3.Style = CellStyle33
        Me.TBChgShiharaiMonth3.TabIndex = 205
        Me.TBChgShiharaiMonth3.Tag = "22"
        Me.TBChgShiharaiMonth3.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiDay3
        '
        Me.TBChgShiharaiDay3.AllowDeleteToNull = True
        Me.TBChgShiharaiDay3.ExitOnArrowKey = True
        Me.TBChgShiharaiDay3.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiDay3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiDay3.HighlightText = True
        Me.TBChgShiharaiDay3.Location = New System.Drawing.Point(710, 1774)
        Me.TBChgShiharaiDay3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiDay3.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgShiharaiDay3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiDay3.Name = "TBChgShiharaiDay3"
        Me.TBChgShiharaiDay3.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiDay3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiDay3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiDay3.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiDay3.Spin.AllowSpin = False
        CellStyle34.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiDay3.Style = CellStyle34
        Me.TBChgShiharaiDay3.TabIndex = 206
        Me.TBChgShiharaiDay3.Tag = "22"
        Me.TBChgShiharaiDay3.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiYear4
        '
        Me.TBChgShiharaiYear4.AllowDeleteToNull = True
        Me.TBChgShiharaiYear4.ExitOnArrowKey = True
        Me.TBChgShiharaiYear4.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiYear4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiYear4.HighlightText = True
        Me.TBChgShiharaiYear4.Location = New System.Drawing.Point(622, 1810)
        Me.TBChgShiharaiYear4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiYear4.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgShiharaiYear4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiYear4.Name = "TBChgShiharaiYear4"
        Me.TBChgShiharaiYear4.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiYear4.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiYear4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiYear4.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiYear4.Spin.AllowSpin = False
        CellStyle35.TextAlign = CType(64, GrapeCity.Win.MultiRow.MultiRowContentAlignment)
        Me.TBChgShiharaiYear4.Style = CellStyle35
        Me.TBChgShiharaiYear4.TabIndex = 212
        Me.TBChgShiharaiYear4.Tag = "23"
        Me.TBChgShiharaiYear4.ValueSign = Global.GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'TBChgShiharaiMonth4
        '
        Me.TBChgShiharaiMonth4.AllowDeleteToNull = True
        Me.TBChgShiharaiMonth4.ExitOnArrowKey = True
        Me.TBChgShiharaiMonth4.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiMonth4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiMonth4.HighlightText = True
        Me.TBChgShiharaiMonth4.Location = New System.Drawing.Point(666, 1810)
        Me.TBChgShiharaiMonth4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSettings
        Me.TBChgShiharaiMonth4.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgShiharaiMonth4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiMonth4.Name = "TBChgShiharaiMonth4"
        Me.TBChgShiharaiMonth4.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiMonth4.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ToEven
        Me.TBChgShiharaiMonth4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiMonth4.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiMonth4.Spin.AllowSpin = False
    End Sub

End Class

Partial Public Class JoutoShotokuTemplate
    Inherits GrapeCity.Win.MultiRow.Template

    '''<summary>
    '''デザイナー サポートに必要なメソッドです。 
    '''このメソッドの内容をコード エディターで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Dim CellStyle97 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle98 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle99 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle100 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle101 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle102 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle103 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle104 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle105 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle106 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle107 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle108 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle109 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle110 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle111 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle112 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle114 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle116 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border39 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle117 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle118 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border40 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JoutoShotokuTemplate))
        Dim CellStyle119 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle120 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border41 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle115 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border42 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle121 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle97.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShiharaiMonth4.Style = CellStyle97
        Me.TBChgShiharaiMonth4.TabIndex = 213
        Me.TBChgShiharaiMonth4.Tag = "23"
        Me.TBChgShiharaiMonth4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBChgShiharaiDay4
        '
        Me.TBChgShiharaiDay4.AllowDeleteToNull = True
        Me.TBChgShiharaiDay4.ExitOnArrowKey = True
        Me.TBChgShiharaiDay4.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiharaiDay4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiharaiDay4.HighlightText = True
        Me.TBChgShiharaiDay4.Location = New System.Drawing.Point(710, 1810)
        Me.TBChgShiharaiDay4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBChgShiharaiDay4.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgShiharaiDay4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiharaiDay4.Name = "TBChgShiharaiDay4"
        Me.TBChgShiharaiDay4.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiharaiDay4.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBChgShiharaiDay4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiharaiDay4.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiharaiDay4.Spin.AllowSpin = False
        CellStyle98.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShiharaiDay4.Style = CellStyle98
        Me.TBChgShiharaiDay4.TabIndex = 214
        Me.TBChgShiharaiDay4.Tag = "23"
        Me.TBChgShiharaiDay4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc1ShortUpJo1
        '
        Me.TBCalc1ShortUpJo1.AllowDeleteToNull = True
        Me.TBCalc1ShortUpJo1.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc1ShortUpJo1.AlternateText.Zero.Text = "0"
        Me.TBCalc1ShortUpJo1.ExitOnArrowKey = True
        Me.TBCalc1ShortUpJo1.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc1ShortUpJo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc1ShortUpJo1.HighlightText = True
        Me.TBCalc1ShortUpJo1.Location = New System.Drawing.Point(102, 1155)
        Me.TBCalc1ShortUpJo1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc1ShortUpJo1.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TBCalc1ShortUpJo1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc1ShortUpJo1.Name = "TBCalc1ShortUpJo1"
        Me.TBCalc1ShortUpJo1.PopUpCalculator.AllowPopUp = False
        Me.TBCalc1ShortUpJo1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc1ShortUpJo1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc1ShortUpJo1.Size = New System.Drawing.Size(27, 36)
        Me.TBCalc1ShortUpJo1.Spin.AllowSpin = False
        CellStyle99.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc1ShortUpJo1.Style = CellStyle99
        Me.TBCalc1ShortUpJo1.TabIndex = 118
        Me.TBCalc1ShortUpJo1.Tag = "13"
        Me.TBCalc1ShortUpJo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc1ShortUpJo2
        '
        Me.TBCalc1ShortUpJo2.AllowDeleteToNull = True
        Me.TBCalc1ShortUpJo2.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc1ShortUpJo2.AlternateText.Zero.Text = "0"
        Me.TBCalc1ShortUpJo2.ExitOnArrowKey = True
        Me.TBCalc1ShortUpJo2.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc1ShortUpJo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc1ShortUpJo2.HighlightText = True
        Me.TBCalc1ShortUpJo2.Location = New System.Drawing.Point(152, 1155)
        Me.TBCalc1ShortUpJo2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc1ShortUpJo2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBCalc1ShortUpJo2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc1ShortUpJo2.Name = "TBCalc1ShortUpJo2"
        Me.TBCalc1ShortUpJo2.PopUpCalculator.AllowPopUp = False
        Me.TBCalc1ShortUpJo2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc1ShortUpJo2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc1ShortUpJo2.Size = New System.Drawing.Size(20, 36)
        Me.TBCalc1ShortUpJo2.Spin.AllowSpin = False
        CellStyle100.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc1ShortUpJo2.Style = CellStyle100
        Me.TBCalc1ShortUpJo2.TabIndex = 119
        Me.TBCalc1ShortUpJo2.Tag = "13"
        Me.TBCalc1ShortUpJo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc1ShortDownJo1
        '
        Me.TBCalc1ShortDownJo1.AllowDeleteToNull = True
        Me.TBCalc1ShortDownJo1.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc1ShortDownJo1.AlternateText.Zero.Text = "0"
        Me.TBCalc1ShortDownJo1.ExitOnArrowKey = True
        Me.TBCalc1ShortDownJo1.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc1ShortDownJo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc1ShortDownJo1.HighlightText = True
        Me.TBCalc1ShortDownJo1.Location = New System.Drawing.Point(102, 1190)
        Me.TBCalc1ShortDownJo1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc1ShortDownJo1.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TBCalc1ShortDownJo1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc1ShortDownJo1.Name = "TBCalc1ShortDownJo1"
        Me.TBCalc1ShortDownJo1.PopUpCalculator.AllowPopUp = False
        Me.TBCalc1ShortDownJo1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc1ShortDownJo1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc1ShortDownJo1.Size = New System.Drawing.Size(27, 36)
        Me.TBCalc1ShortDownJo1.Spin.AllowSpin = False
        CellStyle101.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc1ShortDownJo1.Style = CellStyle101
        Me.TBCalc1ShortDownJo1.TabIndex = 120
        Me.TBCalc1ShortDownJo1.Tag = "13"
        Me.TBCalc1ShortDownJo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc1ShortDownJo2
        '
        Me.TBCalc1ShortDownJo2.AllowDeleteToNull = True
        Me.TBCalc1ShortDownJo2.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc1ShortDownJo2.AlternateText.Zero.Text = "0"
        Me.TBCalc1ShortDownJo2.ExitOnArrowKey = True
        Me.TBCalc1ShortDownJo2.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc1ShortDownJo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc1ShortDownJo2.HighlightText = True
        Me.TBCalc1ShortDownJo2.Location = New System.Drawing.Point(152, 1190)
        Me.TBCalc1ShortDownJo2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc1ShortDownJo2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBCalc1ShortDownJo2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc1ShortDownJo2.Name = "TBCalc1ShortDownJo2"
        Me.TBCalc1ShortDownJo2.PopUpCalculator.AllowPopUp = False
        Me.TBCalc1ShortDownJo2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc1ShortDownJo2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc1ShortDownJo2.Size = New System.Drawing.Size(20, 36)
        Me.TBCalc1ShortDownJo2.Spin.AllowSpin = False
        CellStyle102.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc1ShortDownJo2.Style = CellStyle102
        Me.TBCalc1ShortDownJo2.TabIndex = 121
        Me.TBCalc1ShortDownJo2.Tag = "13"
        Me.TBCalc1ShortDownJo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc1LongUpJo1
        '
        Me.TBCalc1LongUpJo1.AllowDeleteToNull = True
        Me.TBCalc1LongUpJo1.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc1LongUpJo1.AlternateText.Zero.Text = "0"
        Me.TBCalc1LongUpJo1.ExitOnArrowKey = True
        Me.TBCalc1LongUpJo1.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc1LongUpJo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc1LongUpJo1.HighlightText = True
        Me.TBCalc1LongUpJo1.Location = New System.Drawing.Point(102, 1226)
        Me.TBCalc1LongUpJo1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc1LongUpJo1.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TBCalc1LongUpJo1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc1LongUpJo1.Name = "TBCalc1LongUpJo1"
        Me.TBCalc1LongUpJo1.PopUpCalculator.AllowPopUp = False
        Me.TBCalc1LongUpJo1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc1LongUpJo1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc1LongUpJo1.Size = New System.Drawing.Size(27, 36)
        Me.TBCalc1LongUpJo1.Spin.AllowSpin = False
        CellStyle103.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc1LongUpJo1.Style = CellStyle103
        Me.TBCalc1LongUpJo1.TabIndex = 136
        Me.TBCalc1LongUpJo1.Tag = "13"
        Me.TBCalc1LongUpJo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc1LongUpJo2
        '
        Me.TBCalc1LongUpJo2.AllowDeleteToNull = True
        Me.TBCalc1LongUpJo2.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc1LongUpJo2.AlternateText.Zero.Text = "0"
        Me.TBCalc1LongUpJo2.ExitOnArrowKey = True
        Me.TBCalc1LongUpJo2.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc1LongUpJo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc1LongUpJo2.HighlightText = True
        Me.TBCalc1LongUpJo2.Location = New System.Drawing.Point(152, 1226)
        Me.TBCalc1LongUpJo2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc1LongUpJo2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBCalc1LongUpJo2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc1LongUpJo2.Name = "TBCalc1LongUpJo2"
        Me.TBCalc1LongUpJo2.PopUpCalculator.AllowPopUp = False
        Me.TBCalc1LongUpJo2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc1LongUpJo2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc1LongUpJo2.Size = New System.Drawing.Size(20, 36)
        Me.TBCalc1LongUpJo2.Spin.AllowSpin = False
        CellStyle104.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc1LongUpJo2.Style = CellStyle104
        Me.TBCalc1LongUpJo2.TabIndex = 137
        Me.TBCalc1LongUpJo2.Tag = "13"
        Me.TBCalc1LongUpJo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc1LongDownJo1
        '
        Me.TBCalc1LongDownJo1.AllowDeleteToNull = True
        Me.TBCalc1LongDownJo1.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc1LongDownJo1.AlternateText.Zero.Text = "0"
        Me.TBCalc1LongDownJo1.ExitOnArrowKey = True
        Me.TBCalc1LongDownJo1.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc1LongDownJo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc1LongDownJo1.HighlightText = True
        Me.TBCalc1LongDownJo1.Location = New System.Drawing.Point(102, 1261)
        Me.TBCalc1LongDownJo1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc1LongDownJo1.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TBCalc1LongDownJo1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc1LongDownJo1.Name = "TBCalc1LongDownJo1"
        Me.TBCalc1LongDownJo1.PopUpCalculator.AllowPopUp = False
        Me.TBCalc1LongDownJo1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc1LongDownJo1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc1LongDownJo1.Size = New System.Drawing.Size(27, 36)
        Me.TBCalc1LongDownJo1.Spin.AllowSpin = False
        CellStyle105.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc1LongDownJo1.Style = CellStyle105
        Me.TBCalc1LongDownJo1.TabIndex = 138
        Me.TBCalc1LongDownJo1.Tag = "13"
        Me.TBCalc1LongDownJo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc1LongDownJo2
        '
        Me.TBCalc1LongDownJo2.AllowDeleteToNull = True
        Me.TBCalc1LongDownJo2.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc1LongDownJo2.AlternateText.Zero.Text = "0"
        Me.TBCalc1LongDownJo2.ExitOnArrowKey = True
        Me.TBCalc1LongDownJo2.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc1LongDownJo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc1LongDownJo2.HighlightText = True
        Me.TBCalc1LongDownJo2.Location = New System.Drawing.Point(152, 1261)
        Me.TBCalc1LongDownJo2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc1LongDownJo2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBCalc1LongDownJo2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc1LongDownJo2.Name = "TBCalc1LongDownJo2"
        Me.TBCalc1LongDownJo2.PopUpCalculator.AllowPopUp = False
        Me.TBCalc1LongDownJo2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc1LongDownJo2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc1LongDownJo2.Size = New System.Drawing.Size(20, 36)
        Me.TBCalc1LongDownJo2.Spin.AllowSpin = False
        CellStyle106.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc1LongDownJo2.Style = CellStyle106
        Me.TBCalc1LongDownJo2.TabIndex = 139
        Me.TBCalc1LongDownJo2.Tag = "13"
        Me.TBCalc1LongDownJo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc2JigyoUpJo1
        '
        Me.TBCalc2JigyoUpJo1.AllowDeleteToNull = True
        Me.TBCalc2JigyoUpJo1.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc2JigyoUpJo1.AlternateText.Zero.Text = "0"
        Me.TBCalc2JigyoUpJo1.ExitOnArrowKey = True
        Me.TBCalc2JigyoUpJo1.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc2JigyoUpJo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc2JigyoUpJo1.HighlightText = True
        Me.TBCalc2JigyoUpJo1.Location = New System.Drawing.Point(151, 2066)
        Me.TBCalc2JigyoUpJo1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc2JigyoUpJo1.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TBCalc2JigyoUpJo1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc2JigyoUpJo1.Name = "TBCalc2JigyoUpJo1"
        Me.TBCalc2JigyoUpJo1.PopUpCalculator.AllowPopUp = False
        Me.TBCalc2JigyoUpJo1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc2JigyoUpJo1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc2JigyoUpJo1.Size = New System.Drawing.Size(27, 26)
        Me.TBCalc2JigyoUpJo1.Spin.AllowSpin = False
        CellStyle107.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc2JigyoUpJo1.Style = CellStyle107
        Me.TBCalc2JigyoUpJo1.TabIndex = 218
        Me.TBCalc2JigyoUpJo1.Tag = "13"
        Me.TBCalc2JigyoUpJo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc2JigyoUpJo2
        '
        Me.TBCalc2JigyoUpJo2.AllowDeleteToNull = True
        Me.TBCalc2JigyoUpJo2.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc2JigyoUpJo2.AlternateText.Zero.Text = "0"
        Me.TBCalc2JigyoUpJo2.ExitOnArrowKey = True
        Me.TBCalc2JigyoUpJo2.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc2JigyoUpJo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc2JigyoUpJo2.HighlightText = True
        Me.TBCalc2JigyoUpJo2.Location = New System.Drawing.Point(212, 2066)
        Me.TBCalc2JigyoUpJo2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc2JigyoUpJo2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBCalc2JigyoUpJo2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc2JigyoUpJo2.Name = "TBCalc2JigyoUpJo2"
        Me.TBCalc2JigyoUpJo2.PopUpCalculator.AllowPopUp = False
        Me.TBCalc2JigyoUpJo2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc2JigyoUpJo2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc2JigyoUpJo2.Size = New System.Drawing.Size(20, 26)
        Me.TBCalc2JigyoUpJo2.Spin.AllowSpin = False
        CellStyle108.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc2JigyoUpJo2.Style = CellStyle108
        Me.TBCalc2JigyoUpJo2.TabIndex = 219
        Me.TBCalc2JigyoUpJo2.Tag = "13"
        Me.TBCalc2JigyoUpJo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc2JigyoDownJo1
        '
        Me.TBCalc2JigyoDownJo1.AllowDeleteToNull = True
        Me.TBCalc2JigyoDownJo1.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc2JigyoDownJo1.AlternateText.Zero.Text = "0"
        Me.TBCalc2JigyoDownJo1.ExitOnArrowKey = True
        Me.TBCalc2JigyoDownJo1.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc2JigyoDownJo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc2JigyoDownJo1.HighlightText = True
        Me.TBCalc2JigyoDownJo1.Location = New System.Drawing.Point(151, 2092)
        Me.TBCalc2JigyoDownJo1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc2JigyoDownJo1.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TBCalc2JigyoDownJo1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc2JigyoDownJo1.Name = "TBCalc2JigyoDownJo1"
        Me.TBCalc2JigyoDownJo1.PopUpCalculator.AllowPopUp = False
        Me.TBCalc2JigyoDownJo1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc2JigyoDownJo1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc2JigyoDownJo1.Size = New System.Drawing.Size(27, 26)
        Me.TBCalc2JigyoDownJo1.Spin.AllowSpin = False
        CellStyle109.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc2JigyoDownJo1.Style = CellStyle109
        Me.TBCalc2JigyoDownJo1.TabIndex = 220
        Me.TBCalc2JigyoDownJo1.Tag = "13"
        Me.TBCalc2JigyoDownJo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc2JigyoDownJo2
        '
        Me.TBCalc2JigyoDownJo2.AllowDeleteToNull = True
        Me.TBCalc2JigyoDownJo2.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc2JigyoDownJo2.AlternateText.Zero.Text = "0"
        Me.TBCalc2JigyoDownJo2.ExitOnArrowKey = True
        Me.TBCalc2JigyoDownJo2.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc2JigyoDownJo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc2JigyoDownJo2.HighlightText = True
        Me.TBCalc2JigyoDownJo2.Location = New System.Drawing.Point(212, 2092)
        Me.TBCalc2JigyoDownJo2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc2JigyoDownJo2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBCalc2JigyoDownJo2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc2JigyoDownJo2.Name = "TBCalc2JigyoDownJo2"
        Me.TBCalc2JigyoDownJo2.PopUpCalculator.AllowPopUp = False
        Me.TBCalc2JigyoDownJo2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc2JigyoDownJo2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc2JigyoDownJo2.Size = New System.Drawing.Size(20, 26)
        Me.TBCalc2JigyoDownJo2.Spin.AllowSpin = False
        CellStyle110.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc2JigyoDownJo2.Style = CellStyle110
        Me.TBCalc2JigyoDownJo2.TabIndex = 221
        Me.TBCalc2JigyoDownJo2.Tag = "13"
        Me.TBCalc2JigyoDownJo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc2KoteiUpJo1
        '
        Me.TBCalc2KoteiUpJo1.AllowDeleteToNull = True
        Me.TBCalc2KoteiUpJo1.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc2KoteiUpJo1.AlternateText.Zero.Text = "0"
        Me.TBCalc2KoteiUpJo1.ExitOnArrowKey = True
        Me.TBCalc2KoteiUpJo1.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc2KoteiUpJo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc2KoteiUpJo1.HighlightText = True
        Me.TBCalc2KoteiUpJo1.Location = New System.Drawing.Point(174, 2199)
        Me.TBCalc2KoteiUpJo1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc2KoteiUpJo1.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TBCalc2KoteiUpJo1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc2KoteiUpJo1.Name = "TBCalc2KoteiUpJo1"
        Me.TBCalc2KoteiUpJo1.PopUpCalculator.AllowPopUp = False
        Me.TBCalc2KoteiUpJo1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc2KoteiUpJo1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc2KoteiUpJo1.Size = New System.Drawing.Size(27, 26)
        Me.TBCalc2KoteiUpJo1.Spin.AllowSpin = False
        CellStyle111.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc2KoteiUpJo1.Style = CellStyle111
        Me.TBCalc2KoteiUpJo1.TabIndex = 232
        Me.TBCalc2KoteiUpJo1.Tag = "13"
        Me.TBCalc2KoteiUpJo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'TBCalc2KoteiDownJo2
        '
        Me.TBCalc2KoteiDownJo2.AllowDeleteToNull = True
        Me.TBCalc2KoteiDownJo2.AlternateText.DisplayZero.Text = "0"
        Me.TBCalc2KoteiDownJo2.AlternateText.Zero.Text = "0"
        Me.TBCalc2KoteiDownJo2.ExitOnArrowKey = True
        Me.TBCalc2KoteiDownJo2.Fields.DecimalPart.MaxDigits = 0
        Me.TBCalc2KoteiDownJo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBCalc2KoteiDownJo2.HighlightText = True
        Me.TBCalc2KoteiDownJo2.Location = New System.Drawing.Point(174, 2225)
        Me.TBCalc2KoteiDownJo2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AutoCorrect
        Me.TBCalc2KoteiDownJo2.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TBCalc2KoteiDownJo2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBCalc2KoteiDownJo2.Name = "TBCalc2KoteiDownJo2"
        Me.TBCalc2KoteiDownJo2.PopUpCalculator.AllowPopUp = False
        Me.TBCalc2KoteiDownJo2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.Round
        Me.TBCalc2KoteiDownJo2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBCalc2KoteiDownJo2.Size = New System.Drawing.Size(27, 26)
        Me.TBCalc2KoteiDownJo2.Spin.AllowSpin = False
        CellStyle112.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBCalc2KoteiDownJo2.Style = CellStyle112
        Me.TBCalc2KoteiDownJo2.TabIndex = 233
        Me.TBCalc2KoteiDownJo2.Tag = "13"
        Me.TBCalc2KoteiDownJo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'LabelCell105
        '
        Me.LabelCell105.Location = New System.Drawing.Point(924, 314)
        Me.LabelCell105.Name = "LabelCell105"
        Me.LabelCell105.Selectable = False
        Me.LabelCell105.Size = New System.Drawing.Size(23, 129)
        CellStyle114.BackColor = System.Drawing.Color.White
        CellStyle114.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle114.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell105.Style = CellStyle114
        Me.LabelCell105.TabIndex = 522
        Me.LabelCell105.TabStop = False
        Me.LabelCell105.Value = "円"
        '
        'TBOther
        '
        Me.TBOther.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.TBOther.AutoComplete.HighlightMatchedText = True
        Me.TBOther.AutoComplete.HighlightStyle.BackColor = System.Drawing.Color.Yellow
        Me.TBOther.AutoComplete.MatchingMode = GrapeCity.Win.Editors.AutoCompleteMatchingMode.Contains
        Me.TBOther.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TBOther.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TBOther.ExitOnArrowKey = True
        Me.TBOther.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBOther.HighlightText = True
        Me.TBOther.Location = New System.Drawing.Point(119, 410)
        Me.TBOther.MaxLength = 24
        Me.TBOther.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.TBOther.Name = "TBOther"
        Me.TBOther.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.TBOther.Size = New System.Drawing.Size(115, 15)
        CellStyle116.Border = Border39
        CellStyle116.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TBOther.Style = CellStyle116
        Me.TBOther.TabIndex = 33
        Me.TBOther.Tag = "moji"
        '
        'LBDaikinMiYotei
        '
        Me.LBDaikinMiYotei.Location = New System.Drawing.Point(360, 418)
        Me.LBDaikinMiYotei.Name = "LBDaikinMiYotei"
        Me.LBDaikinMiYotei.Selectable = False
        Me.LBDaikinMiYotei.Size = New System.Drawing.Size(244, 16)
        CellStyle117.BackColor = System.Drawing.Color.White
        CellStyle117.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle117.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LBDaikinMiYotei.Style = CellStyle117
        Me.LBDaikinMiYotei.TabIndex = 523
        Me.LBDaikinMiYotei.TabStop = False
        Me.LBDaikinMiYotei.Value = "（予定）"
        '
        'LabelCell106
        '
        Me.LabelCell106.Location = New System.Drawing.Point(12, 1302)
        Me.LabelCell106.Name = "LabelCell106"
        Me.LabelCell106.Selectable = False
        Me.LabelCell106.Size = New System.Drawing.Size(845, 20)
        CellStyle118.BackColor = System.Drawing.Color.White
        CellStyle118.Border = Border40
        Me.LabelCell106.Style = CellStyle118
        Me.LabelCell106.TabIndex = 524
        Me.LabelCell106.TabStop = False
        Me.LabelCell106.Value = resources.GetString("LabelCell106.Value")
        '
        'LabelCell107
        '
        Me.LabelCell107.Location = New System.Drawing.Point(782, 314)
        Me.LabelCell107.Name = "LabelCell107"
        Me.LabelCell107.Selectable = False
        Me.LabelCell107.Size = New System.Drawing.Size(22, 129)
        CellStyle119.BackColor = System.Drawing.Color.White
        CellStyle119.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle119.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell107.Style = CellStyle119
        Me.LabelCell107.TabIndex = 525
        Me.LabelCell107.TabStop = False
        Me.LabelCell107.Value = "①"
        '
        'LabelCell1
        '
        Me.LabelCell1.Location = New System.Drawing.Point(12, 1399)
        Me.LabelCell1.Name = "LabelCell1"
        Me.LabelCell1.Selectable = False
        Me.LabelCell1.Size = New System.Drawing.Size(920, 50)
        CellStyle120.BackColor = System.Drawing.Color.White
        CellStyle120.Border = Border41
        CellStyle120.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.LabelCell1.Style = CellStyle120
        Me.LabelCell1.TabIndex = 526
        Me.LabelCell1.TabStop = False
        Me.LabelCell1.Value = "※　買換え（交換・代替）の特例の適用を受けた場合、買換（交換・代替）資産として取得された（される）資産を将来譲渡したときの取得費やその資産が業務用資産" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　であるときの減価償却費の額の計算は、その資産の実際の取得価格ではなく、譲渡（売却）された資産から引き継がれた取得価格を基に一定の計算をすることにな" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　りますので、ご注意ください。"
        '
        'ColumnHeadersDefaultHeaderCellStyle
        '
        CellStyle115.BackColor = System.Drawing.Color.LightCyan
        Border42.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CellStyle115.Border = Border42
        CellStyle115.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        CellStyle115.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle115.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle115
        Me.Height = 2706
        '
        'RowsDefaultCellStyle
        '
        CellStyle121.BackColor = System.Drawing.Color.LightYellow
        CellStyle121.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle121.Font = New System.Drawing.Font("MS UI Gothic", 13.33333!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        CellStyle121.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle121.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.RowsDefaultCellStyle = CellStyle121
        Me.Width = 960
    End Sub

End Class

Partial Class JoutoShotokuTemplate
    Inherits GrapeCity.Win.MultiRow.Template

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim CellStyle33 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle35 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle36 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle37 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle38 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle39 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle40 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle41 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle42 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle43 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle44 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle45 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle46 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle47 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle48 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle49 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle50 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle51 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle52 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle53 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle54 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.TBBuyYear3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBBuyYear3.HighlightText = True
        Me.TBBuyYear3.Location = New System.Drawing.Point(672, 643)
        Me.TBBuyYear3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBBuyYear3.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBBuyYear3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBBuyYear3.Name = "TBBuyYear3"
        Me.TBBuyYear3.PopUpCalculator.AllowPopUp = False
        Me.TBBuyYear3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBBuyYear3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBBuyYear3.Size = New System.Drawing.Size(22, 36)
        Me.TBBuyYear3.Spin.AllowSpin = False
        CellStyle33.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBBuyYear3.Style = CellStyle33
        Me.TBBuyYear3.TabIndex = 74
        Me.TBBuyYear3.Tag = "9"
        Me.TBBuyYear3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBBuyMonth3
        '
        Me.TBBuyMonth3.AllowDeleteToNull = True
        Me.TBBuyMonth3.ExitOnArrowKey = True
        Me.TBBuyMonth3.Fields.DecimalPart.MaxDigits = 0
        Me.TBBuyMonth3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBBuyMonth3.HighlightText = True
        Me.TBBuyMonth3.Location = New System.Drawing.Point(716, 643)
        Me.TBBuyMonth3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBBuyMonth3.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBBuyMonth3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBBuyMonth3.Name = "TBBuyMonth3"
        Me.TBBuyMonth3.PopUpCalculator.AllowPopUp = False
        Me.TBBuyMonth3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBBuyMonth3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBBuyMonth3.Size = New System.Drawing.Size(22, 36)
        Me.TBBuyMonth3.Spin.AllowSpin = False
        CellStyle34.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBBuyMonth3.Style = CellStyle34
        Me.TBBuyMonth3.TabIndex = 75
        Me.TBBuyMonth3.Tag = "9"
        Me.TBBuyMonth3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBBuyDay3
        '
        Me.TBBuyDay3.AllowDeleteToNull = True
        Me.TBBuyDay3.ExitOnArrowKey = True
        Me.TBBuyDay3.Fields.DecimalPart.MaxDigits = 0
        Me.TBBuyDay3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBBuyDay3.HighlightText = True
        Me.TBBuyDay3.Location = New System.Drawing.Point(760, 643)
        Me.TBBuyDay3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBBuyDay3.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBBuyDay3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBBuyDay3.Name = "TBBuyDay3"
        Me.TBBuyDay3.PopUpCalculator.AllowPopUp = False
        Me.TBBuyDay3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBBuyDay3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBBuyDay3.Size = New System.Drawing.Size(22, 36)
        Me.TBBuyDay3.Spin.AllowSpin = False
        CellStyle35.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBBuyDay3.Style = CellStyle35
        Me.TBBuyDay3.TabIndex = 76
        Me.TBBuyDay3.Tag = "9"
        Me.TBBuyDay3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBBuyYear4
        '
        Me.TBBuyYear4.AllowDeleteToNull = True
        Me.TBBuyYear4.ExitOnArrowKey = True
        Me.TBBuyYear4.Fields.DecimalPart.MaxDigits = 0
        Me.TBBuyYear4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBBuyYear4.HighlightText = True
        Me.TBBuyYear4.Location = New System.Drawing.Point(672, 679)
        Me.TBBuyYear4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBBuyYear4.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBBuyYear4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBBuyYear4.Name = "TBBuyYear4"
        Me.TBBuyYear4.PopUpCalculator.AllowPopUp = False
        Me.TBBuyYear4.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBBuyYear4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBBuyYear4.Size = New System.Drawing.Size(22, 36)
        Me.TBBuyYear4.Spin.AllowSpin = False
        CellStyle36.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBBuyYear4.Style = CellStyle36
        Me.TBBuyYear4.TabIndex = 82
        Me.TBBuyYear4.Tag = "10"
        Me.TBBuyYear4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBBuyMonth4
        '
        Me.TBBuyMonth4.AllowDeleteToNull = True
        Me.TBBuyMonth4.ExitOnArrowKey = True
        Me.TBBuyMonth4.Fields.DecimalPart.MaxDigits = 0
        Me.TBBuyMonth4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBBuyMonth4.HighlightText = True
        Me.TBBuyMonth4.Location = New System.Drawing.Point(716, 679)
        Me.TBBuyMonth4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBBuyMonth4.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBBuyMonth4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBBuyMonth4.Name = "TBBuyMonth4"
        Me.TBBuyMonth4.PopUpCalculator.AllowPopUp = False
        Me.TBBuyMonth4.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBBuyMonth4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBBuyMonth4.Size = New System.Drawing.Size(22, 36)
        Me.TBBuyMonth4.Spin.AllowSpin = False
        CellStyle37.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBBuyMonth4.Style = CellStyle37
        Me.TBBuyMonth4.TabIndex = 83
        Me.TBBuyMonth4.Tag = "10"
        Me.TBBuyMonth4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBBuyDay4
        '
        Me.TBBuyDay4.AllowDeleteToNull = True
        Me.TBBuyDay4.ExitOnArrowKey = True
        Me.TBBuyDay4.Fields.DecimalPart.MaxDigits = 0
        Me.TBBuyDay4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBBuyDay4.HighlightText = True
        Me.TBBuyDay4.Location = New System.Drawing.Point(760, 679)
        Me.TBBuyDay4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBBuyDay4.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBBuyDay4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBBuyDay4.Name = "TBBuyDay4"
        Me.TBBuyDay4.PopUpCalculator.AllowPopUp = False
        Me.TBBuyDay4.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBBuyDay4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBBuyDay4.Size = New System.Drawing.Size(22, 36)
        Me.TBBuyDay4.Spin.AllowSpin = False
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBBuyDay4.Style = CellStyle38
        Me.TBBuyDay4.TabIndex = 84
        Me.TBBuyDay4.Tag = "10"
        Me.TBBuyDay4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayYear1
        '
        Me.TBPayYear1.AllowDeleteToNull = True
        Me.TBPayYear1.ExitOnArrowKey = True
        Me.TBPayYear1.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayYear1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayYear1.HighlightText = True
        Me.TBPayYear1.Location = New System.Drawing.Point(672, 901)
        Me.TBPayYear1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayYear1.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBPayYear1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayYear1.Name = "TBPayYear1"
        Me.TBPayYear1.PopUpCalculator.AllowPopUp = False
        Me.TBPayYear1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayYear1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayYear1.Size = New System.Drawing.Size(22, 36)
        Me.TBPayYear1.Spin.AllowSpin = False
        CellStyle39.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayYear1.Style = CellStyle39
        Me.TBPayYear1.TabIndex = 95
        Me.TBPayYear1.Tag = "11"
        Me.TBPayYear1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayMonth1
        '
        Me.TBPayMonth1.AllowDeleteToNull = True
        Me.TBPayMonth1.ExitOnArrowKey = True
        Me.TBPayMonth1.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayMonth1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayMonth1.HighlightText = True
        Me.TBPayMonth1.Location = New System.Drawing.Point(716, 901)
        Me.TBPayMonth1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBPayMonth1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayMonth1.Name = "TBPayMonth1"
        Me.TBPayMonth1.PopUpCalculator.AllowPopUp = False
        Me.TBPayMonth1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayMonth1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayMonth1.Size = New System.Drawing.Size(22, 36)
        Me.TBPayMonth1.Spin.AllowSpin = False
        CellStyle40.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayMonth1.Style = CellStyle40
        Me.TBPayMonth1.TabIndex = 96
        Me.TBPayMonth1.Tag = "11"
        Me.TBPayMonth1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayDay1
        '
        Me.TBPayDay1.AllowDeleteToNull = True
        Me.TBPayDay1.ExitOnArrowKey = True
        Me.TBPayDay1.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayDay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayDay1.HighlightText = True
        Me.TBPayDay1.Location = New System.Drawing.Point(760, 901)
        Me.TBPayDay1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBPayDay1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayDay1.Name = "TBPayDay1"
        Me.TBPayDay1.PopUpCalculator.AllowPopUp = False
        Me.TBPayDay1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayDay1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayDay1.Size = New System.Drawing.Size(22, 36)
        Me.TBPayDay1.Spin.AllowSpin = False
        CellStyle41.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayDay1.Style = CellStyle41
        Me.TBPayDay1.TabIndex = 97
        Me.TBPayDay1.Tag = "11"
        Me.TBPayDay1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayYear2
        '
        Me.TBPayYear2.AllowDeleteToNull = True
        Me.TBPayYear2.ExitOnArrowKey = True
        Me.TBPayYear2.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayYear2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayYear2.HighlightText = True
        Me.TBPayYear2.Location = New System.Drawing.Point(672, 937)
        Me.TBPayYear2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayYear2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBPayYear2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayYear2.Name = "TBPayYear2"
        Me.TBPayYear2.PopUpCalculator.AllowPopUp = False
        Me.TBPayYear2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayYear2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayYear2.Size = New System.Drawing.Size(22, 36)
        Me.TBPayYear2.Spin.AllowSpin = False
        CellStyle42.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayYear2.Style = CellStyle42
        Me.TBPayYear2.TabIndex = 103
        Me.TBPayYear2.Tag = "12"
        Me.TBPayYear2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayMonth2
        '
        Me.TBPayMonth2.AllowDeleteToNull = True
        Me.TBPayMonth2.ExitOnArrowKey = True
        Me.TBPayMonth2.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayMonth2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayMonth2.HighlightText = True
        Me.TBPayMonth2.Location = New System.Drawing.Point(716, 937)
        Me.TBPayMonth2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBPayMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayMonth2.Name = "TBPayMonth2"
        Me.TBPayMonth2.PopUpCalculator.AllowPopUp = False
        Me.TBPayMonth2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayMonth2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayMonth2.Size = New System.Drawing.Size(22, 36)
        Me.TBPayMonth2.Spin.AllowSpin = False
        CellStyle43.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayMonth2.Style = CellStyle43
        Me.TBPayMonth2.TabIndex = 104
        Me.TBPayMonth2.Tag = "12"
        Me.TBPayMonth2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayDay2
        '
        Me.TBPayDay2.AllowDeleteToNull = True
        Me.TBPayDay2.ExitOnArrowKey = True
        Me.TBPayDay2.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayDay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayDay2.HighlightText = True
        Me.TBPayDay2.Location = New System.Drawing.Point(760, 937)
        Me.TBPayDay2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBPayDay2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayDay2.Name = "TBPayDay2"
        Me.TBPayDay2.PopUpCalculator.AllowPopUp = False
        Me.TBPayDay2.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayDay2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayDay2.Size = New System.Drawing.Size(22, 36)
        Me.TBPayDay2.Spin.AllowSpin = False
        CellStyle44.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayDay2.Style = CellStyle44
        Me.TBPayDay2.TabIndex = 105
        Me.TBPayDay2.Tag = "12"
        Me.TBPayDay2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayYear3
        '
        Me.TBPayYear3.AllowDeleteToNull = True
        Me.TBPayYear3.ExitOnArrowKey = True
        Me.TBPayYear3.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayYear3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayYear3.HighlightText = True
        Me.TBPayYear3.Location = New System.Drawing.Point(672, 973)
        Me.TBPayYear3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayYear3.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBPayYear3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayYear3.Name = "TBPayYear3"
        Me.TBPayYear3.PopUpCalculator.AllowPopUp = False
        Me.TBPayYear3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayYear3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayYear3.Size = New System.Drawing.Size(22, 36)
        Me.TBPayYear3.Spin.AllowSpin = False
        CellStyle45.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayYear3.Style = CellStyle45
        Me.TBPayYear3.TabIndex = 111
        Me.TBPayYear3.Tag = "13"
        Me.TBPayYear3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayMonth3
        '
        Me.TBPayMonth3.AllowDeleteToNull = True
        Me.TBPayMonth3.ExitOnArrowKey = True
        Me.TBPayMonth3.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayMonth3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayMonth3.HighlightText = True
        Me.TBPayMonth3.Location = New System.Drawing.Point(716, 973)
        Me.TBPayMonth3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayMonth3.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBPayMonth3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayMonth3.Name = "TBPayMonth3"
        Me.TBPayMonth3.PopUpCalculator.AllowPopUp = False
        Me.TBPayMonth3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayMonth3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayMonth3.Size = New System.Drawing.Size(22, 36)
        Me.TBPayMonth3.Spin.AllowSpin = False
        CellStyle46.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayMonth3.Style = CellStyle46
        Me.TBPayMonth3.TabIndex = 112
        Me.TBPayMonth3.Tag = "13"
        Me.TBPayMonth3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBPayDay3
        '
        Me.TBPayDay3.AllowDeleteToNull = True
        Me.TBPayDay3.ExitOnArrowKey = True
        Me.TBPayDay3.Fields.DecimalPart.MaxDigits = 0
        Me.TBPayDay3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBPayDay3.HighlightText = True
        Me.TBPayDay3.Location = New System.Drawing.Point(760, 973)
        Me.TBPayDay3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBPayDay3.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBPayDay3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBPayDay3.Name = "TBPayDay3"
        Me.TBPayDay3.PopUpCalculator.AllowPopUp = False
        Me.TBPayDay3.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBPayDay3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBPayDay3.Size = New System.Drawing.Size(22, 36)
        Me.TBPayDay3.Spin.AllowSpin = False
        CellStyle47.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBPayDay3.Style = CellStyle47
        Me.TBPayDay3.TabIndex = 113
        Me.TBPayDay3.Tag = "13"
        Me.TBPayDay3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBChgKeiyakuYear1
        '
        Me.TBChgKeiyakuYear1.AllowDeleteToNull = True
        Me.TBChgKeiyakuYear1.ExitOnArrowKey = True
        Me.TBChgKeiyakuYear1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgKeiyakuYear1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgKeiyakuYear1.HighlightText = True
        Me.TBChgKeiyakuYear1.Location = New System.Drawing.Point(429, 1553)
        Me.TBChgKeiyakuYear1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBChgKeiyakuYear1.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgKeiyakuYear1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgKeiyakuYear1.Name = "TBChgKeiyakuYear1"
        Me.TBChgKeiyakuYear1.PopUpCalculator.AllowPopUp = False
        Me.TBChgKeiyakuYear1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBChgKeiyakuYear1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgKeiyakuYear1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgKeiyakuYear1.Spin.AllowSpin = False
        CellStyle48.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgKeiyakuYear1.Style = CellStyle48
        Me.TBChgKeiyakuYear1.TabIndex = 157
        Me.TBChgKeiyakuYear1.Tag = "14"
        Me.TBChgKeiyakuYear1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBChgKeiyakuMonth1
        '
        Me.TBChgKeiyakuMonth1.AllowDeleteToNull = True
        Me.TBChgKeiyakuMonth1.ExitOnArrowKey = True
        Me.TBChgKeiyakuMonth1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgKeiyakuMonth1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgKeiyakuMonth1.HighlightText = True
        Me.TBChgKeiyakuMonth1.Location = New System.Drawing.Point(473, 1553)
        Me.TBChgKeiyakuMonth1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBChgKeiyakuMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgKeiyakuMonth1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgKeiyakuMonth1.Name = "TBChgKeiyakuMonth1"
        Me.TBChgKeiyakuMonth1.PopUpCalculator.AllowPopUp = False
        Me.TBChgKeiyakuMonth1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBChgKeiyakuMonth1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgKeiyakuMonth1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgKeiyakuMonth1.Spin.AllowSpin = False
        CellStyle49.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgKeiyakuMonth1.Style = CellStyle49
        Me.TBChgKeiyakuMonth1.TabIndex = 158
        Me.TBChgKeiyakuMonth1.Tag = "14"
        Me.TBChgKeiyakuMonth1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBChgKeiyakuDay1
        '
        Me.TBChgKeiyakuDay1.AllowDeleteToNull = True
        Me.TBChgKeiyakuDay1.ExitOnArrowKey = True
        Me.TBChgKeiyakuDay1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgKeiyakuDay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgKeiyakuDay1.HighlightText = True
        Me.TBChgKeiyakuDay1.Location = New System.Drawing.Point(517, 1553)
        Me.TBChgKeiyakuDay1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBChgKeiyakuDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgKeiyakuDay1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgKeiyakuDay1.Name = "TBChgKeiyakuDay1"
        Me.TBChgKeiyakuDay1.PopUpCalculator.AllowPopUp = False
        Me.TBChgKeiyakuDay1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBChgKeiyakuDay1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgKeiyakuDay1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgKeiyakuDay1.Spin.AllowSpin = False
        CellStyle50.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgKeiyakuDay1.Style = CellStyle50
        Me.TBChgKeiyakuDay1.TabIndex = 159
        Me.TBChgKeiyakuDay1.Tag = "14"
        Me.TBChgKeiyakuDay1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBChgShutokuYear1
        '
        Me.TBChgShutokuYear1.AllowDeleteToNull = True
        Me.TBChgShutokuYear1.ExitOnArrowKey = True
        Me.TBChgShutokuYear1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShutokuYear1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShutokuYear1.HighlightText = True
        Me.TBChgShutokuYear1.Location = New System.Drawing.Point(622, 1553)
        Me.TBChgShutokuYear1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBChgShutokuYear1.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgShutokuYear1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShutokuYear1.Name = "TBChgShutokuYear1"
        Me.TBChgShutokuYear1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShutokuYear1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBChgShutokuYear1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShutokuYear1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShutokuYear1.Spin.AllowSpin = False
        CellStyle51.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShutokuYear1.Style = CellStyle51
        Me.TBChgShutokuYear1.TabIndex = 161
        Me.TBChgShutokuYear1.Tag = "15"
        Me.TBChgShutokuYear1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBChgShutokuMonth1
        '
        Me.TBChgShutokuMonth1.AllowDeleteToNull = True
        Me.TBChgShutokuMonth1.ExitOnArrowKey = True
        Me.TBChgShutokuMonth1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShutokuMonth1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShutokuMonth1.HighlightText = True
        Me.TBChgShutokuMonth1.Location = New System.Drawing.Point(666, 1553)
        Me.TBChgShutokuMonth1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBChgShutokuMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgShutokuMonth1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShutokuMonth1.Name = "TBChgShutokuMonth1"
        Me.TBChgShutokuMonth1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShutokuMonth1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBChgShutokuMonth1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShutokuMonth1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShutokuMonth1.Spin.AllowSpin = False
        CellStyle52.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShutokuMonth1.Style = CellStyle52
        Me.TBChgShutokuMonth1.TabIndex = 162
        Me.TBChgShutokuMonth1.Tag = "15"
        Me.TBChgShutokuMonth1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBChgShutokuDay1
        '
        Me.TBChgShutokuDay1.AllowDeleteToNull = True
        Me.TBChgShutokuDay1.ExitOnArrowKey = True
        Me.TBChgShutokuDay1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShutokuDay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShutokuDay1.HighlightText = True
        Me.TBChgShutokuDay1.Location = New System.Drawing.Point(710, 1553)
        Me.TBChgShutokuDay1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBChgShutokuDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TBChgShutokuDay1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShutokuDay1.Name = "TBChgShutokuDay1"
        Me.TBChgShutokuDay1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShutokuDay1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBChgShutokuDay1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShutokuDay1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShutokuDay1.Spin.AllowSpin = False
        CellStyle53.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShutokuDay1.Style = CellStyle53
        Me.TBChgShutokuDay1.TabIndex = 163
        Me.TBChgShutokuDay1.Tag = "15"
        Me.TBChgShutokuDay1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBChgShiyouYear1
        '
        Me.TBChgShiyouYear1.AllowDeleteToNull = True
        Me.TBChgShiyouYear1.ExitOnArrowKey = True
        Me.TBChgShiyouYear1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiyouYear1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiyouYear1.HighlightText = True
        Me.TBChgShiyouYear1.Location = New System.Drawing.Point(815, 1553)
        Me.TBChgShiyouYear1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBChgShiyouYear1.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TBChgShiyouYear1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiyouYear1.Name = "TBChgShiyouYear1"
        Me.TBChgShiyouYear1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiyouYear1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
        Me.TBChgShiyouYear1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.TBChgShiyouYear1.Size = New System.Drawing.Size(22, 36)
        Me.TBChgShiyouYear1.Spin.AllowSpin = False
        CellStyle54.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.TBChgShiyouYear1.Style = CellStyle54
        Me.TBChgShiyouYear1.TabIndex = 165
        Me.TBChgShiyouYear1.Tag = "16"
        Me.TBChgShiyouYear1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'TBChgShiyouMonth1
        '
        Me.TBChgShiyouMonth1.AllowDeleteToNull = True
        Me.TBChgShiyouMonth1.ExitOnArrowKey = True
        Me.TBChgShiyouMonth1.Fields.DecimalPart.MaxDigits = 0
        Me.TBChgShiyouMonth1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TBChgShiyouMonth1.HighlightText = True
        Me.TBChgShiyouMonth1.Location = New System.Drawing.Point(859, 1553)
        Me.TBChgShiyouMonth1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.InRange
        Me.TBChgShiyouMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TBChgShiyouMonth1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TBChgShiyouMonth1.Name = "TBChgShiyouMonth1"
        Me.TBChgShiyouMonth1.PopUpCalculator.AllowPopUp = False
        Me.TBChgShiyouMonth1.RoundPattern = GrapeCity.Win.Editors.RoundPattern.ByValue
    End Sub
End Class

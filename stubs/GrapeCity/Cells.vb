' Stand-in for GrapeCity MultiRow / InputMan (written from the callers in 002): the cell types.
' A cell holds its value and paints itself; the grid hosts the one editor of the current cell.

Imports System.Globalization
Imports System.Text
Imports GrapeCity.Win.Editors

Namespace GrapeCity.Win.MultiRow

    Public Class Cell
        Private _style As CellStyle
        Private _value As Object

        Public Property Name As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TabIndex As Integer
        Public Property Tag As Object
        Public Property Selectable As Boolean = True
        Public Property TabStop As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ResizeMode As ResizeMode = ResizeMode.None

        ''' <summary>Place of the cell in its section, in the order the cells were added.</summary>
        Public Property CellIndex As Integer
            Get
                Return _cellIndex
            End Get
            Friend Set(value As Integer)
                _cellIndex = value
            End Set
        End Property
        Private _cellIndex As Integer

        Friend Property Section As Section

        Public Property Style As CellStyle
            Get
                If _style Is Nothing Then _style = New CellStyle()
                Return _style
            End Get
            Set(value As CellStyle)
                _style = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Style with the unset parts taken from the template's default style.</summary>
        Public ReadOnly Property InheritedStyle As CellStyle
            Get
                Dim owner = GridOf()
                Dim lower As CellStyle = Nothing
                If owner IsNot Nothing AndAlso owner.Template IsNot Nothing Then
                    lower = If(TypeOf Section Is ColumnHeaderSection, owner.Template.ColumnHeadersDefaultHeaderCellStyle, owner.Template.RowsDefaultCellStyle)
                End If
                Return CellStyle.Merge(_style, lower)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = ToCellValue(value)
                Invalidate()
            End Set
        End Property

        ''' <summary>Row number of the grid row the cell belongs to (-1 outside a grid row).</summary>
        Public ReadOnly Property RowIndex As Integer
            Get
                Return If(TypeOf Section Is Row AndAlso CType(Section, Row).Owner IsNot Nothing, Section.Index, -1)
            End Get
        End Property

        ''' <summary>The value as the cell shows it.</summary>
        Public ReadOnly Property FormattedValue As Object
            Get
                If TypeOf Me Is CheckBoxCell Then Return CType(Me, CheckBoxCell).Checked
                Return DisplayText()
            End Get
        End Property

        ''' <summary>Like FormattedValue, but while the cell is edited it is the editor's text.</summary>
        Public ReadOnly Property EditedFormattedValue As Object
            Get
                Dim owner = GridOf()
                If owner IsNot Nothing AndAlso owner.IsEditingCell(Me) Then Return owner.EditingText
                Return FormattedValue
            End Get
        End Property

        Friend Function GridOf() As GcMultiRow
            Dim r = TryCast(Section, Row)
            Return If(r IsNot Nothing, r.Owner, Nothing)
        End Function

        Friend Sub Invalidate()
            Dim owner = GridOf()
            If owner IsNot Nothing Then owner.InvalidateCell(Me)
        End Sub

        Friend Overridable Function CloneForRow() As Cell
            Dim c = CType(MemberwiseClone(), Cell)
            If _style IsNot Nothing Then c._style = CType(_style.Clone(), CellStyle)
            c.Section = Nothing
            Return c
        End Function

        ''' <summary>Turns a value given by code into the value the cell keeps.</summary>
        Friend Overridable Function ToCellValue(value As Object) As Object
            Return If(TypeOf value Is DBNull, Nothing, value)
        End Function

        Friend Overridable Function DisplayText() As String
            If _value Is Nothing Then Return ""
            Dim fmt = If(_style IsNot Nothing, _style.Format, Nothing)
            If Not String.IsNullOrEmpty(fmt) AndAlso TypeOf _value Is IFormattable Then Return CType(_value, IFormattable).ToString(fmt, Nothing)
            Return _value.ToString()
        End Function

        ''' <summary>Whether the grid can put an editor on this cell, and which.</summary>
        Friend Overridable ReadOnly Property EditorKind As EditorKind
            Get
                Return EditorKind.None
            End Get
        End Property

        ''' <summary>Text the editor starts with.</summary>
        Friend Overridable Function EditText() As String
            Return If(_value Is Nothing, "", _value.ToString())
        End Function

        ''' <summary>Value made from the editor's text; throws FormatException or ArgumentOutOfRangeException.</summary>
        Friend Overridable Function ParseEditText(text As String) As Object
            Return text
        End Function

        Friend Overridable Sub Paint(g As Graphics, bounds As Rectangle, st As CellStyle, fore As Color)
            PaintBack(g, bounds, st)
            DrawText(g, DisplayText(), bounds, st, fore)
            PaintBorder(g, bounds, st)
        End Sub

        Protected Shared Sub PaintBack(g As Graphics, bounds As Rectangle, st As CellStyle)
            If st.BackColor.IsEmpty OrElse st.BackColor.A = 0 Then Return
            Using b As New SolidBrush(st.BackColor)
                g.FillRectangle(b, bounds)
            End Using
        End Sub

        Protected Sub PaintBorder(g As Graphics, bounds As Rectangle, st As CellStyle)
            If st.Border IsNot Nothing Then
                st.Border.Draw(g, bounds)
            ElseIf Not TypeOf Me Is LabelCell Then
                ' Input cells without a border of their own get light grid lines.
                g.DrawLine(Pens.Silver, bounds.Right - 1, bounds.Top, bounds.Right - 1, bounds.Bottom - 1)
                g.DrawLine(Pens.Silver, bounds.Left, bounds.Bottom - 1, bounds.Right - 1, bounds.Bottom - 1)
            End If
        End Sub

        Protected Shared Sub DrawText(g As Graphics, text As String, r As Rectangle, st As CellStyle, fore As Color)
            If String.IsNullOrEmpty(text) Then Return
            Dim font = If(st.Font, Control.DefaultFont)
            r.Inflate(-2, -1)
            If st.TextVertical = MultiRowTriState.True OrElse st.UseCompatibleTextRendering = MultiRowTriState.True Then
                Using sf As New StringFormat(), b As New SolidBrush(fore)
                    If st.TextVertical = MultiRowTriState.True Then sf.FormatFlags = StringFormatFlags.DirectionVertical
                    sf.Alignment = Align(st.TextAlign, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
                    sf.LineAlignment = StringAlignment.Center
                    If st.TextVertical = MultiRowTriState.True Then
                        Dim a = sf.Alignment : sf.Alignment = sf.LineAlignment : sf.LineAlignment = a
                    End If
                    If st.Multiline <> MultiRowTriState.True AndAlso st.TextVertical <> MultiRowTriState.True Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                    g.DrawString(text, font, b, r, sf)
                End Using
                Return
            End If
            Dim flags = TextFormatFlags.NoPrefix Or TextFormatFlags.VerticalCenter Or
                Align(st.TextAlign, TextFormatFlags.Left, TextFormatFlags.HorizontalCenter, TextFormatFlags.Right)
            flags = flags Or If(st.Multiline = MultiRowTriState.True, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            TextRenderer.DrawText(g, text, font, r, fore, flags)
        End Sub

        Private Shared Function Align(Of T)(a As MultiRowContentAlignment, left As T, center As T, right As T) As T
            Select Case a
                Case MultiRowContentAlignment.MiddleCenter : Return center
                Case MultiRowContentAlignment.MiddleRight : Return right
                Case Else : Return left
            End Select
        End Function
    End Class

    Friend Enum EditorKind
        None
        Text
        Combo
        Check
    End Enum

    ''' <summary>Fixed text (its Value); never edited.</summary>
    Public Class LabelCell
        Inherits Cell
    End Class

    Public Class HeaderCell
        Inherits Cell

        Public Property FlatStyle As FlatStyle = FlatStyle.Standard

        Public Sub New()
            Selectable = False
            TabStop = False
        End Sub
    End Class

    Public Class ColumnHeaderCell
        Inherits HeaderCell
    End Class

    ''' <summary>Shows the row number through ValueFormat ("%1%" is the 1-based row number).</summary>
    Public Class RowHeaderCell
        Inherits HeaderCell

        Public Property ValueFormat As String = "%1%"

        Friend Overrides Function DisplayText() As String
            Return If(ValueFormat, "").Replace("%1%", (RowIndex + 1).ToString(CultureInfo.CurrentCulture))
        End Function
    End Class

    ''' <summary>True/False; toggled by a click or Space.</summary>
    Public Class CheckBoxCell
        Inherits Cell

        Public Property Text As String = ""

        Friend Overrides Function ToCellValue(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Return CBool(value)
        End Function

        Friend Overrides Function DisplayText() As String
            Return Text
        End Function

        Friend Overrides ReadOnly Property EditorKind As EditorKind
            Get
                Return EditorKind.Check
            End Get
        End Property

        Friend ReadOnly Property Checked As Boolean
            Get
                Return Value IsNot Nothing AndAlso CBool(Value)
            End Get
        End Property

        Friend Overrides Sub Paint(g As Graphics, bounds As Rectangle, st As CellStyle, fore As Color)
            PaintBack(g, bounds, st)
            Dim box As New Rectangle(bounds.Left + 3, bounds.Top + (bounds.Height - 13) \ 2, 13, 13)
            ControlPaint.DrawCheckBox(g, box, If(Checked, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            Dim textRect = Rectangle.FromLTRB(box.Right + 1, bounds.Top, bounds.Right, bounds.Bottom)
            DrawText(g, Text, textRect, st, fore)
            PaintBorder(g, bounds, st)
        End Sub
    End Class

    ''' <summary>Picks one of Items; the value is the item chosen.</summary>
    Public Class ComboBoxCell
        Inherits Cell

        Public ReadOnly Property Items As New List(Of Object)

        Friend Overrides ReadOnly Property EditorKind As EditorKind
            Get
                Return EditorKind.Combo
            End Get
        End Property

        Friend Overrides Function ParseEditText(text As String) As Object
            For Each item In Items
                If String.Equals(If(item, "").ToString(), text, StringComparison.Ordinal) Then Return item
            Next
            Return text
        End Function

        Friend Overrides Sub Paint(g As Graphics, bounds As Rectangle, st As CellStyle, fore As Color)
            PaintBack(g, bounds, st)
            Dim arrow = Math.Min(16, bounds.Width \ 2)
            DrawText(g, DisplayText(), Rectangle.FromLTRB(bounds.Left, bounds.Top, bounds.Right - arrow, bounds.Bottom), st, fore)
            Dim cx = bounds.Right - arrow \ 2 - 1, cy = bounds.Top + bounds.Height \ 2
            g.FillPolygon(Brushes.DimGray, {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
            PaintBorder(g, bounds, st)
        End Sub
    End Class

End Namespace

Namespace GrapeCity.Win.MultiRow.InputMan

    ''' <summary>A key and the name of the editing action it performs (SetZero, SwitchSign,
    ''' ShortcutClear, ApplyRecommendedValue).</summary>
    Public Class ShortcutDictionaryEntry
        Public ReadOnly Property Keys As Keys
        Public ReadOnly Property ActionName As String

        Public Sub New(keys As Keys, actionName As String)
            Me.Keys = keys
            Me.ActionName = actionName
        End Sub
    End Class

    Public Class ShortcutDictionary
        Inherits Dictionary(Of Keys, String)

        Public Sub AddRange(entries As ShortcutDictionaryEntry())
            For Each e As ShortcutDictionaryEntry In entries
                Me(e.Keys) = e.ActionName
            Next
        End Sub
    End Class

    Public Class Spin
        ''' <summary>Up and Down step the value by one while editing.</summary>
        Public Property AllowSpin As Boolean
    End Class

    Public Class PopUpCalculator
        Public Property AllowPopUp As Boolean
    End Class

    ''' <summary>Cells edited in the grid's text editor.</summary>
    Public MustInherit Class InputManCellBase
        Inherits Cell

        Public ReadOnly Property ShortcutKeys As New ShortcutDictionary()
        ''' <summary>Arrow keys at either end of the text leave the cell.</summary>
        Public Property ExitOnArrowKey As Boolean
        Public Property FlatStyle As FlatStyle = FlatStyle.Standard
        ''' <summary>The whole text is selected when editing begins.</summary>
        Public Property HighlightText As Boolean

        Friend Overrides ReadOnly Property EditorKind As EditorKind
            Get
                Return EditorKind.Text
            End Get
        End Property

        ''' <summary>Runs a shortcut action on the editor's text; False if the name is not known here.</summary>
        Friend MustOverride Function RunShortcut(actionName As String, editor As TextBox) As Boolean
    End Class

    Public Class HighlightStyle
        Public Property BackColor As Color = Color.Yellow
    End Class

    Public Class AutoCompleteSettings
        Public Property CandidateListItemFont As Font
        Public Property HighlightMatchedText As Boolean
        Public ReadOnly Property HighlightStyle As New HighlightStyle()
        Public Property MatchingMode As AutoCompleteMatchingMode
    End Class

    Public Class GcTextBoxCell
        Inherits InputManCellBase

        ''' <summary>Candidates offered while typing; shared by every row made from this cell.</summary>
        Public Property AutoCompleteCustomSource As New AutoCompleteStringCollection()
        Public ReadOnly Property AutoComplete As New AutoCompleteSettings()
        Public Property AutoCompleteMode As AutoCompleteMode = AutoCompleteMode.None
        Public Property AutoCompleteSource As AutoCompleteSource = AutoCompleteSource.None
        Public Property MaxLength As Integer = 32767
        Public Property MaxLengthUnit As LengthUnit = LengthUnit.Character

        ''' <param name="addDefaultShortcuts">Every caller passes False: the designer sets the shortcuts.</param>
        Public Sub New(addDefaultShortcuts As Boolean)
        End Sub

        Friend Overrides Function ParseEditText(text As String) As Object
            Return Fit(text)
        End Function

        ''' <summary>The text cut to MaxLength, counted in MaxLengthUnit.</summary>
        Friend Function Fit(text As String) As String
            If text Is Nothing Then Return Nothing
            If MaxLengthUnit = LengthUnit.Character Then
                Return If(text.Length > MaxLength, text.Substring(0, MaxLength), text)
            End If
            Do While text.Length > 0 AndAlso ByteCount(text) > MaxLength
                text = text.Substring(0, text.Length - 1)
            Loop
            Return text
        End Function

        Private Shared _sjis As Encoding

        Private Shared Function ByteCount(text As String) As Integer
            If _sjis Is Nothing Then
                Try
                    _sjis = Encoding.GetEncoding("shift_jis")
                Catch ex As ArgumentException
                    ' Without the Shift_JIS code page, GetEncoding throws ArgumentException (this
                    ' happens on .NET Core unless a code-pages provider is registered). The stub
                    ' then counts UTF-16 bytes, two for every character, so a byte-limited cell
                    ' holds only half as many half-width characters as it would under Shift_JIS
                    ' counting.
                    _sjis = Encoding.Unicode
                End Try
            End If
            Return _sjis.GetByteCount(text)
        End Function

        Friend Overrides Function RunShortcut(actionName As String, editor As TextBox) As Boolean
            If actionName <> "ShortcutClear" Then Return False
            editor.Clear()
            Return True
        End Function
    End Class

    Public Class NumberPart
        Public Property MaxDigits As Integer = 2
    End Class

    Public Class NumberFields
        Public ReadOnly Property DecimalPart As New NumberPart()
    End Class

    Public Class AlternateTextItem
        Public Property Text As String
    End Class

    ''' <summary>Text shown instead of zero: DisplayZero outside editing, Zero in the editor.</summary>
    Public Class AlternateText
        Public ReadOnly Property DisplayZero As New AlternateTextItem()
        Public ReadOnly Property Zero As New AlternateTextItem()
    End Class

    ''' <summary>A Decimal (or Nothing) within MinValue..MaxValue, shown with thousands separators.</summary>
    Public Class GcNumberCell
        Inherits InputManCellBase

        Public Property AllowDeleteToNull As Boolean
        Public ReadOnly Property Fields As New NumberFields()
        Public ReadOnly Property AlternateText As New AlternateText()
        Public ReadOnly Property PopUpCalculator As New PopUpCalculator()
        Public ReadOnly Property Spin As New Spin()
        Public Property MaxMinBehavior As MaxMinBehavior = MaxMinBehavior.Notset
        Public Property MaxValue As Decimal = 99999999D
        Public Property MinValue As Decimal = -99999999D
        Public Property ValueSign As ValueSignControl = ValueSignControl.Minus
        Public Property RoundPattern As RoundPattern = RoundPattern.ByValue
        Public Property NegativeColor As Color = Color.Red
        Public Property UseNegativeColor As Boolean = True

        ''' <param name="addDefaultShortcuts">Every caller passes False: the designer sets the shortcuts.</param>
        Public Sub New(addDefaultShortcuts As Boolean)
        End Sub

        ''' <summary>Accepts numbers and number text such as "1,234"; "" and Nothing give Nothing.</summary>
        Friend Overrides Function ToCellValue(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If TypeOf value Is String Then
                Dim s = CStr(value).Trim()
                If s = "" Then Return Nothing
                Return RoundDigits(ParseNumber(s))
            End If
            Return RoundDigits(Convert.ToDecimal(value, CultureInfo.CurrentCulture))
        End Function

        Private Shared Function ParseNumber(s As String) As Decimal
            Dim d As Decimal
            If Decimal.TryParse(s, NumberStyles.Number, CultureInfo.CurrentCulture, d) OrElse
               Decimal.TryParse(s, NumberStyles.Number, CultureInfo.InvariantCulture, d) Then Return d
            Throw New FormatException("「" & s & "」は数値として認識できません。")
        End Function

        Private Function RoundDigits(d As Decimal) As Decimal
            Dim digits = Math.Max(0, Math.Min(28, Fields.DecimalPart.MaxDigits))
            Select Case RoundPattern
                Case RoundPattern.AwayFromZero : Return Math.Round(d, digits, MidpointRounding.AwayFromZero)
                Case RoundPattern.ToEven : Return Math.Round(d, digits, MidpointRounding.ToEven)
                Case Else
                    Dim f = CDec(Math.Pow(10, digits))
                    Return Decimal.Truncate(d * f) / f
            End Select
        End Function

        Friend Overrides Function DisplayText() As String
            If Value Is Nothing Then Return ""
            Dim d = CDec(Value)
            If d = 0D AndAlso AlternateText.DisplayZero.Text IsNot Nothing Then Return AlternateText.DisplayZero.Text
            Dim digits = Math.Max(0, Fields.DecimalPart.MaxDigits)
            Return d.ToString("#,0" & If(digits > 0, "." & New String("#"c, digits), ""), CultureInfo.CurrentCulture)
        End Function

        Friend Overrides Function EditText() As String
            If Value Is Nothing Then Return ""
            Dim d = CDec(Value)
            If d = 0D AndAlso AlternateText.Zero.Text IsNot Nothing Then Return AlternateText.Zero.Text
            Return d.ToString("0.############################", CultureInfo.CurrentCulture)
        End Function

        ''' <summary>The typed text as a value: empty gives Nothing (or 0), out of range follows MaxMinBehavior.</summary>
        Friend Overrides Function ParseEditText(text As String) As Object
            Dim s = If(text, "").Trim()
            If s = "" OrElse (AlternateText.Zero.Text <> "" AndAlso s = AlternateText.Zero.Text) Then
                Return If(s = "" AndAlso AllowDeleteToNull, Nothing, CObj(0D))
            End If
            Dim d = RoundDigits(ParseNumber(s))
            If d < MinValue OrElse d > MaxValue Then
                If (MaxMinBehavior And MaxMinBehavior.AutoCorrect) <> 0 Then Return Math.Min(MaxValue, Math.Max(MinValue, d))
                If (MaxMinBehavior And MaxMinBehavior.CancelInput) <> 0 Then Return Value
                Throw New ArgumentOutOfRangeException(NameOf(Value), d, "入力した値は " & MinValue & " 以上 " & MaxValue & " 以下ではありません。")
            End If
            Return d
        End Function

        ''' <summary>Refuses keys that cannot be part of a number.</summary>
        Friend Function AcceptsChar(c As Char) As Boolean
            If Char.IsControl(c) OrElse Char.IsDigit(c) Then Return True
            If c = "-"c Then Return ValueSign <> ValueSignControl.Plus
            Return c = "."c OrElse c = ","c
        End Function

        Friend Overrides Function RunShortcut(actionName As String, editor As TextBox) As Boolean
            Select Case actionName
                Case "SetZero"
                    editor.Text = "0"
                Case "SwitchSign"
                    If ValueSign = ValueSignControl.Plus Then Return True
                    editor.Text = If(editor.Text.StartsWith("-"), editor.Text.Substring(1), "-" & editor.Text)
                Case "ApplyRecommendedValue"
                    ' The nearest value within MinValue..MaxValue to what was typed.
                    Dim d As Decimal
                    If Not Decimal.TryParse(editor.Text, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return True
                    editor.Text = Math.Min(MaxValue, Math.Max(MinValue, RoundDigits(d))).ToString(CultureInfo.CurrentCulture)
                Case Else
                    Return False
            End Select
            editor.SelectionStart = editor.TextLength
            Return True
        End Function

        Friend Sub SpinBy(editor As TextBox, delta As Integer)
            Dim d As Decimal
            Decimal.TryParse(editor.Text, NumberStyles.Number, CultureInfo.CurrentCulture, d)
            editor.Text = Math.Min(MaxValue, Math.Max(MinValue, d + delta)).ToString(CultureInfo.CurrentCulture)
            editor.SelectionStart = editor.TextLength
        End Sub

        Friend Overrides Sub Paint(g As Graphics, bounds As Rectangle, st As CellStyle, fore As Color)
            If UseNegativeColor AndAlso Value IsNot Nothing AndAlso CDec(Value) < 0D Then fore = NegativeColor
            MyBase.Paint(g, bounds, st, fore)
        End Sub
    End Class

End Namespace

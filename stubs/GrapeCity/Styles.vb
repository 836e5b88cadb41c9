' Stand-in for GrapeCity MultiRow (written from the callers in 002): cell styles, borders and lines.
' A style property left unset is taken from the template's default style (see Cell.InheritedStyle).

Namespace GrapeCity.Win.MultiRow

    Public Class CellStyle
        Implements ICloneable

        Private _imeMode As ImeMode?

        Public Property Font As Font
        Public Property BackColor As Color = Color.Empty
        Public Property EditingBackColor As Color = Color.Empty
        Public Property SelectionForeColor As Color = Color.Empty
        Public Property TextAlign As MultiRowContentAlignment = MultiRowContentAlignment.NotSet
        Public Property Multiline As MultiRowTriState = MultiRowTriState.NotSet
        Public Property TextVertical As MultiRowTriState = MultiRowTriState.NotSet
        Public Property UseCompatibleTextRendering As MultiRowTriState = MultiRowTriState.NotSet
        Public Property Border As Border
        Public Property BackgroundGradientEffect As GradientEffect
        ''' <summary>Format string used for a value that is IFormattable (empty: none).</summary>
        Public Property Format As String
        Public Property TextAngle As Single

        Public Property ImeMode As ImeMode
            Get
                Return If(_imeMode, ImeMode.NoControl)
            End Get
            Set(value As ImeMode)
                _imeMode = value
            End Set
        End Property

        Public Function Clone() As Object Implements ICloneable.Clone
            Return MemberwiseClone()
        End Function

        ''' <summary>The style whose unset properties are filled from the lower one.</summary>
        Friend Shared Function Merge(upper As CellStyle, lower As CellStyle) As CellStyle
            Dim r As New CellStyle()
            If lower IsNot Nothing Then r = CType(lower.Clone(), CellStyle)
            If upper Is Nothing Then Return r
            If upper.Font IsNot Nothing Then r.Font = upper.Font
            If Not upper.BackColor.IsEmpty Then r.BackColor = upper.BackColor
            If Not upper.EditingBackColor.IsEmpty Then r.EditingBackColor = upper.EditingBackColor
            If Not upper.SelectionForeColor.IsEmpty Then r.SelectionForeColor = upper.SelectionForeColor
            If upper.TextAlign <> MultiRowContentAlignment.NotSet Then r.TextAlign = upper.TextAlign
            If upper.Multiline <> MultiRowTriState.NotSet Then r.Multiline = upper.Multiline
            If upper.TextVertical <> MultiRowTriState.NotSet Then r.TextVertical = upper.TextVertical
            If upper.UseCompatibleTextRendering <> MultiRowTriState.NotSet Then r.UseCompatibleTextRendering = upper.UseCompatibleTextRendering
            If upper.Border IsNot Nothing Then r.Border = upper.Border
            If upper.BackgroundGradientEffect IsNot Nothing Then r.BackgroundGradientEffect = upper.BackgroundGradientEffect
            If Not String.IsNullOrEmpty(upper.Format) Then r.Format = upper.Format
            If upper.TextAngle <> 0 Then r.TextAngle = upper.TextAngle
            If upper._imeMode.HasValue Then r._imeMode = upper._imeMode
            Return r
        End Function
    End Class

    ''' <summary>Lines around a cell; a side left Nothing takes Outline.</summary>
    Public Class Border
        Public Property Outline As Line
        Public Property Left As Line
        Public Property Top As Line
        Public Property Right As Line
        Public Property Bottom As Line

        Friend Sub Draw(g As Graphics, r As Rectangle)
            DrawSide(g, If(Top, Outline), r.Left, r.Top, r.Right - 1, r.Top)
            DrawSide(g, If(Bottom, Outline), r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
            DrawSide(g, If(Left, Outline), r.Left, r.Top, r.Left, r.Bottom - 1)
            DrawSide(g, If(Right, Outline), r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
        End Sub

        Private Shared Sub DrawSide(g As Graphics, l As Line, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            If l Is Nothing OrElse l.Style = LineStyle.None Then Return
            ' This stub draws every side whose style is not None as the same one-pixel solid line
            ' in the line's colour, so the style only decides whether a side is drawn; MultiRow
            ' itself renders its other line styles, such as thick, dashed or double, differently.
            Using p As New Pen(l.Color)
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub
    End Class

    Public Class Line
        Public ReadOnly Property Style As LineStyle
        Public ReadOnly Property Color As Color

        Public Sub New(style As LineStyle, color As Color)
            Me.Style = style
            Me.Color = color
        End Sub
    End Class

    ''' <summary>Background gradient; with GradientStyle.None the plain back colour is painted.</summary>
    Public Class GradientEffect
        Public ReadOnly Property Colors As Color()
        Public ReadOnly Property Style As GradientStyle
        Public ReadOnly Property Direction As GradientDirection

        Public Sub New(colors As Color(), style As GradientStyle, direction As GradientDirection)
            Me.Colors = colors
            Me.Style = style
            Me.Direction = direction
        End Sub
    End Class

End Namespace

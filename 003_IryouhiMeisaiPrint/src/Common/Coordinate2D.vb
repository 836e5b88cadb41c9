Namespace Global.IryouhiMeisai.Common

    ''' <summary>
    ''' 二次元の座標(X, Y). Nothing は (0, 0) になります.
    ''' </summary>
    Public Structure Coordinate2D(Of T)

        Private ReadOnly _x As T

        Private ReadOnly _y As T

        Public Sub New(ByVal x As T, ByVal y As T)
            _x = x
            _y = y
        End Sub

        Public ReadOnly Property X As T
            Get
                Return _x
            End Get
        End Property

        Public ReadOnly Property Y As T
            Get
                Return _y
            End Get
        End Property

    End Structure

    ''' <summary>
    ''' <see cref="Coordinate2D(Of T)"/>を型推論で生成します.
    ''' </summary>
    Public NotInheritable Class Coordinate2D

        ''' <summary>
        ''' With the constructor private, the class cannot be instantiated from outside; it only
        ''' exposes Create.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Callers can write Coordinate2D.Create(1.5, 2.0) and let T be inferred as Double instead
        ''' of spelling out Coordinate2D(Of Double).
        ''' </summary>
        Public Shared Function Create(Of T)(ByVal x As T, ByVal y As T) As Coordinate2D(Of T)
            Return New Coordinate2D(Of T)(x, y)
        End Function

    End Class

    ''' <summary>
    ''' 共通の単位変換.
    ''' </summary>
    Public NotInheritable Class Common

        ''' <summary>
        ''' 1インチのDIP数(WPFの装置非依存ピクセル).
        ''' </summary>
        Public Const DipsPerInch As Double = 96.0

        ''' <summary>
        ''' 1インチのミリメートル数.
        ''' </summary>
        Public Const MillimetersPerInch As Double = 25.4

        Private Sub New()
        End Sub

        ''' <summary>
        ''' ミリメートルをDIPに変換します.
        ''' </summary>
        Public Shared Function ConvertMillimetersToDIPs(ByVal millimeters As Double) As Double
            ' Dividing by 25.4 gives inches, and multiplying by 96 gives DIPs. For example, 25.4
            ' mm gives 96 DIPs and 10 mm gives about 37.8.
            Return millimeters / MillimetersPerInch * DipsPerInch
        End Function

    End Class

End Namespace

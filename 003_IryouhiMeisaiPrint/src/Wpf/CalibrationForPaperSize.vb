' Builds WPF render transforms that fit or adjust printed content to the paper, and both classes
' implement ICalibration.CreateAjustmentTransform from the content bounds and the queue's
' PrintCapabilities. CalibrationForPaperSize takes the larger of the printer's hardware margin and
' a requested minimum margin on each side, with the top at least 3 mm. It shrinks the content to
' fit the remaining area without ever enlarging it, and centres it there. DistanceParamCalibration
' applies user millimetre values, turning them into a stretch relative to the paper size plus a
' fixed translation. Both return Transform.Identity when nothing would change.
Imports System.Printing
Imports System.Windows

Imports IryouhiMeisai.Common
Imports IryouhiMeisai.Common.Common

Namespace Wpf

    Public Class CalibrationForPaperSize
        Implements ICalibration

#Region "定数"

        ''' <summary>
        ''' Lower bound for the top of every requested margin, whatever minMarginInMillimeters is
        ''' passed.
        ''' </summary>
        Public Shared ReadOnly RequiredMinMarginTopInDips As Double = ConvertMillimetersToDIPs(3.0)

#End Region

#Region "フィールド"

        Private ReadOnly _minMarginInMillimeters As Double

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' The default of zero leaves only the hardware margin and the 3 mm top minimum in force.
        ''' </summary>
        Public Sub New(Optional ByVal minMarginInMillimeters As Double = 0.0)
            _minMarginInMillimeters = minMarginInMillimeters
        End Sub

#End Region


        Public ReadOnly Property MinMarginInMillimeters As Double
            Get
                Return _minMarginInMillimeters
            End Get
        End Property

        Public Function CreateMinMarginInDips() As Thickness
            ' The same value is used on all four sides.
            Return New Thickness(ConvertMillimetersToDIPs(MinMarginInMillimeters))
        End Function

        Public Function CreateAjustmentTransform(ByVal contentBound As Rect, ByVal capabilities As PrintCapabilities) As Media.Transform Implements ICalibration.CreateAjustmentTransform

            ' 印刷可能領域が判明していない場合は何もしない.
            Dim printableArea As PageImageableArea = capabilities.PageImageableArea
            ' Without an imageable area, or without both oriented media dimensions, the content is
            ' left untouched.
            If (printableArea Is Nothing) Then
                Return Media.Transform.Identity
            End If

            ' 用紙の物理サイズ.
            If (Not capabilities.OrientedPageMediaHeight.HasValue OrElse Not capabilities.OrientedPageMediaWidth.HasValue) Then
                Return Media.Transform.Identity
            End If
            Dim mediaSize As New Size(capabilities.OrientedPageMediaWidth.Value, capabilities.OrientedPageMediaHeight.Value)

            ' 用紙と印刷可能領域との差.
            Dim hardMargin As Thickness = CreateHardwareMargin(printableArea, mediaSize)

            ' 必要最小限の領域を確保する.
            ' カスタムでは,オフセットが合わないので,それをもどす.
            Dim requestedMargin As Thickness = CreateRequestedMargin()

            ' 内包する範囲を算出する.
            Dim inclusiveMargin As Thickness = CreateInclusiveMargin(hardMargin, requestedMargin)

            ' 実際の印刷領域.
            Dim actualMsuredPrintableArea As New Size(mediaSize.Width - inclusiveMargin.Left - inclusiveMargin.Right, mediaSize.Height - inclusiveMargin.Top - inclusiveMargin.Bottom)

            ' 拡大率を算出する.
            Dim scale As Double = GetScale(actualMsuredPrintableArea, New Size(contentBound.Width, contentBound.Height))

            ' 中央に並べる.
            Dim translate As Coordinate2D(Of Double) = GetCenterTranslation(contentBound, actualMsuredPrintableArea, inclusiveMargin, scale)

            ' Scale comes before the translation, so the offset from GetCenterTranslation is in
            ' page units. Example: media 800x1000 DIPs and an inclusive margin of 20 all round
            ' leave a 760x960 area. Content of 1520x960 then gets scale 0.5 and is placed at x =
            ' 20, y = (960 - 480) / 2 + 20 = 260.
            Return CreateTransform(scale, translate)
        End Function


        ''' <summary>
        ''' Starts from the uniform minimum margin and raises only the top to
        ''' RequiredMinMarginTopInDips. Thickness is a structure, so setting Top changes only this
        ''' local copy.
        ''' </summary>
        Private Function CreateRequestedMargin() As Thickness
            Dim inclusiveMargin As Thickness = CreateMinMarginInDips()
            If (inclusiveMargin.Top < RequiredMinMarginTopInDips) Then
                inclusiveMargin.Top = RequiredMinMarginTopInDips
            End If
            Return inclusiveMargin
        End Function

        ''' <summary>
        ''' Left and top are the imageable origin; right and bottom are what is left of the media
        ''' after origin plus extent. Example: width 800, OriginWidth 20 and ExtentWidth 750 give a
        ''' right margin of 30.
        ''' </summary>
        Private Function CreateHardwareMargin(ByVal logcalPrintableArea As PageImageableArea, ByVal mediaSize As Size) As Thickness
            Return New Thickness( _
                    logcalPrintableArea.OriginWidth, _
                    logcalPrintableArea.OriginHeight, _
                    mediaSize.Width - logcalPrintableArea.OriginWidth - logcalPrintableArea.ExtentWidth, _
                    mediaSize.Height - logcalPrintableArea.OriginHeight - logcalPrintableArea.ExtentHeight)
        End Function

        ''' <summary>
        ''' Takes the largest value per side across all margins, so each side is at least as wide as
        ''' every input asks. With no extra margins it returns first unchanged.
        ''' </summary>
        Private Function CreateInclusiveMargin(first As Thickness, ParamArray margins() As Thickness) As Thickness
            Dim source As IEnumerable(Of Thickness) = {first}.Concat(margins)
            Return New Thickness( _
                source.Max(Function(margin) margin.Left), _
                source.Max(Function(margin) margin.Top), _
                source.Max(Function(margin) margin.Right), _
                source.Max(Function(margin) margin.Bottom))
        End Function

        ''' <summary>
        ''' Using the smaller of the width and height ratios keeps the aspect ratio and fits both
        ''' dimensions. Capping at 1 means content smaller than the area is never enlarged. Example:
        ''' area 700x1000 and content 800x1000 give min(0.875, 1.0) = 0.875.
        ''' </summary>
        Private Function GetScale(ByVal extentSize As Size, ByVal viewSize As Size) As Double

            ' 縮尺を求める.
            Dim ret As Double = Math.Min(extentSize.Width / viewSize.Width, extentSize.Height / viewSize.Height)

            ' 1より大きい場合は丸める.
            If (ret > 1.0) Then
                ret = 1.0
            End If

            Return ret

        End Function

        ''' <summary>
        ''' Centres the scaled content in the area and subtracts the scaled content origin, so a
        ''' bound that does not start at zero still lands centred. It then shifts by the left and
        ''' top margin to reach page coordinates.
        ''' </summary>
        Private Function GetCenterTranslation(contentBound As Rect, actualPrintableArea As Size, margin As Thickness, scale As Double) As Coordinate2D(Of Double)

            ' 中央に配置
            Dim centerdX As Double = (actualPrintableArea.Width - contentBound.Width * scale) / 2.0 - contentBound.Left * scale + margin.Left
            Dim centerdY As Double = (actualPrintableArea.Height - contentBound.Height * scale) / 2.0 - contentBound.Top * scale + margin.Top

            Return Coordinate2D.Create(centerdX, centerdY)
        End Function

        Private Function CreateTransform(ByVal scale As Double, offset As Coordinate2D(Of Double)) As Media.Transform
            Dim transforms As New List(Of Media.Transform)

            ' Scale and translation are added only when they differ from their neutral values. A
            ' single transform is returned alone; two form a group applied in list order, scale
            ' first.
            If (scale <> 1.0R) Then
                transforms.Add(New Media.ScaleTransform(scale, scale))
            End If

            If (Not offset.X = 0.0R OrElse Not offset.Y = 0.0) Then
                transforms.Add(New Media.TranslateTransform(offset.X, offset.Y))
            End If

            If (transforms.Count = 0) Then
                Return Media.Transform.Identity
            End If

            If (transforms.Count = 1) Then
                Return transforms(0)
            End If

            Dim ret As New Media.TransformGroup()
            For Each transform As Media.Transform In transforms
                ret.Children.Add(transform)
            Next

            Return ret
        End Function


    End Class

    ''' <summary>
    ''' User-supplied adjustment: the content bound is ignored, and only the paper size and the two
    ''' millimetre pairs decide the result.
    ''' </summary>
    Public Class DistanceParamCalibration
        Implements ICalibration

#Region "フィールド"

        Public Shared ReadOnly [Default] As New DistanceParamCalibration(Nothing, Nothing)

        Private ReadOnly _translateInMillimeters As Coordinate2D(Of Double)

        Private ReadOnly _scaleInMillimeters As Coordinate2D(Of Double)

#End Region

#Region "コンストラクタ"

        Public Sub New(translateInMillimeters As Coordinate2D(Of Double), scaleInMillimeters As Coordinate2D(Of Double))
            _translateInMillimeters = translateInMillimeters
            _scaleInMillimeters = scaleInMillimeters
        End Sub

#End Region


        Public ReadOnly Property TranslateInMillimeters As Coordinate2D(Of Double)
            Get
                Return _translateInMillimeters
            End Get
        End Property

        Public ReadOnly Property ScaleInMillimeters As Coordinate2D(Of Double)
            Get
                Return _scaleInMillimeters
            End Get
        End Property

        Public Function CreateAjustmentTransform(ByVal contentBound As Rect, ByVal capabilities As PrintCapabilities) As Media.Transform Implements ICalibration.CreateAjustmentTransform

            ' 用紙の物理サイズ.
            Dim widthInDIPs As Double = capabilities.OrientedPageMediaWidth.GetValueOrDefault
            Dim heightInDIPs As Double = capabilities.OrientedPageMediaHeight.GetValueOrDefault

            ' DIPsに変換する.
            Dim scale As New Coordinate2D(Of Double)( _
                ConvertMillimetersToRate(widthInDIPs, ScaleInMillimeters.X), _
                ConvertMillimetersToRate(heightInDIPs, ScaleInMillimeters.Y))

            ' The translation does not depend on paper size; each millimetre value is converted to
            ' DIPs directly.
            Dim translate As New Coordinate2D(Of Double)( _
                ConvertMillimetersToDIPs(TranslateInMillimeters.X), _
                ConvertMillimetersToDIPs(TranslateInMillimeters.Y))

            Return CreateTransform(scale, translate)
        End Function

        ''' <summary>
        ''' Scale precedes translation in the group, so the offset is not scaled; an empty group is
        ''' replaced by Transform.Identity.
        ''' </summary>
        Private Shared Function CreateTransform(ByVal scale As Coordinate2D(Of Double), offset As Coordinate2D(Of Double)) As Media.Transform

            Dim ret As New Media.TransformGroup

            If (Not scale.X = 1.0R OrElse Not scale.Y = 1.0) Then
                ret.Children.Add(New Media.ScaleTransform(scale.X, scale.Y))
            End If

            If (Not offset.X = 0.0R OrElse Not offset.Y = 0.0) Then
                ret.Children.Add(New Media.TranslateTransform(offset.X, offset.Y))
            End If

            If (ret.Children.Any) Then
                Return ret
            End If

            Return Media.Transform.Identity
        End Function


        ''' <summary>
        ''' Returns the rate that grows the page by deltaInMillimeters: (base + delta in DIPs) /
        ''' base. Example: a base of 1000 DIPs and a delta converting to 10 DIPs give 1.01, while a
        ''' negative delta gives a rate below 1.
        ''' </summary>
        Private Shared Function ConvertMillimetersToRate(ByVal baseInDIPs As Double, ByVal deltaInMillimeters As Double) As Double
            If (baseInDIPs = 0.0R) Then
                Return 1.0R
            End If
            Return (baseInDIPs + ConvertMillimetersToDIPs(deltaInMillimeters)) / baseInDIPs
        End Function

    End Class

End Namespace

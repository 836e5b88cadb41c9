' Per-page bundle of page-level print settings and calibrations. PageDesign uses PrintSettings to
' build the page ticket, then applies InnerCalibrations in order and UserCalibration last to place
' the content.
Imports System.Collections.ObjectModel
Imports System.Printing

Namespace Wpf

    Public Class PageSettings

#Region "フィールド"

        Private ReadOnly _printSettings As PageLevelPrintSettings

        Private ReadOnly _userCalibration As DistanceParamCalibration

        Private ReadOnly _innerCalibrations As ReadOnlyCollection(Of ICalibration)

#End Region

#Region "コンストラクタ"

        Public Sub New(ByVal printSettings As PageLevelPrintSettings, ByVal userCalibration As DistanceParamCalibration, ByVal ParamArray innerCalibrations() As ICalibration)
            _printSettings = printSettings
            _userCalibration = userCalibration
            ' ReadOnlyCollection wraps the ParamArray array without copying it. With no extra
            ' arguments the collection is empty, and an array passed in directly still shows later
            ' changes made through it by the caller.
            _innerCalibrations = New ReadOnlyCollection(Of ICalibration)(innerCalibrations)
        End Sub

#End Region

#Region "プロパティ"

        Public ReadOnly Property PrintSettings As PageLevelPrintSettings
            Get
                Return _printSettings
            End Get
        End Property

        ''' <summary>
        ''' ユーザー設定による補正処理を取得する.
        ''' </summary>
        Public ReadOnly Property UserCalibration As DistanceParamCalibration
            Get
                Return _userCalibration
            End Get
        End Property

        Public ReadOnly Property InnerCalibrations As ReadOnlyCollection(Of ICalibration)
            Get
                Return _innerCalibrations
            End Get
        End Property

#End Region


    End Class

End Namespace

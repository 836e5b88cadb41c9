' Abstract page that turns an element supplied by a subclass into a printable FixedPage for a
' given queue. CreatePage builds the page ticket from the page settings, queries capabilities with
' that ticket, sizes the page to the oriented media and binds the content to the print model.
' Whenever the content is resized, it rebuilds the page's RenderTransform by chaining the inner
' calibrations and then the user calibration. The generic subclass only adds a typed view of the
' same model.
Imports System.Printing
Imports System.Windows
Imports System.Windows.Documents

Namespace Wpf

    Public MustInherit Class PageDesign

#Region "フィールド"

        Private ReadOnly _settings As PageSettings

        Private ReadOnly _printModel As PrintModel

#End Region


        ''' <summary>
        ''' CreatePage adds the returned element as the child of a new FixedPage and sets its
        ''' DataContext, once per call.
        ''' </summary>
        Protected MustOverride Function CreateNakedTypesetting() As Windows.FrameworkElement

#Region "コンストラクタ"

        Public Sub New(ByVal printModel As PrintModel, ByVal settings As PageSettings)
            _printModel = printModel
            _settings = settings
        End Sub

#End Region


#Region "プロパティ"

        Public ReadOnly Property Settings As PageSettings
            Get
                Return _settings
            End Get
        End Property

        Public ReadOnly Property PrintModel As PrintModel
            Get
                Return _printModel
            End Get
        End Property

#End Region


        ''' <summary>
        ''' Width and height fall back to NaN when the capabilities give no media size, so the page
        ''' is then not given a fixed size; the same capabilities are later captured by the
        ''' SizeChanged handler.
        ''' </summary>
        Public Function CreatePage(ByVal queue As PrintQueue, ByVal baseTicket As PrintTicket) As FixedPage
            Dim ticket As PrintTicket = Settings.PrintSettings.CreateTicket(queue, baseTicket)
            Dim capabilities As PrintCapabilities = queue.GetPrintCapabilities(ticket)

            ' 描画するコンテンツが含まれるFixedPageを作成する.
            Dim page As New FixedPage With { _
                .Width = capabilities.OrientedPageMediaWidth.GetValueOrDefault(Double.NaN), _
                .Height = capabilities.OrientedPageMediaHeight.GetValueOrDefault(Double.NaN) _
            }

            ' FixedPageコンテンツを作成する.
            Dim content As FrameworkElement = CreateNakedTypesetting()

            ' バインドするデータコンテキストはこのPageにしておく.
            ' このFixedPageはデータコンテキストをコンテンツへ継承する.
            content.DataContext = PrintModel

            ' サイズが変わったら補正を適用する.
            AddHandler content.SizeChanged, Sub(lsender, largs) page.RenderTransform = CreateTransform(content, capabilities)

            ' コンテンツの四隅を設定する.
            FixedPage.SetLeft(content, 0.0)
            FixedPage.SetTop(content, 0.0)
            FixedPage.SetRight(content, 0.0)
            FixedPage.SetBottom(content, 0.0)

            ' コンテンツを追加する.
            page.Children.Add(content)

            ' ページ印刷設定を設定する.
            page.PrintTicket = ticket

            ' レイアウトを反映する.
            page.UpdateLayout()

            ' UpdateLayout has already run measure and arrange, which raises SizeChanged for the
            ' content, so the returned page normally already carries its calibration transform.
            Return page
        End Function

        ''' <summary>
        ''' Each calibration receives the content rectangle as transformed by all earlier ones, and
        ''' its own transform is appended after theirs. Inner calibrations therefore run in order,
        ''' and the user calibration always runs last. Example: if the first scales by 0.5, the
        ''' second sees a bound half the content size.
        ''' </summary>
        Private Function CreateTransform(content As Windows.FrameworkElement, capabilities As PrintCapabilities) As Media.Transform
            Dim transforms As New Media.TransformGroup()

            ' コンテントの境界を取得する.
            Dim actualSize As New Size(content.ActualWidth, content.ActualHeight)
            Dim bound As New Rect(actualSize)

            ' 順に変換する.
            For Each calibration As ICalibration In Settings.InnerCalibrations.Concat({Settings.UserCalibration})

                ' 変換する.
                Dim nextBound As Rect = transforms.TransformBounds(bound)

                ' 適用する. ※今のところ強制サイズは適用しない.
                transforms.Children.Add( _
                    calibration.CreateAjustmentTransform( _
                        contentBound:=nextBound, _
                        capabilities:=capabilities))
            Next

            Return transforms
        End Function

    End Class

    ''' <summary>
    ''' Exposes the model with its concrete type. The base PrintModel property and this one return
    ''' the same object, and the base one is what CreatePage binds.
    ''' </summary>
    Public MustInherit Class PageDesign(Of TPrintModel As PrintModel) : Inherits PageDesign

#Region "フィールド"

        Private ReadOnly _printModel As TPrintModel

#End Region

#Region "コンストラクタ"

        Public Sub New(ByVal printModel As TPrintModel, ByVal settings As PageSettings)
            MyBase.New(printModel, settings)
            _printModel = printModel
        End Sub

#End Region


        Public Overloads ReadOnly Property PrintModel As TPrintModel
            Get
                Return _printModel
            End Get
        End Property

    End Class

End Namespace

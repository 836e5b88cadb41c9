' Immutable description of one print document: a name, document-level print settings, a
' print-queue design and an ordered list of page designs. The page order given to the constructor
' is kept in PageDesigns.
Imports System.Collections.ObjectModel

Namespace Wpf

    Public Class DocumentDesign

#Region "フィールド"

        Private ReadOnly _name As String

        Private ReadOnly _defaultPrintSettings As DocumentLevelPrintSettings

        Private ReadOnly _printQueueDesign As PrintQueueDesign

        Private ReadOnly _pageDesigns As ReadOnlyCollection(Of PageDesign)

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Only pageDesigns is dereferenced; the other arguments are stored as given, Nothing
        ''' included.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal docPrintSettings As DocumentLevelPrintSettings, ByVal printQueueDesign As PrintQueueDesign, ByVal pageDesigns As IEnumerable(Of PageDesign))
            _name = name
            _defaultPrintSettings = docPrintSettings
            _printQueueDesign = printQueueDesign
            ' ToArray copies the sequence once, so later changes to the source do not reach
            ' PageDesigns, and a Nothing sequence throws ArgumentNullException here.
            _pageDesigns = New ReadOnlyCollection(Of PageDesign)(pageDesigns.ToArray)
        End Sub

#End Region


        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property PrintSettings As DocumentLevelPrintSettings
            Get
                Return _defaultPrintSettings
            End Get
        End Property

        Public ReadOnly Property PrintQueueDesign As PrintQueueDesign
            Get
                Return _printQueueDesign
            End Get
        End Property

        Public ReadOnly Property PageDesigns As ReadOnlyCollection(Of PageDesign)
            Get
                Return _pageDesigns
            End Get
        End Property

    End Class

End Namespace

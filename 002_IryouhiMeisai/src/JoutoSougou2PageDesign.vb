' Pairs a JoutoSougou2PrintModel and its page settings with the JoutoSougou_2Typesetting layout,
' leaving the rest of the printing work to the base page design.
Imports System.Windows

Public Class JoutoSougou2PageDesign
    Inherits Print.Wpf.PageDesign(Of JoutoSougou2PrintModel)

    Public Sub New(printModel As JoutoSougou2PrintModel, settings As Print.Wpf.PageSettings)
        MyBase.New(printModel, settings)
    End Sub

    ''' <summary>
    ''' Each call builds a new layout element, and none is cached here.
    ''' </summary>
    Protected Overrides Function CreateNakedTypesetting() As FrameworkElement
        Return New JoutoSougou_2Typesetting
    End Function

End Class

' Pairs a JoutoSougouPrintModel and its page settings with the JoutoSougouTypesetting layout,
' leaving the rest of the printing work to the base page design.
Imports System.Windows

Public Class JoutoSougouPageDesign
    Inherits Print.Wpf.PageDesign(Of JoutoSougouPrintModel)

    Public Sub New(printModel As JoutoSougouPrintModel, settings As Print.Wpf.PageSettings)
        MyBase.New(printModel, settings)
    End Sub

    ''' <summary>
    ''' Each call builds a new layout element, and none is cached here.
    ''' </summary>
    Protected Overrides Function CreateNakedTypesetting() As FrameworkElement
        Return New JoutoSougouTypesetting
    End Function

End Class

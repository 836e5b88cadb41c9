' Contract for building a transform that fits a content rectangle to a printer's print
' capabilities.
Imports System.Windows

Namespace Wpf

Public Interface ICalibration
    Function CreateAjustmentTransform(contentBound As Rect, capabilities As System.Printing.PrintCapabilities) As Media.Transform
End Interface

End Namespace

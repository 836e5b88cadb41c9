''' <summary>
''' The name must match x:Class in the XAML, which declares SheetLayout.
''' </summary>
Public Class SelfMedication_2Typesetting
End Class

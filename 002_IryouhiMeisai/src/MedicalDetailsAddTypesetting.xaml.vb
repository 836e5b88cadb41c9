''' <summary>
''' Code-behind for a XAML view; it adds no members here.
''' </summary>
Public Class MedicalDetailsAdditionalTypesetting
End Class

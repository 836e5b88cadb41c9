''' <summary>
''' Row cells, headers and input limits are defined in the designer partial.
''' </summary>
Public Class SelfMedicationTemplate

End Class

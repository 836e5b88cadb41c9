''' <summary>
''' Eight subclasses each tie a print model to one concrete sheet layout from PrintSheets. Each does
''' this by passing its base constructor a lambda that creates that layout. Apart from choosing the
''' layout, none of them adds state or behaviour.
''' </summary>
Public Class JoutoSougouPrintModelInMaking
    Inherits JoutoSougouPrintModel

    Public Sub New()
        ' The lambda builds a new layout each time it is invoked, so the base receives a factory
        ' rather than one shared visual.
        MyBase.New(Function() New PrintSheets.JoutoSougouLayout())
    End Sub
End Class
Public Class JoutoSougou2PrintModelInMaking
    Inherits JoutoSougou2PrintModel

    Public Sub New()
        MyBase.New(Function() New PrintSheets.JoutoSougou_2Layout())
    End Sub
End Class
Public Class MedicalDetailsAdditionalPrintModelInMaking
    Inherits MedicalDetailsAdditionalPrintModel

    Public Sub New()
        MyBase.New(Function() New PrintSheets.MedicalDetailsAdditionalLayout())
    End Sub
End Class
Public Class MedicalDetails2PrintModelInMaking
    Inherits MedicalDetails2PrintModel

    Public Sub New()
        MyBase.New(Function() New PrintSheets.MedicalDetails_2Layout())
    End Sub
End Class
Public Class MedicalDetailsPrintModelInMaking
    Inherits MedicalDetailsPrintModel

    Public Sub New()
        MyBase.New(Function() New PrintSheets.MedicalDetailsLayout())
    End Sub
End Class
Public Class SelfMedication2PrintModelInMaking
    Inherits SelfMedication2PrintModel

    Public Sub New()
        MyBase.New(Function() New PrintSheets.SelfMedication_2Layout())
    End Sub
End Class
Public Class SelfMedicationAdditionalPrintModelInMaking
    Inherits SelfMedicationAdditionalPrintModel

    Public Sub New()
        ' Passing this lambda as Func(Of Visual) compiles only because the layout type derives
        ' from System.Windows.Media.Visual.
        MyBase.New(Function() New PrintSheets.SelfMedicationAdditionalLayout())
    End Sub
End Class
Public Class SelfMedicationPrintModelInMaking
    Inherits SelfMedicationPrintModel

    Public Sub New()
        MyBase.New(Function() New PrintSheets.SelfMedicationLayout())
    End Sub
End Class

' Print data that holds nothing beyond the layout callback passed on to PrintModel.
Option Explicit On
Option Strict On

''' <summary>
''' 医療費等の明細書付表用印刷データ
''' </summary>
Public Class MedicalDetails2PrintModel : Inherits Print.Wpf.PrintModel

    Sub New(ByVal createSheetLayoutCallback As Func(Of System.Windows.Media.Visual))
        MyBase.New(createSheetLayoutCallback)
    End Sub

End Class

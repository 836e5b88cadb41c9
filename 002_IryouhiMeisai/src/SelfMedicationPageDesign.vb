' Pairs SelfMedicationPrintModel with the PageDesign base and supplies SelfMedicationTypesetting
' as the element to place; the constructor forwards the model and settings to the base and keeps
' no state here.
Option Explicit On
Option Strict On

Imports System.Printing
Imports System.Windows
Imports System.Windows.Controls
Imports IryouhiMeisai.Print.Wpf

''' <summary>
''' セルフメディケーション税の明細書のページデザイン
''' </summary>
Public Class SelfMedicationPageDesign
    Inherits PageDesign(Of SelfMedicationPrintModel)

    ''' <summary>
    ''' デフォルトコンストラクタ.
    ''' </summary>
    Public Sub New(ByVal printModel As SelfMedicationPrintModel,
                    ByVal settings As PageSettings)
        MyBase.New(printModel, settings)
    End Sub

    ''' <summary>
    ''' 配置するコントロールを生成する
    ''' </summary>
    Protected Overrides Function CreateNakedTypesetting() As FrameworkElement
        ' A new SelfMedicationTypesetting is returned every call, so no element is shared between
        ' calls.
        Return New SelfMedicationTypesetting()
    End Function

End Class

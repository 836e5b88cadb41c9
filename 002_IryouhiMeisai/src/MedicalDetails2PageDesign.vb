' Pairs MedicalDetails2PrintModel with the PageDesign base and supplies
' MedicalDetails_2Typesetting as the element to place; the constructor passes the model and
' settings straight to the base and keeps no state here.
Option Explicit On
Option Strict On

Imports System.Printing
Imports System.Windows
Imports System.Windows.Controls
Imports IryouhiMeisai.Print.Wpf

''' <summary>
''' 医療費等の明細書付表のページデザイン
''' </summary>
Public Class MedicalDetails2PageDesign
    Inherits PageDesign(Of MedicalDetails2PrintModel)

    ''' <summary>
    ''' デフォルトコンストラクタ.
    ''' </summary>
    Public Sub New(ByVal printModel As MedicalDetails2PrintModel,
                    ByVal settings As PageSettings)
        MyBase.New(printModel, settings)
    End Sub

    ''' <summary>
    ''' 配置するコントロールを生成する
    ''' </summary>
    Protected Overrides Function CreateNakedTypesetting() As FrameworkElement
        ' A new MedicalDetails_2Typesetting is created on every call, so no element is shared
        ' between calls.
        Return New MedicalDetails_2Typesetting()
    End Function

End Class

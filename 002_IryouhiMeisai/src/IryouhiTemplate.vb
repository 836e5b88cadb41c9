' Defines a MultiRow template whose constructor builds the layout the designer generates.
Imports GrapeCity.Win.MultiRow

Partial Public Class IryouhiTemplate
    Inherits Template

    Public Sub New()

        ' この呼び出しは、Windowsフォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class

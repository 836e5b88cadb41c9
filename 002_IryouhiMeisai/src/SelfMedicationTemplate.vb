''' <summary>
''' Row cells, headers and input limits are defined in the designer partial.
''' </summary>
Public Class SelfMedicationTemplate

    ''' <summary>
    ''' Cell fields such as GcTextBoxCell1 stay Nothing until InitializeComponent runs.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windowsフォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class

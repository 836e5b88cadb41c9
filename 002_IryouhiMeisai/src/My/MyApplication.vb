' Sets a three-second minimum splash screen display time, then lets the base application finish
' startup initialization.
Imports System.Collections.ObjectModel

Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' アプリケーション初期化処理（スプラッシュ画面の最低表示時間を設定）
        ''' </summary>
        Protected Overrides Function OnInitialize(ByVal commandLineArgs As ReadOnlyCollection(Of String)) As Boolean
            'スプラッシュ画面を最低3秒表示します。
            Me.MinimumSplashScreenDisplayTime = 3000
            ' The base result is returned unchanged, so if it returns False, startup stops.
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

    End Class

End Namespace

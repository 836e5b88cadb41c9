Option Explicit On
Option Strict On

''' <summary>
''' The splash form only fills in its version label when it loads.
''' </summary>
Public Class IryouhiSplashScreen
    ''' <summary>
    ''' フォームLoad（バージョン情報画面と同じバージョン表記）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub IryouhiSplashScreen_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Both version parts are literal strings, so the label changes only when they are edited
        ' here; it reads バージョン：Ver.10.0（2026.0.0.0）.
        LblVersion.Text = String.Format("バージョン：Ver.{0}（{1}）",
                            "10.0", "2026.0.0.0")
    End Sub
End Class

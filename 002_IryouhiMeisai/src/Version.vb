Option Explicit On
Option Strict On

Public Class Version
    ''' <summary>
    ''' フォームLoad
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VersionWindow_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        LblVersion.Text = String.Format("バージョン：Ver.{0}（{1}）",
                            "10.0", "2026.0.0.0")
        LblCopyRight.Text = "Copyright 株式会社ゼンアオイロ 2026 All rights reserved."
    End Sub
    ''' <summary>
    ''' 終了ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnEsc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEsc.Click
        ' ControlBox is False, so this button is the only built-in way to close the window.
        Me.Close()
    End Sub
End Class

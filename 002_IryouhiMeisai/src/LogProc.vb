' Appends one timestamped line, followed by the exception text when one is given, to
' IryouhiMeisai.log in a BlueReturnA\LOG folder under the parent of the common documents folder.
' The file is opened for appending as UTF-8 (code page 65001) and closed after each write. Every
' error is caught and ignored, so logging never throws to the caller.
Imports System.Text
Imports System.IO

Public Class LogProc
    ''' <summary>
    ''' ログファイルの保存場所
    ''' </summary>
    Private Const LOG_PATH As String = "BlueReturnA\LOG\"

    ''' <summary>
    ''' ログデータを書く
    ''' </summary>
    Public Shared Sub WriteLog(msg As String, Optional ByVal ex As Exception = Nothing)
        Try
            ' The directory is not created here; if it is missing, the StreamWriter constructor
            ' throws and the entry is dropped silently.
            Dim logPath As String = Directory.GetParent(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonDocuments)).ToString + Path.DirectorySeparatorChar + LOG_PATH
            Dim nowDate As Date = Now()
            Dim filePath = logPath & "IryouhiMeisai.log"
            Dim targetStr = nowDate.ToString("yyyy/MM/dd HH:mm:ss") & " " & msg
            If Not ex Is Nothing Then
                targetStr += vbCrLf & ex.ToString
            End If

            Dim SW As StreamWriter = Nothing
            Try
                SW = New StreamWriter(filePath, True, System.Text.Encoding.GetEncoding(65001))
                SW.WriteLine(targetStr)
            Catch e As Exception
                '何もしない
            Finally
                If Not SW Is Nothing Then
                    SW.Close()
                End If
            End Try
        Catch ex2 As Exception
            '何もしない
        End Try
    End Sub
End Class

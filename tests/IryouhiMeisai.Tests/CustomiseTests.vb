''' <summary>
''' 001: インストーラのカスタム動作.
''' </summary>
Public Class CustomiseTests

    ''' <summary>
    ''' Both tests append to the same log in the temp folder. Because of that, each one checks only
    ''' the line count or the last line, never the whole file.
    ''' </summary>
    Private Shared ReadOnly LogPath As String = Path.Combine(Path.GetTempPath(), "customise.log")

    ''' <summary>
    ''' The log is decoded as Shift_JIS. Its last line is the one just appended by the call under
    ''' test.
    ''' </summary>
    Private Shared Function LastLogLine() As String
        Return File.ReadAllLines(LogPath, Text.Encoding.GetEncoding("shift_jis")).Last()
    End Function

    <Fact>
    Public Sub InstallExampleWritesTheInfoLineForAFolder()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim linesBefore As Integer = If(File.Exists(LogPath), File.ReadAllLines(LogPath).Length, 0)

        ' Main gets a single argument of the form /dir=folder, naming a folder that exists. It
        ' must append exactly one info line.
        InstallExample.InstallExample.Main({"/dir=" & folder})

        Assert.Equal(linesBefore + 1, File.ReadAllLines(LogPath).Length)
        Assert.Contains("I-000  CUSTOMISE", LastLogLine())
    End Sub

    <Fact>
    Public Sub ErrorLogLineCarriesTheCodeAndTheInnerMessage()
        ' setMessage is called before writeErrorLog. The test expects code "3" to be written as
        ' E-007, with the inner exception's message after the final colon.
        Dim installer As New Customise.Customise()
        installer.setMessage()

        installer.writeErrorLog(LogPath, New Customise.BRAApplicationException("3", New IOException("denied here")))

        Dim line As String = LastLogLine()
        Assert.Contains("E-007  CUSTOMISE", line)
        Assert.EndsWith(":denied here", line)
    End Sub

End Class

''' <summary>
''' インストーラの代わりに Customise を呼び出す例: InstallExample.exe /dir=FOLDER
''' </summary>
Public Module InstallExample

    Sub Main(ByVal args As String())
        Dim installer As New Customise.Customise()
        ' インストーラと同じく /名前=値 の引数を Context.Parameters に渡す.
        installer.Context = New InstallContext()
        For Each arg As String In args
            Dim pair As String() = arg.TrimStart("/"c, "-"c).Split(New Char() {"="c}, 2)
            installer.Context.Parameters(pair(0)) = If(pair.Length > 1, pair(1), "")
        Next
        installer.Install(New Collections.Hashtable())
    End Sub

End Module

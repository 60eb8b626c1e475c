''' <summary>
''' Passes the first command-line argument to Process.Start only when it begins with an accepted
''' scheme prefix.
''' </summary>
Module OpenURL

    Sub Main(ByVal CmdArgs() As String)
        If (CmdArgs.Length > 0) Then
            If ((Mid(CmdArgs(0), 1, 7) = "http://") Or (Mid(CmdArgs(0), 1, 6) = "ftp://") Or (Mid(CmdArgs(0), 1, 7) = "mailto:")) Then Process.Start(CmdArgs(0))
        End If
        End
    End Sub

End Module

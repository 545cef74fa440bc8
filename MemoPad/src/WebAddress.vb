''' <summary>
''' Opens a web address in the browser. On Unix xdg-open is started with the address as its one
''' argument (quoted, as Mono splits the argument line the way a shell does); elsewhere the shell
''' opens the address.
''' </summary>
Public Module WebAddress

    Public Sub Open(ByVal Address As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start(New ProcessStartInfo("xdg-open", "'" & Address.Replace("'", "'\''") & "'") With {.UseShellExecute = False})
        Else
            Process.Start(Address)
        End If
    End Sub
End Module

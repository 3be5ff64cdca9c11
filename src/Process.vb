''' <summary>
''' Stand-in for System.Diagnostics.Process.Start(path) with shell execute, which under Mono 6.8
''' finds xdg-open but never runs it (a runtime bug, mended in later Mono). It hands the file,
''' folder or address to xdg-open as one argument, "\" turned into "/"; without xdg-open it throws
''' as before, and the caller shows its own message.
''' </summary>
Friend NotInheritable Class Process

    Friend Shared Sub Start(ByVal cesta As String)
        System.Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", """" & cesta.Replace("\", "/") & """") With {.UseShellExecute = False}).Dispose()
    End Sub

End Class

Imports System.Net
Imports System.Net.Sockets

Public Class HomeTests
    Inherits FormTest

    '//Stand-in serveru aktualizací: Python http.server na 127.0.0.1 se složkou aktual/vergmym.txt
    Private Function Serve(verze As String) As Process
        Dim složka = Path.Combine(App, "test", User & "-web")
        Directory.CreateDirectory(Path.Combine(složka, "aktual"))
        File.WriteAllText(Path.Combine(složka, "aktual", "vergmym.txt"), verze)
        ' Port 0 lets the system pick a free port, and stopping the listener frees that port for
        ' the server.
        Dim volný As New TcpListener(IPAddress.Loopback, 0)
        volný.Start()
        Dim port = CType(volný.LocalEndpoint, IPEndPoint).Port
        volný.Stop()
        Dim server = Process.Start(New ProcessStartInfo("python3", "-m http.server --bind 127.0.0.1 " & port) With {.WorkingDirectory = složka, .UseShellExecute = False, .RedirectStandardError = True})
        ' A SocketException means the server is not listening yet, so WaitFor keeps polling.
        WaitFor(Function()
                    Try
                        Using c As New TcpClient("127.0.0.1", port)
                        End Using
                        Return True
                    Catch ex As SocketException
                        Return False
                    End Try
                End Function)
        ' This replaces the whole Ini with a single [General] key.
        File.WriteAllText(Ini, "[General]" & vbCrLf & "UpdateUrl=http://127.0.0.1:" & port & "/aktual/vergmym.txt" & vbCrLf)
        Return server
    End Function

    <Test>
    Public Sub VersionCheckShowsNewestVersionFromUpdateServer()
        ' The program reports its own version as 4.2 (see StartTests), so an offer of 4.3 must
        ' show the download button and an offer of 4.2 must hide it.
        Dim server = Serve("4.3")
        Try
            Start()
            WaitFor(Function() f.lblWebVerze.Text = "4.3")
            Assert.IsTrue(f.btnStáhnouNovouVerzi.Visible)
            f.Close()
            ' http.server reads the file on each request, so rewriting it changes the next answer
            ' without a restart.
            File.WriteAllText(Path.Combine(App, "test", User & "-web", "aktual", "vergmym.txt"), "4.2")
            Start()
            WaitFor(Function() f.lblWebVerze.Text = "4.2")
            Assert.IsFalse(f.btnStáhnouNovouVerzi.Visible)
        Finally
            ' Killing the server in Finally keeps a failed assert from leaving python3 running on
            ' the port.
            server.Kill()
            server.WaitForExit()
        End Try
        f.Close()
        Clean()
        Start()
        WaitFor(Function() f.lblWebVerze.Text = "Nepodařilo se zjistit, zkuste to prosím později")
    End Sub

    <Test>
    Public Sub ActivationKeyDownloadIsRefusedAndProgramStaysUnactivated()
        Start()
        f.btnAktivovat.PerformClick()
        StringAssert.StartsWith("Nepodařilo se stáhnout aktivační klíč", f.lblStavAktivace.Text)
        f.XtraTabControl2.SelectedTabPage = f.TabManager
        f.KryptonButton27.PerformClick()
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
    End Sub

    <Test>
    Public Sub DemoActivationUnlocksActionsForThisRun()
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabManager
        f.KryptonButton27.PerformClick()
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
        ' Appending "1" makes the entered code wrong, while the plain call enters the code
        ' unchanged.
        DemoActivate(Function(code) code & "1")
        Assert.AreEqual("Nesprávný kód", LastSaid)
        DemoActivate()
        Assert.AreEqual("Aktivováno", LastSaid)
        ' The same button now passes the activation check and stops at the next rule, which is
        ' that no group is selected.
        f.KryptonButton27.PerformClick()
        Assert.AreEqual("Nebyla vybrána skupina", LastSaid)
    End Sub

    <Test>
    Public Sub LinksAreHandedToTheSystemAndMailSaysWhenNothingOpensIt()
        Start()
        Dim otevřeno = Opener()
        f.KryptonButton37.PerformClick()
        f.XtraTabControl2.SelectedTabPage = f.TabAbout
        f.KryptonButton1.PerformClick()
        f.KryptonButton3.PerformClick()
        f.KryptonButton2.PerformClick()
        ' AreEquivalent ignores order, so the four targets may open in any order.
        CollectionAssert.AreEquivalent({"http://notes-feedback.example/feedback.aspx", "http://notes-web.example/", "http://notes.example", "mailto:info@notes.example"}, Opened(otevřeno, 4))
        Assert.IsEmpty(Said)
        ' With Opener(False) the link button still says nothing, but the mail button reports that
        ' no program handles mailto.
        Opener(False)
        f.KryptonButton3.PerformClick()
        Assert.IsEmpty(Said)
        f.KryptonButton2.PerformClick()
        Assert.AreEqual("Nelze spustit asociovaný program pro příkaz ""mailto:""", LastSaid)
    End Sub

End Class

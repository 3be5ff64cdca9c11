Imports System.Runtime.InteropServices

Public Class StartTests
    Inherits FormTest

    ''' <summary>
    ''' These libX11 imports let WindowsNamed inspect the X display directly, apart from the form's
    ''' own properties.
    ''' </summary>
    Private Declare Function XOpenDisplay Lib "libX11" (name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11" (display As IntPtr) As IntPtr
    Private Declare Function XQueryTree Lib "libX11" (display As IntPtr, window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    Private Declare Function XFetchName Lib "libX11" (display As IntPtr, window As IntPtr, ByRef name As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11" (display As IntPtr) As Integer

    '//Počet oken na obrazovce (dětí kořenového okna X) s tímto názvem
    Private Shared Function WindowsNamed(title As String) As Integer
        ' Opens the default display, asks XQueryTree for the root window's children and reads each
        ' handle from the returned array at offset i × IntPtr.Size. It counts the windows whose
        ' name from XFetchName equals title; a window without a name makes XFetchName return 0 and
        ' is skipped.
        Dim display = XOpenDisplay(IntPtr.Zero), root, parent, children As IntPtr, count As Integer
        XQueryTree(display, XDefaultRootWindow(display), root, parent, children, count)
        Dim found = 0
        For i = 0 To count - 1
            Dim name As IntPtr
            If XFetchName(display, Marshal.ReadIntPtr(children, i * IntPtr.Size), name) <> 0 AndAlso Marshal.PtrToStringAnsi(name) = title Then found += 1
        Next
        XCloseDisplay(display)
        Return found
    End Function

    <Test>
    Public Sub StartOpensSixTabsWithSettingsAndStatistics()
        Directory.CreateDirectory(Path.Combine(Notes, "Práce"))
        File.WriteAllText(Path.Combine(Notes, "Práce", "Úkol.rtf"), "{\rtf1 a}")
        ' The appended lines give saved bounds, 85 % opacity, always-on-top, no taskbar entry and
        ' a [Stat] section recording four earlier starts.
        File.AppendAllText(Ini, "LocX=40" & vbCrLf & "LocY=30" & vbCrLf & "SizX=700" & vbCrLf & "SizY=500" & vbCrLf & "Opac=85" & vbCrLf & "OnTop=True" & vbCrLf & "OnTask=False" & vbCrLf & "[Stat]" & vbCrLf & "StSum=4" & vbCrLf & "StLast=1.1.2026" & vbCrLf)
        Start()
        ' Other tests rely on this order, with TabEditor at index 1.
        Assert.AreEqual({"TabHome", "TabEditor", "TabManager", "TabBackup", "TabSettings", "TabAbout"}, f.XtraTabControl2.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray())
        '//Bez ikony na hlavním panelu (OnTask=False) zůstane okno, kde bylo uloženo, a jen jedno
        Assert.AreEqual(New Point(40, 30), f.Location)
        Assert.AreEqual(1, WindowsNamed(f.Text))
        Assert.AreEqual(New Size(700, 500), f.Size)
        Assert.AreEqual(0.85, f.Opacity, 0.01)
        Assert.IsTrue(f.TopMost)
        Assert.IsFalse(f.ShowInTaskbar)
        ' StSum=4 becomes 5, so this start is counted; one group folder and one note give 1 and 1,
        ' and the program reports version 4.2.
        Assert.AreEqual({"1", "1", "5", "1.1.2026", "4.2"}, {f.lblStatSkupin.Text, f.lblStatPozn.Text, f.lblStatSumStart.Text, f.lblStatLastStart.Text, f.lblPcVerze.Text})
        Assert.IsTrue(WasDisabled)
        Assert.AreEqual("100", f.ProgressBar1.Text)
    End Sub

    <Test>
    Public Sub RtfFromCommandLineOpensInEditor()
        Directory.CreateDirectory(Path.Combine(Notes, "Práce"))
        File.WriteAllText(Path.Combine(Notes, "Práce", "Úkol.rtf"), "{\rtf1 uvnitr}")
        ' A file inside Notes opens as a known note, with its group and note names taken from its
        ' folder and file name.
        Start(Path.Combine(Notes, "Práce", "Úkol.rtf"))
        '//Neaktivovaný program se po startu vrátí na první kartu; uživatel pak otevře editor
        f.XtraTabControl2.SelectedTabPage = f.TabEditor
        Assert.AreEqual({"Práce", "Úkol", "uvnitr"}, {f.cbSkupina.Text, f.cbPoznámka.Text, f.rtBox.Text})
        f.Close()

        Directory.CreateDirectory(Path.Combine(App, "externí"))
        File.WriteAllText(Path.Combine(App, "externí", "Dopis.rtf"), "{\rtf1 venku}")
        ' A file outside Notes opens in the editor's external-file mode.
        Start(Path.Combine(App, "externí", "Dopis.rtf"))
        f.XtraTabControl2.SelectedTabPage = f.TabEditor
        Assert.AreEqual({"Editor externího souboru rtf", "venku"}, {f.KryptonLabel40.Text, f.rtBox.Text})
        f.Close()

        '//Soubor zamčený jiným programem nejde přečíst
        Using zámek = File.Open(Path.Combine(App, "externí", "Dopis.rtf"), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Start(Path.Combine(App, "externí", "Dopis.rtf"))
        End Using
        StringAssert.StartsWith("Poznámku nelze otevřít: ", LastSaid)
        f.Close()

        '//Argument úlohy "Aktivovat program" editor nic neotevře; jiný text bez cesty soubor není
        Said.Clear()
        Start("actme")
        f.XtraTabControl2.SelectedTabPage = f.TabEditor
        Assert.AreEqual({"", ""}, {f.rtBox.Text, LastSaid})
        f.Close()
        ' "-x" has no path but is still taken as a file, so opening it fails.
        Start("-x")
        f.XtraTabControl2.SelectedTabPage = f.TabEditor
        StringAssert.StartsWith("Poznámku nelze otevřít: ", LastSaid)
        f.Close()

        '//Cesta bez složky nad skupinou, jako u souboru v kořeni disku
        Dim složka = Environment.CurrentDirectory
        ' The relative path is resolved against the current directory, which is restored in
        ' Finally for later tests.
        Environment.CurrentDirectory = App
        Try
            Start("externí/Dopis.rtf")
            f.XtraTabControl2.SelectedTabPage = f.TabEditor
            Assert.AreEqual({"Editor externího souboru rtf", "venku"}, {f.KryptonLabel40.Text, f.rtBox.Text})
        Finally
            Environment.CurrentDirectory = složka
        End Try
    End Sub

    <Test>
    Public Sub LooseNotesOfOlderVersionMoveToImportovano()
        ' Five loose notes lie in the Notes root, and Importováno already holds a Nákup.rtf with
        ' other text.
        Dim volné = {"Porada", "Nákup", "Beta", "Deník", "Agenda"}
        Directory.CreateDirectory(Path.Combine(Notes, "Importováno"))
        For Each n In volné
            File.WriteAllText(Path.Combine(Notes, n & ".rtf"), "{\rtf1 " & n & "}")
        Next
        '//Poznámku stejného jména import nepřepíše; ostatní přesune
        File.WriteAllText(Path.Combine(Notes, "Importováno", "Nákup.rtf"), "{\rtf1 už}")
        ' In the second round Nákup.rtf is still loose, so the import reports the same failure
        ' again and nothing else moves.
        For i = 1 To 2
            Start()
            Assert.AreEqual({"Nepodařilo se importovat některé poznámky ze starší verze"}, Said.ToArray())
            Assert.AreEqual({"Nákup.rtf"}, Directory.GetFiles(Notes).Select(Function(s) Path.GetFileName(s)).ToArray())
            For Each n In volné
                ' Importováno/Nákup.rtf keeps "už" and the loose Nákup.rtf stays where it is,
                ' while the other four now sit in Importováno with their own text.
                Assert.AreEqual("{\rtf1 " & If(n = "Nákup", "už", n) & "}", File.ReadAllText(Path.Combine(Notes, "Importováno", n & ".rtf")))
            Next
            f.Close()
            Said.Clear()
        Next
    End Sub

    <Test>
    Public Sub CloseSavesBoundsAndOpenNoteAndAsksForNewNote()
        Directory.CreateDirectory(Path.Combine(Notes, "Práce"))
        File.WriteAllText(Path.Combine(Notes, "Práce", "Úkol.rtf"), "{\rtf1 staré}")
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabEditor
        f.cbSkupina.Text = "Práce"
        f.cbPoznámka.Text = "Úkol"
        f.rtBox.Text = "nové"
        f.Size = New Size(720, 510)
        Dim místo = f.Location
        f.Close()
        Assert.IsTrue(f.IsDisposed)
        Assert.AreEqual("nové", RtfText(Path.Combine(Notes, "Práce", "Úkol.rtf")))
        CollectionAssert.IsSubsetOf({"LocX=" & místo.X, "LocY=" & místo.Y, "SizX=720", "SizY=510"}, File.ReadAllLines(Ini))

        ' With unsaved new text, closing asks whether to save, and answering Yes stops the close,
        ' so the form is not disposed and panSave is shown.
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabEditor
        f.rtBox.Text = "neuložená"
        Answer("Yes")
        f.Close()
        Assert.AreEqual("Máte novou neuloženou poznámku. Chcete ji uložit?", LastSaid)
        Assert.IsFalse(f.IsDisposed)
        Assert.IsTrue(f.panSave.Visible)
    End Sub

End Class

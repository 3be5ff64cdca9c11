''' <summary>
''' Checks the Backup tab against real files. Each test seeds one note and one older backup in its
''' own folders, starts the form and clicks buttons. It then inspects the backup folder, the list,
''' the messages the harness recorded and what a fake xdg-open received. Deleting needs both
''' activation and a confirming answer.
''' </summary>
Public Class BackupTests
    Inherits FormTest

    Private ReadOnly Property Backups As String
        Get
            ' The harness empties this same folder before each test, so only backups made by this
            ' test are listed.
            Return Path.Combine(App, "Backup", "test", User)
        End Get
    End Property

    '//Jedna poznámka, jedna starší záloha, start a karta Zálohování
    Private Sub OpenBackup()
        Directory.CreateDirectory(Path.Combine(Notes, "Domov"))
        File.WriteAllText(Path.Combine(Notes, "Domov", "Nákup.rtf"), "{\rtf1 mléko}")
        Directory.CreateDirectory(Backups)
        ' An empty file serves as the older backup: the tests list it, open it by path or delete
        ' it, but never read it as a zip.
        File.WriteAllText(Path.Combine(Backups, "2025.1.2 3-4-5-6.zip"), "")
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabBackup
    End Sub

    <Test>
    Public Sub BackupZipsTheNotesAndIsListedAtOnce()
        OpenBackup()
        CollectionAssert.AreEqual({"2025.1.2 3-4-5-6.zip"}, f.listZálohy.Items)
        f.KryptonButton29.PerformClick()
        Dim nová = Directory.GetFiles(Backups).Select(Function(z) Path.GetFileName(z)).Single(Function(z) z <> "2025.1.2 3-4-5-6.zip")
        ' Date parts are unpadded and separated by dots, the same form as the seeded name.
        StringAssert.StartsWith(Now.Year & "." & Now.Month & "." & Now.Day & " ", nová)
        CollectionAssert.AreEquivalent({"2025.1.2 3-4-5-6.zip", nová}, f.listZálohy.Items)
        Using zip = Ionic.Zip.ZipFile.Read(Path.Combine(Backups, nová))
            CollectionAssert.AreEqual({"Domov/Nákup.rtf"}, zip.EntryFileNames.Where(Function(n) n.EndsWith(".rtf")))
        End Using
    End Sub

    <Test>
    Public Sub OpeningABackupOrTheNotesHandsThemToTheSystem()
        OpenBackup()
        f.KryptonButton32.PerformClick()
        Assert.AreEqual("Nejprve vyberte zálohu, kterou chcete otevřít", LastSaid)
        f.listZálohy.SelectedIndex = 0
        Dim otevřeno = Opener()
        f.KryptonButton32.PerformClick()
        f.KryptonButton31.PerformClick()
        ' Each recorded line came from one xdg-open call with a single argument: the selected zip,
        ' then the notes folder.
        CollectionAssert.AreEquivalent({Path.Combine(Backups, "2025.1.2 3-4-5-6.zip"), Notes}, Opened(otevřeno, 2))
        ' Only the earlier warning was shown; a successful open adds no message.
        Assert.AreEqual(1, Said.Count)
        '//Bez programu, který by soubor otevřel, systém odmítne a program to oznámí
        Opener(False)
        f.KryptonButton32.PerformClick()
        StringAssert.StartsWith("Vyskytla se chyba při otevírání zvolené zálohy:", LastSaid)
        f.KryptonButton31.PerformClick()
        StringAssert.StartsWith("Vyskytla se chyba při otevírání skupin poznámek:", LastSaid)
        ' Each failed open adds one message, so one earlier message plus two now makes three.
        Assert.AreEqual(3, Said.Count)
    End Sub

    <Test>
    Public Sub BackupIsDeletedAfterAQuestion()
        OpenBackup()
        f.listZálohy.SelectedIndex = 0
        f.KryptonButton30.PerformClick()
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
        DemoActivate()
        f.listZálohy.SelectedIndex = -1
        f.KryptonButton30.PerformClick()
        Assert.AreEqual("Nejprve vyberte zálohu, kterou chcete smazat", LastSaid)
        f.listZálohy.SelectedIndex = 0
        Answer("No")
        f.KryptonButton30.PerformClick()
        Assert.IsTrue(File.Exists(Path.Combine(Backups, "2025.1.2 3-4-5-6.zip")))
        f.listZálohy.SelectedIndex = 0
        Answer("Yes")
        f.KryptonButton30.PerformClick()
        Assert.AreEqual("Opravdu si přejete smazat zvolenou zálohu?", LastSaid)
        Assert.IsEmpty(Directory.GetFiles(Backups))
        Assert.IsEmpty(f.listZálohy.Items)
    End Sub

End Class

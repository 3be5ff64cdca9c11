''' <summary>
''' Exercises the Manager tab against real files. Each test first calls OpenManager, which writes
''' notes as RTF files into group folders under Notes before Start reads them. The test then picks
''' rows, presses buttons and checks the files on disk, the Ini, the list boxes and the messages
''' shown. Tree rows are plain strings: a group name alone, followed by its notes as three spaces,
''' "&gt;", two spaces and the name, so rows are picked by their exact text. Creating groups and
''' moving notes work unactivated, while renaming notes and filling jump list slots refuse until
''' DemoActivate has run.
''' </summary>
Public Class ManagerTests
    Inherits FormTest

    '//Poznámky "skupina\poznámka" v uživatelské složce, start a karta Manažer
    Private Sub OpenManager(ParamArray notesToMake As String())
        For Each n In notesToMake
            Directory.CreateDirectory(Path.Combine(Notes, Path.GetDirectoryName(n.Replace("\", "/"))))
            File.WriteAllText(Path.Combine(Notes, n.Replace("\", "/") & ".rtf"), "{\rtf1 text " & n.Replace("\", "-") & "}")
        Next
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabManager
    End Sub

    ''' <summary>
    ''' IndexOf gives -1 for a missing row, which clears the selection instead of failing, so a
    ''' mistyped row shows up as the program's no-selection message.
    ''' </summary>
    Private Shared Sub Pick(list As ListBox, item As String)
        list.SelectedIndex = list.Items.IndexOf(item)
    End Sub

    <Test>
    Public Sub TreeShowsGroupsWithTheirNotes()
        ' Three notes in two groups make 2 group rows plus 3 note rows, 5 in all; the order of the
        ' groups is not asserted, only that each note row follows its own group.
        OpenManager("Domov\Nákup", "Domov\Vaření", "Práce\Úkol")
        CollectionAssert.AreEquivalent({"Domov", "Práce"}, f.lbSekce.Items)
        Dim tree = f.lbManager.Items.Cast(Of String).ToList()
        Assert.AreEqual(5, tree.Count)
        Assert.AreEqual(tree.IndexOf("Práce") + 1, tree.IndexOf("   >  Úkol"))
        CollectionAssert.AreEquivalent({"   >  Nákup", "   >  Vaření"}, tree.Skip(tree.IndexOf("Domov") + 1).Take(2))
        ' The jump list box must hold exactly the tree's rows in the same order.
        CollectionAssert.AreEqual(tree, f.lbJumList.Items)
    End Sub

    <Test>
    Public Sub GroupsAreCreatedRenamedAndDeleted()
        OpenManager("Domov\Nákup")
        f.tbNováSekce.Text = "Archiv"
        f.KryptonButton24.PerformClick()
        Assert.IsTrue(Directory.Exists(Path.Combine(Notes, "Archiv")))
        CollectionAssert.Contains(f.lbSekce.Items, "Archiv")
        DemoActivate()
        Pick(f.lbSekce, "Archiv")
        f.tbPřejmenováníSekce.Text = "Staré věci"
        f.KryptonButton27.PerformClick()
        Assert.IsTrue(Directory.Exists(Path.Combine(Notes, "Staré věci")))
        Assert.IsFalse(Directory.Exists(Path.Combine(Notes, "Archiv")))
        Pick(f.lbSekce, "Domov")
        ' The confirmation is answered in advance, so LastSaid holds the question; deleting Domov
        ' removes its note as well and leaves the empty renamed group as the only tree row.
        Answer("Yes")
        f.KryptonButton25.PerformClick()
        StringAssert.StartsWith("Opravdu si přejete smazat skupinu Domov", LastSaid)
        Assert.IsFalse(Directory.Exists(Path.Combine(Notes, "Domov")))
        CollectionAssert.AreEqual({"Staré věci"}, f.lbManager.Items)
    End Sub

    <Test>
    Public Sub NotesAreMovedRenamedAndDeleted()
        OpenManager("Domov\Nákup", "Práce\Úkol", "Abc\Úkol")
        Pick(f.lbManager, "   >  Nákup")
        Pick(f.lbSekce, "Práce")
        f.KryptonButton22.PerformClick()
        Assert.IsTrue(File.Exists(Path.Combine(Notes, "Práce", "Nákup.rtf")))
        Assert.IsFalse(File.Exists(Path.Combine(Notes, "Domov", "Nákup.rtf")))
        Pick(f.lbManager, "   >  Nákup")
        f.tbNovýNázevPoznámky.Text = "Seznam"
        f.KryptonButton23.PerformClick()
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
        DemoActivate()
        Pick(f.lbManager, "   >  Nákup")
        f.KryptonButton23.PerformClick()
        Assert.IsTrue(File.Exists(Path.Combine(Notes, "Práce", "Seznam.rtf")))
        Pick(f.lbManager, "   >  Seznam")
        f.tbNovýNázevPoznámky.Text = "Úkol"
        ' Práce already holds Úkol.rtf, so renaming Seznam to Úkol must fail.
        f.KryptonButton23.PerformClick()
        StringAssert.StartsWith("Chyba při přejmenovávání poznámky", LastSaid)
        Pick(f.lbManager, "   >  Seznam")
        Answer("Yes")
        f.KryptonButton26.PerformClick()
        Assert.AreEqual("Opravdu si přejete smazat poznámku Seznam ze skupiny Práce?", LastSaid)
        Assert.IsFalse(File.Exists(Path.Combine(Notes, "Práce", "Seznam.rtf")))

        '//Skupina kratší než 4 znaky je pořád skupina; přesun tam, kde poznámka stejného jména už je
        Pick(f.lbManager, "Abc")
        f.KryptonButton23.PerformClick()
        Assert.AreEqual("Pro přejmenování poznámky nelze vybrat ve stromu poznámek skupinu", LastSaid)
        f.KryptonButton26.PerformClick()
        Assert.AreEqual("Pro smazání poznámky nelze vybrat ve stromu poznámek skupinu", LastSaid)
        ' The row right after Abc is Abc's own Úkol; Práce already has a note of that name, so the
        ' move fails and the tree keeps all five rows.
        f.lbManager.SelectedIndex = f.lbManager.Items.IndexOf("Abc") + 1
        Pick(f.lbSekce, "Práce")
        f.KryptonButton22.PerformClick()
        StringAssert.StartsWith("Chyba při přesouvání poznámky", LastSaid)
        CollectionAssert.AreEquivalent({"Abc", "   >  Úkol", "Domov", "Práce", "   >  Úkol"}, f.lbManager.Items)
    End Sub

    <Test>
    Public Sub JumpListSlotIsFilledAndReleased()
        OpenManager("Domov\Nákup", "Abc\Plán")
        ' The program writes the jump list to standard output, so output is captured here and the
        ' original writer is put back in Finally.
        Dim output As New StringWriter, console0 = Console.Out
        Console.SetOut(output)
        Try
            Pick(f.lbJumList, "   >  Nákup")
            ' Slot 3 is stored under Item3Name, Item3Sek and Item3Poz, with the name written as
            ' group\note.rtf.
            f.numJumlList.Value = 3
            f.KryptonButton28.PerformClick()
            Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
            DemoActivate()
            Pick(f.lbJumList, "   >  Nákup")
            f.KryptonButton28.PerformClick()
            Dim saved = File.ReadAllText(Ini)
            StringAssert.Contains("Item3Name=Domov\Nákup.rtf", saved)
            StringAssert.Contains("Item3Sek=Domov", saved)
            StringAssert.Contains("Item3Poz=Nákup", saved)
            StringAssert.Contains("3: Domov\Nákup.rtf", f.lblJumpNáhled.Text)
            ' The line after the "Připojené poznámky" heading is the attached note, and the line
            ' after "Úkoly" is the activation task with its argument actme.
            Dim lines = JumpListLines(output)
            StringAssert.StartsWith("  Domov\Nákup.rtf", lines(lines.IndexOf("Připojené poznámky") + 1))
            Assert.AreEqual("  Aktivovat program actme", lines(lines.IndexOf("Úkoly") + 1))
            ' Releasing the slot removes its key, shows "3: -" in the preview and leaves the
            ' heading followed directly by "Úkoly".
            f.KryptonButton33.PerformClick()
            StringAssert.DoesNotContain("Item3Name", File.ReadAllText(Ini))
            StringAssert.Contains("3: -", f.lblJumpNáhled.Text)
            lines = JumpListLines(output)
            Assert.AreEqual("Úkoly", lines(lines.IndexOf("Připojené poznámky") + 1))
            Pick(f.lbJumList, "   >  Plán")
            f.KryptonButton28.PerformClick()
            StringAssert.Contains("Item3Name=Abc\Plán.rtf", File.ReadAllText(Ini))
        Finally
            Console.SetOut(console0)
        End Try
    End Sub

    '//Poslední zápis jump listu na standardní výstup
    Private Shared Function JumpListLines(output As StringWriter) As List(Of String)
        Dim text = output.ToString()
        output.GetStringBuilder().Clear()
        Return text.Split({vbCrLf, vbLf}, StringSplitOptions.None).ToList()
    End Function

    <Test>
    Public Sub PreviewWindowShowsTheSelectedNote()
        OpenManager("Domov\Nákup", "Abc\Plán")
        Pick(f.lbManager, "   >  Nákup")
        f.KryptonButton99.PerformClick()
        ' Pump lets the preview window appear before it is looked up through its default form
        ' instance; the window is closed in Finally so it does not stay open into the next test.
        Pump()
        Dim náhled = Global.Gold_MyMemory.My.MyProject.Forms.Form2
        Try
            Assert.IsTrue(náhled.Visible)
            Assert.AreEqual("Domov", náhled.cbSkupina.Text)
            Assert.AreEqual("Nákup", náhled.cbPoznámka.Text)
            StringAssert.Contains("text Domov-Nákup", náhled.rtNáhled.Text)
            Pick(f.lbManager, "   >  Plán")
            ' Pressing preview again reuses the same window and switches its group and note.
            f.KryptonButton99.PerformClick()
            Assert.AreEqual({"Abc", "Plán"}, {náhled.cbSkupina.Text, náhled.cbPoznámka.Text})
        Finally
            náhled.Close()
        End Try
    End Sub

    <Test>
    Public Sub QuickBackupZipsTheNotes()
        OpenManager("Domov\Nákup")
        f.KryptonButton34.PerformClick()
        ' The backup must be the only zip in App/Backup/test/User, and Ionic.Zip lists its entry
        ' names with forward slashes.
        Dim zálohy = Directory.GetFiles(Path.Combine(App, "Backup", "test", User), "*.zip")
        Assert.AreEqual(1, zálohy.Length)
        Using zip = Ionic.Zip.ZipFile.Read(zálohy(0))
            CollectionAssert.Contains(zip.EntryFileNames, "Domov/Nákup.rtf")
        End Using
    End Sub

End Class

''' <summary>
''' Checks the program's refusals and IniReader's file handling. Press selects a list row, or clears
''' the selection when the row is Nothing, clicks a button and returns the message only if a new one
''' was shown, so an empty string means the click was silent. The tests feed names shorter than four
''' characters or containing forbidden characters, group rows or no selection where a note is
''' needed, and manual activation input the program cannot read, then check on disk that nothing
''' changed. The last test reads and rewrites a small ini file and compares its exact lines.
''' </summary>
Public Class RuleTests
    Inherits FormTest

    '//Vybere řádek seznamu (Nothing = žádný), stiskne tlačítko a vrátí zprávu, kterou program ukázal
    Private Function Press(button As Button, Optional list As ListBox = Nothing, Optional row As String = Nothing) As String
        ' With no list given, the current selection is left alone, for buttons that read only a
        ' text box.
        If list IsNot Nothing Then list.SelectedIndex = If(row Is Nothing, -1, list.Items.IndexOf(row))
        ' Comparing counts rather than LastSaid alone keeps an earlier identical message from
        ' being taken for a new one.
        Dim count = Said.Count
        button.PerformClick()
        Return If(Said.Count > count, LastSaid, "")
    End Function

    <Test>
    Public Sub NoteAndGroupNamesNeedFourCharactersAndNoForbiddenOnes()
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabEditor
        f.rtBox.Text = "mléko"
        f.btnUložit.PerformClick()
        ' "Dům" and "Nák" have three characters, one short of the minimum; each of the nine
        ' forbidden characters is then put inside the group name and inside the note name, giving
        ' 2 + 9 × 2 = 20 cases.
        Dim names As New List(Of String()) From {New String() {"Dům", "Nákup"}, New String() {"Domov", "Nák"}}
        For Each c In "\/:?""<>|*"
            names.Add({"Dom" & c & "ov", "Nákup"})
            names.Add({"Domov", "Ná" & c & "kup"})
        Next
        For Each name In names
            f.txSkup.Text = name(0)
            f.txPozn.Text = name(1)
            ' The joined name, such as "Domov\Nák", is the assertion message, so a failure names
            ' its case.
            Assert.AreEqual("Poznámku nelze uložit: neplatný název skupiny nebo poznámky (např. délka musí být minimálně 4 znaky)", Press(f.KryptonButton21), String.Join("\", name))
        Next
        ' No refused attempt may have written a file; "Dům1" then passes because it has four
        ' characters, with the accented letter counting as one.
        Assert.IsEmpty(Directory.GetFiles(Notes, "*", SearchOption.AllDirectories))
        f.txSkup.Text = "Dům1"
        f.txPozn.Text = "Ráno"
        f.KryptonButton21.PerformClick()
        Assert.IsTrue(File.Exists(Path.Combine(Notes, "Dům1", "Ráno.rtf")))
    End Sub

    <Test>
    Public Sub TreeActionsRefuseAGroupRowOrNoSelection()
        Directory.CreateDirectory(Path.Combine(Notes, "Domov"))
        File.WriteAllText(Path.Combine(Notes, "Domov", "Nákup.rtf"), "{\rtf1 mléko}")
        Start()
        DemoActivate()
        f.XtraTabControl2.SelectedTabPage = f.TabManager
        ' Domov is the only group, so index 0 makes it the target, and moving the note into its
        ' own group is refused.
        f.lbSekce.SelectedIndex = 0
        Assert.AreEqual("Nejprve vyberte zdrojovou poznámku", Press(f.KryptonButton22, f.lbManager, Nothing))
        Assert.AreEqual("Pro přesun poznámky nelze vybrat ve stromu poznámek skupinu", Press(f.KryptonButton22, f.lbManager, "Domov"))
        Assert.AreEqual("Nelze přesunout poznámku ze skupiny Domov do skupiny Domov", Press(f.KryptonButton22, f.lbManager, "   >  Nákup"))
        f.lbSekce.SelectedIndex = -1
        Assert.AreEqual("Nejprve vyberte cílovou skupinu", Press(f.KryptonButton22, f.lbManager, "   >  Nákup"))
        ' "Nák" is three characters and too short; "Nákup" equals the current name and is refused
        ' as a rename to itself.
        f.tbNovýNázevPoznámky.Text = "Nák"
        Assert.AreEqual("Nejprve vyberte poznámku", Press(f.KryptonButton23, f.lbManager, Nothing))
        Assert.AreEqual("Pro přejmenování poznámky nelze vybrat ve stromu poznámek skupinu", Press(f.KryptonButton23, f.lbManager, "Domov"))
        Assert.AreEqual("Nový název je příliš krátký", Press(f.KryptonButton23, f.lbManager, "   >  Nákup"))
        f.tbNovýNázevPoznámky.Text = "Nákup"
        Assert.AreEqual("Nelze přejmenovat poznámku z Nákup na Nákup", Press(f.KryptonButton23, f.lbManager, "   >  Nákup"))
        Assert.AreEqual("Nejprve vyberte poznámku", Press(f.KryptonButton26, f.lbManager, Nothing))
        Assert.AreEqual("Pro smazání poznámky nelze vybrat ve stromu poznámek skupinu", Press(f.KryptonButton26, f.lbManager, "Domov"))
        Assert.AreEqual("Nejprve vyberte zdrojovou poznámku", Press(f.KryptonButton28, f.lbJumList, Nothing))
        Assert.AreEqual("Pro přidání poznámky do JumListu není povoleno vybrat skupinu", Press(f.KryptonButton28, f.lbJumList, "Domov"))
        Assert.AreEqual("Nejprve vyberte poznámku, kterou chcete zobrazit", Press(f.KryptonButton99, f.lbManager, Nothing))
        Assert.AreEqual("Pro náhled poznámky nelze vybrat ve stromu poznámek skupinu", Press(f.KryptonButton99, f.lbManager, "Domov"))
        ' The four-character rule holds both for creating a group and for renaming one; renaming
        ' Domov to Domov is refused as well.
        f.tbNováSekce.Text = "Dům"
        Assert.AreEqual("Název skupiny musí mít alespoň 4 znaky", Press(f.KryptonButton24))
        Assert.AreEqual("Nebyla vybrána skupina", Press(f.KryptonButton25, f.lbSekce, Nothing))
        f.tbPřejmenováníSekce.Text = "Dům"
        Assert.AreEqual("Název skupiny musí mít alespoň 4 znaky", Press(f.KryptonButton27, f.lbSekce, "Domov"))
        f.tbPřejmenováníSekce.Text = "Domov"
        StringAssert.StartsWith("Nelze přejmenovat", Press(f.KryptonButton27, f.lbSekce, "Domov"))
        Assert.IsTrue(File.Exists(Path.Combine(Notes, "Domov", "Nákup.rtf")))
        ' After all the refusals only Domov remains, still with its note.
        Assert.AreEqual({"Domov"}, Directory.GetDirectories(Notes).Select(Function(d) Path.GetFileName(d)).ToArray())
    End Sub

    <Test>
    Public Sub ManualActivationSaysWhenItCannotReadTheInput()
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabAbout
        ' Both pairs must be rejected with the same message, and no [Activate] section may appear
        ' in the Ini.
        For Each vstup In {New String() {"a@b.cz", "12-3456-7890"}, New String() {"jan.novak@example.cz", "AB-CDEF-GHIJ"}}
            f.tbActOverMail.Text = vstup(0)
            f.tbActOverKlic.Text = vstup(1)
            Assert.AreEqual("Chyba ve vstupních datech. Překontrolujte je", Press(f.btnOverKlic), vstup(1))
        Next
        Assert.IsFalse(File.ReadAllText(Ini).Contains("[Activate]"))
    End Sub

    <Test>
    Public Sub IniReaderReadsDefaultsWholeNumbersAndKeepsOtherLines()
        Directory.CreateDirectory(Notes)
        Dim soubor = Path.Combine(Notes, "set.ini")
        ' The file mixes a missing key, a key that exists only in another section, a value with
        ' diacritics, a decimal number, a non-number and a blank line between sections.
        File.WriteAllLines(soubor, {"[Obecné]", "Jméno=Žluťoučký kůň", "Okraj=253.8", "Text=abc", "", "[Jiná]", "Klíč=1"})
        Dim ini As New Global.Gold_MyMemory.workIni.IniReader(soubor)
        Assert.AreEqual("výchozí", ini.ReadString("Obecné", "Chybí", "výchozí"))
        ' Klíč exists only in [Jiná], so looking it up under [Obecné] returns the default, because
        ' keys are matched within their section.
        Assert.AreEqual("-", ini.ReadString("Obecné", "Klíč", "-"))
        Assert.AreEqual("Žluťoučký kůň", ini.ReadString("Obecné", "Jméno", ""))
        ' "253.8" reads as 253, not 254, so the fraction is dropped rather than rounded.
        Assert.AreEqual(253, ini.ReadInteger("Obecné", "Okraj", 0))
        ' A value that is not a number gives the default, as a missing key does.
        Assert.AreEqual(7, ini.ReadInteger("Obecné", "Text", 7))
        Assert.AreEqual(5, ini.ReadInteger("Obecné", "Chybí", 5))
        ' Writing an existing key replaces its line in place, a new key goes after the last line
        ' of its section, a new section is appended at the end without a blank line, and DeleteKey
        ' drops the whole line.
        ini.Write("Obecné", "Text", "nový")
        ini.Write("Jiná", "Další", "2")
        ini.Write("Nová", "Klíč", "3")
        ini.DeleteKey("Obecné", "Okraj")
        Assert.AreEqual({"[Obecné]", "Jméno=Žluťoučký kůň", "Text=nový", "", "[Jiná]", "Klíč=1", "Další=2", "[Nová]", "Klíč=3"}, File.ReadAllLines(soubor))
        ' Writing to a file that does not exist creates it with the section header and the key.
        Dim nový As New Global.Gold_MyMemory.workIni.IniReader(Path.Combine(Notes, "nový.ini"))
        nový.Write("Stat", "StSum", "1")
        Assert.AreEqual({"[Stat]", "StSum=1"}, File.ReadAllLines(Path.Combine(Notes, "nový.ini")))
    End Sub

End Class

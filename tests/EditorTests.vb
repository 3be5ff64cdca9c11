Imports System.Reflection
Imports Gold_MyMemory

''' <summary>
''' The Editor tab's jobs, driven on the real Form1 as a user does.
''' </summary>
Public Class EditorTests
    Inherits FormTest

    Private Sub Editor()
        f.XtraTabControl2.SelectedTabPage = f.TabEditor
    End Sub

    Private Sub StartEditor()
        Start()
        Editor()
    End Sub

    ''' <summary>
    ''' Each group is a folder under Notes and each note an .rtf file named after it, holding a
    ''' short RTF wrapper around the text; the path is returned so the saved file can be read back.
    ''' </summary>
    Private Function Note(group As String, name As String, Optional text As String = "") As String
        Directory.CreateDirectory(Path.Combine(Notes, group))
        Dim cesta = Path.Combine(Notes, group, name & ".rtf")
        File.WriteAllText(cesta, "{\rtf1\ansi " & text & "}")
        Return cesta
    End Function

    ''' <summary>
    ''' Every Czech accented letter in both cases, so saving and loading must keep non-ASCII text
    ''' intact.
    ''' </summary>
    Private Const Věta = "ÁČĎÉĚÍŇÓŘŠŤÚŮÝŽ áčďéěíňóřšťúůýž"

    '//Text editoru, zarovnání každého odstavce a formát prvních pěti znaků; kurzor pak na konec
    Private Function Vzhled() As String
        ' Paragraphs are counted by splitting on LF, and a zero-length selection at each line
        ' start reads that paragraph's alignment; three lines give three entries such as
        ' Left,Center,Right.
        Dim r = f.rtBox
        Dim zarovnání = Enumerable.Range(0, r.Text.Split(ChrW(10)).Length).Select(Function(i)
                                                                                       r.Select(r.GetFirstCharIndexFromLine(i), 0)
                                                                                       Return r.SelectionAlignment.ToString()
                                                                                   End Function).ToList()
        ' Only the first five characters are sampled; two equal snapshots mean the text, each
        ' paragraph's alignment and this run's style, size and colour all match.
        r.Select(0, 5)
        Dim formát = r.SelectionFont.Style.ToString() & " " & r.SelectionFont.Size & " " & Hex(r.SelectionColor.ToArgb())
        r.Select(r.TextLength, 0)
        Return r.Text & "|" & String.Join(",", zarovnání) & "|" & formát
    End Function

    '//Volba položky v nabídce Krypton (stand-in ji ukazuje jako ContextMenuStrip)
    Private Shared Sub Choose(item As Object)
        ' A Click event declared in VB keeps its delegate in a private field named ClickEvent, and
        ' invoking it runs every handler with the item as sender; the item needs at least one
        ' handler, or the field is Nothing.
        CType(item.GetType().GetField("ClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(item), [Delegate]).DynamicInvoke(item, EventArgs.Empty)
        Application.DoEvents()
    End Sub

    '//Událost myši nebo odkazu, kterou jinak vyvolá uživatel
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' The method is looked up by the exact runtime type of e, so the arguments must be the
        ' type the On method declares, such as MouseEventArgs for OnMouseUp.
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    <Test>
    Public Sub NewNoteSavesIntoItsGroupFolder()
        StartEditor()
        f.rtBox.Text = Věta
        f.btnUložit.PerformClick()
        ' For text that is not yet a note, the save button only opens the panel where the group
        ' and name are typed.
        Assert.IsTrue(f.panSave.Visible)
        f.txSkup.Text = "Práce"
        f.txPozn.Text = "Úko"
        f.KryptonButton21.PerformClick()
        ' The first name is refused; LastSaid holds the text of the last dialog the harness
        ' answered.
        StringAssert.StartsWith("Poznámku nelze uložit", LastSaid)

        f.txPozn.Text = "Úkol"
        f.KryptonButton21.PerformClick()
        Dim cesta = Path.Combine(Notes, "Práce", "Úkol.rtf")
        Assert.AreEqual(Věta, RtfText(cesta))
        Assert.AreEqual("", f.rtBox.Text)
        Assert.IsFalse(f.panSave.Visible)

        f.rtBox.Text = "second"
        f.btnUložit.PerformClick()
        ' The duplicate name brings up a modal question, so Yes is queued before the click and the
        ' harness timer answers it while the click is still running; the file check below shows
        ' the old note was overwritten.
        Answer("Yes")
        f.KryptonButton21.PerformClick()
        StringAssert.StartsWith("Poznámka s tímto názvem v zadané sekci již existuje", LastSaid)
        Assert.AreEqual("second", RtfText(cesta))
    End Sub

    <Test>
    Public Sub OpenEditAndSwitchSavesTheNote()
        Dim úkol = Note("Práce", "Úkol", "one")
        Dim plán = Note("Práce", "Plán", "two")
        StartEditor()
        ' Groups come from folder names and notes from file names without the extension;
        ' AreEquivalent is used because the test fixes no note order.
        CollectionAssert.AreEqual({"Práce"}, f.cbSkupina.Items)
        f.cbSkupina.Text = "Práce"
        CollectionAssert.AreEquivalent({"Úkol", "Plán"}, f.cbPoznámka.Items)
        f.cbPoznámka.Text = "Úkol"
        Assert.AreEqual("one", f.rtBox.Text.Trim())

        '//Čeština, zarovnání na střed a vpravo, tučné, kurzíva, podtržení, velikost a barva
        f.rtBox.Text = Věta & vbLf & "na střed" & vbLf & "vpravo"
        ' A zero-length selection at a line start sets the alignment of that paragraph only.
        f.rtBox.Select(f.rtBox.GetFirstCharIndexFromLine(1), 0)
        f.rtBox.SelectionAlignment = HorizontalAlignment.Center
        f.rtBox.Select(f.rtBox.GetFirstCharIndexFromLine(2), 0)
        f.rtBox.SelectionAlignment = HorizontalAlignment.Right
        f.rtBox.Select(0, 5)
        f.rtBox.SelectionFont = New Font(f.rtBox.Font.FontFamily, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        f.rtBox.SelectionColor = Color.Red
        Dim uložený = Vzhled()
        ' Choosing another note saves the open one without a question, as the file check next
        ' shows.
        f.cbPoznámka.Text = "Plán"
        Assert.AreEqual(Věta & vbLf & "na střed" & vbLf & "vpravo", RtfText(úkol))
        Assert.AreEqual("two", f.rtBox.Text.Trim())
        f.cbPoznámka.Text = "Úkol"
        ' Equal snapshots after reloading show that alignment, font and colour were written to the
        ' file, not only the plain text.
        Assert.AreEqual(uložený, Vzhled())

        '//Uložit, pak změna uložená přechodem na jinou kartu, pak změna uložená zavřením
        f.rtBox.Select(f.rtBox.TextLength, 0)
        f.rtBox.SelectedText = " ů"
        f.btnUložit.PerformClick()
        f.rtBox.Select(f.rtBox.TextLength, 0)
        f.rtBox.SelectedText = " ř"
        ' No button saves " ř": leaving for the Home tab must save it, and choosing the note again
        ' loads it back.
        f.XtraTabControl2.SelectedTabPage = f.TabHome
        Editor()
        f.cbSkupina.Text = "Práce"
        f.cbPoznámka.Text = "Úkol"
        StringAssert.EndsWith("vpravo ů ř", f.rtBox.Text)
        f.rtBox.Select(f.rtBox.TextLength, 0)
        f.rtBox.SelectedText = " ž"
        uložený = Vzhled()
        ' Closing must save the last edit; Start then shows a new Form1, because the VB default
        ' form instance is created again once the old one is disposed.
        f.Close()
        StartEditor()
        f.cbSkupina.Text = "Práce"
        f.cbPoznámka.Text = "Úkol"
        Assert.AreEqual(uložený, Vzhled())

        f.cbPoznámka.Text = "Plán"
        f.rtBox.Text = "two saved"
        f.btnUložit.PerformClick()
        Assert.AreEqual("two saved", RtfText(plán))
        Assert.AreEqual("two saved", f.rtBox.Text.Trim())

        f.rtBox.Text = "draft"
        Answer("Yes")
        ' Discarding asks first; after Yes the editor is emptied.
        f.btnNeukládat.PerformClick()
        Assert.AreEqual("Opravdu chcete zahodit všechny změny?", LastSaid)
        Assert.AreEqual("", f.rtBox.Text)

        '//Nová poznámka, kterou chce uživatel uložit, zůstane v editoru i po volbě jiné poznámky
        f.rtBox.Text = "nová"
        f.cbSkupina.Text = "Práce"
        Answer("Yes")
        ' Choosing a note while unsaved new text is open asks to save it; Yes keeps the text and
        ' opens the save panel instead of loading the chosen note.
        f.cbPoznámka.Text = "Úkol"
        Assert.AreEqual({"Máte novou neuloženou poznámku. Chcete ji uložit?", "nová", "True"}, {LastSaid, f.rtBox.Text, CStr(f.panSave.Visible)})
    End Sub

    <Test>
    Public Sub ClipboardRightClickMenuUndoAndRedo()
        StartEditor()
        f.rtBox.Text = "alpha beta"
        f.rtBox.Select(0, 5)
        ' As the asserted text and clipboard show, KryptonButton20 copies, 17 cuts, 4 undoes, 5
        ' redoes and 18 pastes; the cut leaves "beta" on the clipboard for the paste below.
        f.KryptonButton20.PerformClick()
        Assert.AreEqual("alpha", Clipboard.GetText())
        f.rtBox.Select(6, 4)
        f.KryptonButton17.PerformClick()
        Assert.AreEqual("alpha ", f.rtBox.Text)
        f.KryptonButton4.PerformClick()
        Assert.AreEqual("alpha beta", f.rtBox.Text)
        f.KryptonButton5.PerformClick()
        Assert.AreEqual("alpha ", f.rtBox.Text)
        f.rtBox.Select(0, 0)
        f.KryptonButton18.PerformClick()
        StringAssert.StartsWith("betaalpha", f.rtBox.Text)
        f.KryptonButton19.PerformClick()
        Assert.IsFalse(Clipboard.ContainsText())

        f.rtBox.Text = "gamma delta"
        f.rtBox.Select(0, 6)
        ' Trace: cutting "gamma " leaves "delta", pasting at index 5 gives "deltagamma ", and
        ' copying everything puts that on the clipboard; Trim removes the trailing space from
        ' both.
        Choose(f.KryptonContextMenuItem3)
        f.rtBox.Select(5, 0)
        Choose(f.KryptonContextMenuItem5)
        f.rtBox.SelectAll()
        Choose(f.KryptonContextMenuItem4)
        Assert.AreEqual({"deltagamma", "deltagamma"}, {f.rtBox.Text.Trim(), Clipboard.GetText().Trim()})
    End Sub

    <Test>
    Public Sub FormattingButtonsFollowTheSelection()
        StartEditor()
        f.rtBox.Text = "abc def ghi"
        f.rtBox.Select(0, 3)
        f.KryptonButton7.PerformClick()
        ' Bold needs activation: the click only shows the message and the font is left as it was.
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
        Assert.IsFalse(f.rtBox.SelectionFont.Bold)

        Dim velikost = f.rtBox.SelectionFont.Size
        f.KryptonButton14.PerformClick()
        Assert.AreEqual(velikost + 1, f.rtBox.SelectionFont.Size)
        f.KryptonButton15.PerformClick()
        Assert.AreEqual(velikost, f.rtBox.SelectionFont.Size)
        '//Druh a řez písma zůstanou; velikost za hranicí pole ani smíšený výběr se nezmění
        f.rtBox.SelectionFont = New Font(FontFamily.GenericMonospace, 149, FontStyle.Underline)
        ' Trace: 149 grows to 150, then the second press keeps 150; the family and the Underline
        ' style stay, and the size box also shows 150.
        f.KryptonButton14.PerformClick()
        f.KryptonButton14.PerformClick()
        Assert.AreEqual({FontFamily.GenericMonospace.Name, "150", "Underline", "150"}, {f.rtBox.SelectionFont.Name, CStr(f.rtBox.SelectionFont.Size), f.rtBox.SelectionFont.Style.ToString(), CStr(f.KryptonNumericUpDown1.Value)})
        ' Characters 0 to 2 are at 150 points and 3 to 4 are not, so this selection is mixed, and
        ' shrinking leaves the first three at 150.
        f.rtBox.Select(0, 5)
        f.KryptonButton15.PerformClick()
        f.rtBox.Select(0, 3)
        Assert.AreEqual(150, f.rtBox.SelectionFont.Size)
        f.KryptonNumericUpDown1.Value = 20
        Assert.AreEqual(20, f.rtBox.SelectionFont.Size)
        ' The first ListBox in a depth-first walk of the font dialog is taken as its size list;
        ' picking "12" and clicking OK sets the selection to 12 points.
        Answer(Sub(d)
                   Dim velikosti = Controls(Of ListBox)(d)(0)
                   velikosti.SelectedIndex = velikosti.FindStringExact("12")
                   Click(d, "OK")
               End Sub)
        f.KryptonButton13.PerformClick()
        Assert.AreEqual(12, f.rtBox.SelectionFont.Size)
        Answer(Sub(d)
                   '//Vzorek 56 dialogu barev v Mono je červená
                   Raise(Controls(Of Control)(d).Where(Function(c) c.GetType().Name = "SmallColorControl")(56), "OnClick", EventArgs.Empty)
                   Click(d, "OK")
               End Sub)
        ' Colours are compared by ARGB, because Color equality also compares how a colour was
        ' named, not only its value.
        f.KryptonColorButton1.PerformClick()
        Assert.AreEqual(Color.Red.ToArgb(), f.rtBox.SelectionColor.ToArgb())

        f.KryptonButton9.PerformClick()
        ' The exact style checks show that each of these buttons leaves only its own style on the
        ' selection; Bold was never applied.
        Assert.AreEqual(FontStyle.Italic, f.rtBox.SelectionFont.Style)
        f.KryptonButton11.PerformClick()
        Assert.AreEqual(FontStyle.Underline, f.rtBox.SelectionFont.Style)
        For Each zarovnání In {(f.KryptonButton8, HorizontalAlignment.Center), (f.KryptonButton10, HorizontalAlignment.Right), (f.KryptonButton6, HorizontalAlignment.Left)}
            zarovnání.Item1.PerformClick()
            Assert.AreEqual(zarovnání.Item2, f.rtBox.SelectionAlignment)
        Next

        f.rtBox.Select(5, 0)
        ' A mouse-up makes the toolbar follow the caret: at index 5, in the plain "def", underline
        ' and centre are off, left is on, and the size box shows the original size.
        Raise(f.rtBox, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Assert.AreEqual({False, True, False}, {f.KryptonButton11.Checked, f.KryptonButton6.Checked, f.KryptonButton8.Checked})
        Assert.AreEqual(velikost, f.KryptonNumericUpDown1.Value)
        f.rtBox.Select(0, 2)
        Raise(f.rtBox, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Assert.IsTrue(f.KryptonButton11.Checked)
        Assert.AreEqual(12, f.KryptonNumericUpDown1.Value)

        f.rtBox.Select(8, 3)
        ' Despite their names, these menu items act on the font style of "ghi": the copy item
        ' needs activation, the paste item gives Italic and the cut item gives Underline.
        f.CopyToolStripMenuItem.PerformClick()
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
        f.PasteToolStripMenuItem.PerformClick()
        Assert.AreEqual(FontStyle.Italic, f.rtBox.SelectionFont.Style)
        f.CutToolStripMenuItem.PerformClick()
        Assert.AreEqual(FontStyle.Underline, f.rtBox.SelectionFont.Style)
        Said.Clear()
        f.TiskToolStripMenuItem.PerformClick()
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)

        DemoActivate()
        f.KryptonButton7.PerformClick()
        Assert.AreEqual(FontStyle.Bold, f.rtBox.SelectionFont.Style)
        ' After activation the bold button works, and the copy item switches bold off again.
        f.CopyToolStripMenuItem.PerformClick()
        Assert.AreEqual(FontStyle.Regular, f.rtBox.SelectionFont.Style)

        f.rtBox.Select(0, 4)
        ' Trace: cutting "abc " leaves "def ghi", undo restores the text, and the menu item redoes
        ' the cut.
        f.KryptonButton17.PerformClick()
        f.KryptonButton4.PerformClick()
        f.VpředToolStripMenuItem.PerformClick()
        Assert.AreEqual("def ghi", f.rtBox.Text)
    End Sub

    <Test>
    Public Sub StylePresetIsSavedPreviewedAndApplied()
        StartEditor()
        f.rtBox.Text = "abc def"
        f.rtBox.Select(0, 3)
        ' Italic "abc" at 14 points is saved as preset 3 and written to set.ini under the section
        ' Style03, with Italic, Bold and Size keys.
        f.KryptonButton9.PerformClick()
        f.KryptonNumericUpDown1.Value = 14
        f.numStyl.Value = 3
        f.KryptonCheckButton11.PerformClick()
        Dim ini As New workIni.IniReader(Me.Ini)
        Assert.AreEqual({"True", "False", "14"}, {ini.ReadString("Style03", "Italic", ""), ini.ReadString("Style03", "Bold", ""), ini.ReadString("Style03", "Size", "")})

        ' Hovering over KryptonCheckButton8 previews preset 3 in the label, with its sample text
        ' and font; clicking it applies the preset.
        Raise(f.KryptonCheckButton8, "OnMouseEnter", EventArgs.Empty)
        Assert.AreEqual("AaBb3", f.lblNáhledStylu.Text)
        Assert.AreEqual(FontStyle.Italic, f.lblNáhledStylu.StateCommon.ShortText.Font.Style)
        Assert.AreEqual(14, f.lblNáhledStylu.StateCommon.ShortText.Font.Size)

        f.rtBox.Select(4, 3)
        f.KryptonCheckButton8.PerformClick()
        Assert.AreEqual(FontStyle.Italic, f.rtBox.SelectionFont.Style)
        Assert.AreEqual(14, f.rtBox.SelectionFont.Size)

        '//Předvolba bez kurzívy po předvolbě s kurzívou tlačítko kurzívy vypne
        f.KryptonButton9.PerformClick()
        f.numStyl.Value = 5
        f.KryptonCheckButton11.PerformClick()
        ' Preset 3 first turns italic back on, so preset 5, which was saved without italic, has
        ' something to clear.
        f.KryptonCheckButton8.PerformClick()
        f.KryptonCheckButton6.PerformClick()
        Assert.AreEqual({False, FontStyle.Regular}, {f.KryptonButton9.Checked, f.rtBox.SelectionFont.Style})

        ' Raise needs the exact argument type of OnLinkClicked, so a LinkLabelLinkClickedEventArgs
        ' without a link is passed.
        Raise(f.KryptonLinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
        Assert.AreEqual("Styl formátování pracuje pouze s výchozím druhem písma", LastSaid)
    End Sub

    <Test>
    Public Sub InsertDateAndDiaryHeaderAtTheCaret()
        Dim cesta = Note("Deník", "Dnes", "x")
        '//Bez ikony na panelu úloh Mono okno po Load vytvoří znovu
        File.AppendAllText(Ini, "OnTask=False" & vbCrLf)
        StartEditor()
        f.cbSkupina.Text = "Deník"
        f.cbPoznámka.Text = "Dnes"
        '//Bez správce oken (jako pod xvfb-run) nemá X žádné aktivní okno
        Assert.IsNull(Form.ActiveForm)
        f.rtBox.Select(1, 0)
        Choose(f.cmiVložitDatum)
        Pump()
        ' Each value is inserted after the caret with a space on both sides, so consecutive
        ' insertions meet with two spaces, as the patterns below expect.
        Assert.AreEqual("x " & CStr(Today) & " ", f.rtBox.Text)
        Choose(f.cmiVložitCas)
        Pump()
        StringAssert.IsMatch("^x \S+  \d+:\d\d:\d\d $", f.rtBox.Text)
        Choose(f.cmiVložitDatumČas)
        Pump()
        StringAssert.IsMatch("^x \S+  \d+:\d\d:\d\d  " & CStr(Today) & " \d+:\d\d:\d\d $", f.rtBox.Text)
        Dim předtím = f.rtBox.Text

        Choose(f.cmiVložitZáhlaví)
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
        DemoActivate()
        ' The header goes before the existing text: the first line holds the date and a time, two
        ' empty lines follow, and the caret is left at the start of the second line.
        Choose(f.cmiVložitZáhlaví)
        Pump()
        Dim řádky = f.rtBox.Text.Split(ChrW(10))
        StringAssert.StartsWith(CStr(Today), řádky(0))
        Assert.AreEqual({"", "", předtím}, řádky.Skip(1).ToArray())
        StringAssert.IsMatch("\d+:\d\d:\d\d$", řádky(0))
        Assert.AreEqual(f.rtBox.GetFirstCharIndexFromLine(1), f.rtBox.SelectionStart)
        f.btnUložit.PerformClick()
        Assert.AreEqual(f.rtBox.Text.TrimEnd(), RtfText(cesta))
    End Sub

    <Test>
    Public Sub SymbolNeedsActivationAndKeepsTheClipboard()
        StartEditor()
        Assert.AreEqual({35, 35}, {f.ImageList1.Images.Count, f.ImageList2.Images.Count})
        f.rtBox.Text = "x"
        f.KryptonContextMenuImageSelect1.SelectedIndex = 3
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)

        DemoActivate()
        Clipboard.SetText("kept")
        ' After activation, using the symbol resets the selection to -1, and the text put on the
        ' clipboard beforehand is still there.
        f.KryptonContextMenuImageSelect2.SelectedIndex = 4
        Assert.AreEqual(-1, f.KryptonContextMenuImageSelect2.SelectedIndex)
        Assert.AreEqual("kept", Clipboard.GetText())
    End Sub

    <Test>
    Public Sub PrintPageSetupAndPreviewOverSeveralPages()
        StartEditor()
        ' 150 lines joined by LF make the text longer than one printed page.
        f.rtBox.Text = String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(i) "line " & i))
        f.KryptonButton12.PerformClick()
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)

        Answer("OK")
        ' The page setup dialog is answered with OK; each margin divided by 0.394 is stored under
        ' L, R, T and B in the PrintSet section, and is compared with the same CStr formatting.
        Choose(f.KryptonContextMenuItem1)
        Dim okraje = f.PageSetupDialog1.PageSettings.Margins
        Dim ini As New workIni.IniReader(Me.Ini)
        Assert.AreEqual({CStr(okraje.Left / 0.394), CStr(okraje.Right / 0.394), CStr(okraje.Top / 0.394), CStr(okraje.Bottom / 0.394)},
                        {"L", "R", "T", "B"}.Select(Function(k) ini.ReadString("PrintSet", k, "")).ToArray())

        '//Kde po každé stránce tisk pokračuje (checkPrint): celé řádky, nic vynechaného ani dvakrát
        Dim stránky = 0
        Dim konce As New List(Of Integer)
        ' checkPrint is read after each PrintPage as the index where the next page starts; this
        ' handler runs after the form's own handler, because handlers run in the order they were
        ' attached.
        Dim checkPrint = GetType(Form1).GetField("checkPrint", BindingFlags.NonPublic Or BindingFlags.Instance)
        AddHandler f.PrintDocument1.PrintPage, Sub()
                                                    stránky += 1
                                                    konce.Add(checkPrint.GetValue(f))
                                                End Sub
        '//Náhled ukáže všechny stránky (page_infos jeho ovládacího prvku) a nic nepošle tiskárně
        Dim ukázáno = 0
        ' The queued action waits until more than one page is rendered and the last one ends at
        ' the end of the text, then counts the pages the preview holds; Finally closes the modal
        ' dialog even after a timeout.
        Dim náhled = Sub()
                         stránky = 0
                         Answer(Sub(d)
                                    Try
                                        WaitFor(Function() stránky > 1 AndAlso konce.Last() = f.rtBox.TextLength)
                                        Pump()
                                        ukázáno = CType(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.PrintPreviewDialog1.PrintPreviewControl), Array).Length
                                    Finally
                                        d.Close()
                                    End Try
                                End Sub)
                         ' The dialog object is reused, and the harness skips forms whose Tag is
                         ' set, so clearing the Tag lets each preview be answered.
                         f.PrintPreviewDialog1.Tag = Nothing
                         Choose(f.KryptonContextMenuItem2)
                         Assert.AreEqual(stránky, ukázáno)
                     End Sub
        ' Counts the print jobs lpstat lists, one per output line, so the test can show that
        ' printing adds exactly one job.
        Dim úlohy = Function() System.Diagnostics.Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
        Dim předtím = úlohy()
        náhled()
        Assert.Greater(stránky, 1)
        ' Every page except the last must end later than the one before, and right after an LF, so
        ' pages break only between whole lines.
        For i = 0 To konce.Count - 2
            Assert.Greater(konce(i), If(i = 0, 0, konce(i - 1)))
            Assert.AreEqual(ChrW(10), f.rtBox.Text(konce(i) - 1))
        Next

        '//Tisk po náhledu pošle tiskárně jednu úlohu se všemi stránkami, náhled po tisku nic
        DemoActivate()
        Dim všechny = stránky
        stránky = 0
        Answer("OK")
        f.KryptonButton12.PerformClick()
        Assert.AreEqual(všechny, stránky)
        náhled()
        Assert.AreEqual(všechny, stránky)
        Pump(1000)
        Assert.AreEqual(předtím + 1, úlohy())
    End Sub

    <Test>
    Public Sub NoteDetailsShowCharactersSizeAndLastChange()
        ' Worked size: the RTF wrapper adds 13 bytes to the 4987 letters, making 5000 bytes, and
        ' 5000 / 1024 is shown as 4.88 kB.
        Dim cesta = Note("Práce", "Úkol", New String("a"c, 4987))
        Dim změněno = New Date(2025, 3, 4, 5, 6, 7)
        File.SetLastWriteTime(cesta, změněno)
        StartEditor()
        f.cbSkupina.Text = "Práce"
        f.cbPoznámka.Text = "Úkol"
        f.KryptonCheckButton12.PerformClick()
        Assert.IsTrue(f.KryptonGroup23.Visible)
        Assert.AreEqual({"4987", "4.88 kB", CStr(změněno)}, {f.lblDetailZnaky.Text, f.lblDetailVelikost.Text, f.lblDetailZměněno.Text})
        f.KryptonButton39.PerformClick()
        Assert.IsFalse(f.KryptonGroup23.Visible)
        Assert.IsFalse(f.KryptonCheckButton12.Checked)
    End Sub

    <Test>
    Public Sub PinnedNotesOpenAndPanelsFold()
        Note("Práce", "Úkol", "pinned")
        ' Only slot 2 is pinned, so the first jump button is disabled and the second shows the
        ' group and the note file joined by a backslash.
        File.AppendAllText(Ini, "[JumpList]" & vbCrLf & "Item2Sek=Práce" & vbCrLf & "Item2Poz=Úkol" & vbCrLf)
        StartEditor()
        Assert.IsFalse(f.btnJump1.Enabled)
        Assert.IsTrue(f.btnJump2.Enabled)
        Assert.AreEqual("Práce\Úkol.rtf", f.btnJump2.Text)

        Dim výšky As New List(Of Integer)
        ' The heights of both panels are recorded on every size change, to show how folding
        ' proceeds.
        AddHandler f.KryptonGroup11.SizeChanged, Sub() výšky.Add(f.KryptonGroup11.Height)
        AddHandler f.panPísmo.SizeChanged, Sub() výšky.Add(f.panPísmo.Height)
        f.chbEfects.Checked = True
        f.chbPřipíchnuté.PerformClick()
        ' With effects on, folding shrinks in steps down to 81 and unfolding grows back to 349;
        ' only the last five heights of the fold are compared, since other size changes may come
        ' first.
        Assert.AreEqual({169, 110, 90, 85, 81}, výšky.Skip(výšky.Count - 5))
        výšky.Clear()
        f.chbPřipíchnuté.PerformClick()
        Assert.AreEqual({260, 319, 339, 345, 349}, výšky)
        výšky.Clear()
        f.chbEfects.Checked = False
        f.chbPísmoExtended.PerformClick()
        f.chbPísmoExtended.PerformClick()
        ' With effects off, each toggle changes the height in one step: 243 when open, 81 when
        ' folded.
        Assert.AreEqual({243, 81}, výšky)

        f.btnJump2.PerformClick()
        Assert.AreEqual({"Práce", "Úkol", "pinned"}, {f.cbSkupina.Text, f.cbPoznámka.Text, f.rtBox.Text.Trim()})
    End Sub

    <Test>
    Public Sub PreviewWindowBesideTheMainWindow()
        Note("Práce", "Úkol", "preview text")
        StartEditor()
        f.KryptonCheckButton1.PerformClick()
        Dim náhled = Application.OpenForms.OfType(Of Form2)().Single()
        ' The preview window stands against the right edge of the main window, with the same top
        ' and height; pressing the button again disposes it.
        Assert.AreEqual({f.Right, f.Top, f.Height}, {náhled.Left, náhled.Top, náhled.Height})
        CollectionAssert.AreEqual({"Práce"}, náhled.cbSkupina.Items)
        náhled.cbSkupina.Text = "Práce"
        náhled.cbPoznámka.Text = "Úkol"
        Assert.AreEqual("preview text", náhled.rtNáhled.Text.Trim())
        f.KryptonCheckButton1.PerformClick()
        Assert.IsTrue(náhled.IsDisposed)
    End Sub

End Class

Imports System.IO
Imports Gold_MyMemory.workIni

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Try
            ' Creating and then deleting a folder named after the current month (for example "7"
            ' in July) checks that the application folder is writable. If either call fails, the
            ' error is shown and tabs 1 to 5 are disabled, leaving only tab 0 usable.
            My.Computer.FileSystem.CreateDirectory(apppath & "\" & Now.Month)
            My.Computer.FileSystem.DeleteDirectory(apppath & "\" & Now.Month, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
            If (ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Chyba 53/001- Přístup odepřen" & vbNewLine & "Chcete otevřít webovou stránku s řešením chyby?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes) Then
                Try
                    Process.Start("http://notes-app.example/Errors.html")
                Catch exx As Exception
                End Try
            End If
            ' Tabs are disabled by fixed index, so this depends on the tab order in
            ' XtraTabControl2.
            XtraTabControl2.TabPages.Item(1).PageEnabled = False
            XtraTabControl2.TabPages.Item(2).PageEnabled = False
            XtraTabControl2.TabPages.Item(3).PageEnabled = False
            XtraTabControl2.TabPages.Item(4).PageEnabled = False
            XtraTabControl2.TabPages.Item(5).PageEnabled = False

        End Try

        'stat
        Dim početSpuštění As Integer = ini.ReadInteger("Stat", "StSum", 0)
        ' The launch count is read, increased and written back before it is displayed. Calling
        ' this handler again, as the key check does, counts another launch.
        početSpuštění += 1
        ini.Write("Stat", "StSum", početSpuštění)
        lblStatSumStart.Text = početSpuštění
        ' The previous launch time is shown before the current one overwrites it, so the label
        ' shows the last launch and not this one.
        lblStatLastStart.Text = ini.ReadString("Stat", "StLast", "-?-")
        ini.Write("Stat", "StLast", DateTime.Now)

        ' The update file is downloaded on a worker thread so the form does not wait for the
        ' network. timKontrolaAktualizace later reads the file this worker produces.
        bgwActDateDown.RunWorkerAsync()

        lblPcVerze.Text = pcverze

        'Aktivace------------------------------------
        'Check activate=TRUE?
        Dim key As String = ini.ReadString("Activate", "Key", tbActOverKlic.Text)
        ' Any failure while parsing the key, such as a non-numeric part or one that is too short,
        ' goes to the catch block and is treated as not activated.
        Try
            key = key.Replace("-", "")
            ' The first two digits are the divisor and the remaining digits the dividend. The
            ' quotient is then treated as text.
            key = Int(key.Remove(0, 2)) / Int(key.Substring(0, 2))

            ' A quotient of 9 to 11 digits is left-padded with zeros to 12. For example, a
            ' 10-digit result gets "00" in front. Other lengths are left unchanged, and the
            ' Substring below may then fail.
            If key.Length = 11 Then
                key = "0" & key
            ElseIf key.Length = 10 Then
                key = "00" & key
            ElseIf key.Length = 9 Then
                key = "000" & key
            End If

            ' Characters 8 to 11 of the padded result hold the program code that is compared next.
            ' "9999" is also accepted here.
            key = key.Substring(8, 4)
            If (key = oznaceniprogramu) Or (key = "9999") Then
                ' aktivováno is the flag that other handlers test before allowing restricted
                ' actions.
                aktivováno = True
                lblStavAktivace.Text = "Program je aktivován. Omezení jsou deaktivována."
                btnAktivovat.Visible = False
                ProgressBar1.Visible = False
                panAktiv.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
                Me.Refresh()
            Else
                panAktiv.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255)
                Me.Refresh()
                ' The form stays disabled while timNeaktivováno advances ProgressBar1. The form is
                ' enabled again when the bar reaches 100 or when the tick fails.
                timNeaktivováno.Enabled = True
                Me.Enabled = False
            End If
        Catch ex As Exception
            panAktiv.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255)
            Me.Refresh()
            timNeaktivováno.Enabled = True
            Me.Enabled = False
        End Try

        ' An unactivated program always opens on the first tab.
        If aktivováno = False Then
            XtraTabControl2.SelectedTabPageIndex = 0
        End If

        ' The settings status is reset to "no changes", so edits made before this point are not
        ' shown as unsaved.
        KryptonLabel24.Text = "Stav nastavení: Žádné změny"
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(244, 244, 244)
        btnSetSave.Visible = False
        Me.Refresh()

        Try
            Dim cestaPoz As String = ""
            Dim názevPoz As String = ""
            Dim chybaImportu As Boolean = False
            ' Every top-level file in the user's notes folder is moved into its "Importováno"
            ' subfolder. GetFiles is not recursive, so files already in that subfolder are not
            ' picked up again.
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\" & My.User.Name)
            Dim volnéPoznámky = My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\" & My.User.Name)
            For i = 1 To volnéPoznámky.Count

                If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\" & My.User.Name & "\" & "Importováno") = False Then
                    My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\" & My.User.Name & "\" & "Importováno")
                End If
                názevPoz = My.Computer.FileSystem.GetFileInfo(volnéPoznámky.Item(i - 1)).Name
                cestaPoz = My.Application.Info.DirectoryPath & "\" & My.User.Name & "\" & názevPoz
                Try
                    ' The move does not overwrite, so a file whose name already exists in
                    ' "Importováno" fails and stays where it is.
                    My.Computer.FileSystem.MoveFile(cestaPoz, My.Application.Info.DirectoryPath & "\" & My.User.Name & "\Importováno" & "\" & názevPoz, False)
                Catch ex As Exception
                    ' A failed move only sets the flag, so the loop goes on with the rest and one
                    ' message is shown at the end.
                    chybaImportu = True

                End Try

            Next
            If chybaImportu = True Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nepodařilo se importovat některé poznámky ze starší verze", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' A note that is already open and has unsaved changes is saved without asking. Only a new,
        ' non-empty note on tab 1 triggers the question below.
        If otevřenáPoznámka <> "" And neuloženéZměny = True Then
            UložitPoznámku()
        ElseIf XtraTabControl2.SelectedTabPageIndex = 1 And neuloženéZměny = True And rtBox.Text.Length > 0 Then
            If (ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Máte novou neuloženou poznámku. Chcete ji uložit?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                ' The save panel is centred in rtBox and lifted by 150 px. For example, rtBox
                ' 600x400 with a 200x100 panel gives X 200 and Y 75.
                panSave.Location = New Point((rtBox.Width - panSave.Width) / 2, (rtBox.Height - panSave.Height - 150) / 2)
                panSave.Visible = True
                cbPoznámka.Enabled = False
                XtraTabControl2.SelectedTabPage = TabEditor
                ' Cancelling keeps the form open so the user can name and save the note in the
                ' panel.
                e.Cancel = True
            Else

            End If
        Else

        End If

        ' Window position and size are not saved when the window fills the working area, is
        ' maximized or minimized, or is exactly half the working-area width. This keeps those
        ' layouts from becoming the stored default.
        If ((Me.Size.Width = My.Computer.Screen.WorkingArea.Width) And (Me.Size.Height = My.Computer.Screen.WorkingArea.Height)) Then
            Exit Sub
        End If

        If Me.WindowState = FormWindowState.Maximized Then
            Exit Sub
        ElseIf Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If

        ' For example, with a working area 1920 px wide, a width of 960 is not saved.
        If Me.Size.Width = My.Computer.Screen.WorkingArea.Width / 2 Then
            Exit Sub
        End If

        ' The values are stored under General as LocX, LocY, SizX and SizY. These lines also run
        ' after the close is cancelled above.
        ini.Write("General", "LocX", Me.Location.X)
        ini.Write("General", "LocY", Me.Location.Y)
        ini.Write("General", "SizX", Me.Size.Width)
        ini.Write("General", "SizY", Me.Size.Height)

    End Sub

    Private Sub btnOverKlic_Click(sender As Object, e As EventArgs) Handles btnOverKlic.Click

        ' Once the program is activated, no new key is checked.
        If aktivováno = True Then
            lblActOverKlice.Text = "Program je již aktivován"
            PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
            Me.Refresh()
        Else
            PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(244, 244, 244)
            Me.Refresh()

            Try
                Dim povoleno As Boolean = True
                Dim krok As Integer
                Dim extMail As String = ""
                Dim TestKey As String = ""
                ' The first eight characters of the upper-cased e-mail are turned into eight
                ' digits through a fixed letter table. Any character not in the table gives 4. An
                ' e-mail shorter than eight characters makes Substring throw, which shows the
                ' input warning below.
                tbActOverMail.Text = tbActOverMail.Text.ToUpper
                For krok = 0 To 7
                    If tbActOverMail.Text.Substring(krok, 1) = "A" Or tbActOverMail.Text.Substring(krok, 1) = "Z" Then
                        extMail = extMail & 0
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "B" Or tbActOverMail.Text.Substring(krok, 1) = "O" Then
                        extMail = extMail & 7
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "C" Or tbActOverMail.Text.Substring(krok, 1) = "N" Then
                        extMail = extMail & 6
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "D" Or tbActOverMail.Text.Substring(krok, 1) = "P" Then
                        extMail = extMail & 8
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "E" Or tbActOverMail.Text.Substring(krok, 1) = "Q" Then
                        extMail = extMail & 1
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "F" Or tbActOverMail.Text.Substring(krok, 1) = "R" Then
                        extMail = extMail & 4
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "G" Or tbActOverMail.Text.Substring(krok, 1) = "S" Then
                        extMail = extMail & 1
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "H" Or tbActOverMail.Text.Substring(krok, 1) = "T" Then
                        extMail = extMail & 2
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "I" Or tbActOverMail.Text.Substring(krok, 1) = "U" Then
                        extMail = extMail & 3
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "J" Or tbActOverMail.Text.Substring(krok, 1) = "V" Then
                        extMail = extMail & 5
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "K" Or tbActOverMail.Text.Substring(krok, 1) = "W" Then
                        extMail = extMail & 7
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "L" Or tbActOverMail.Text.Substring(krok, 1) = "X" Then
                        extMail = extMail & 9
                    ElseIf tbActOverMail.Text.Substring(krok, 1) = "M" Or tbActOverMail.Text.Substring(krok, 1) = "Y" Then
                        extMail = extMail & 5
                    Else
                        extMail = extMail & 4
                    End If
                Next

                ' The key is decoded the same way as at startup: dashes removed, divided by its
                ' first two digits, then padded to 12.
                TestKey = tbActOverKlic.Text.Replace("-", "")
                TestKey = Int(TestKey.Remove(0, 2)) / Int(TestKey.Substring(0, 2))
                If TestKey.Length = 11 Then
                    TestKey = "0" & TestKey
                ElseIf TestKey.Length = 10 Then
                    TestKey = "00" & TestKey
                ElseIf TestKey.Length = 9 Then
                    TestKey = "000" & TestKey
                End If
                ' The full 12 digits are kept, because the next line keeps only the first eight to
                ' compare with the e-mail digits.
                Dim TestKeyVotevřený As String = TestKey
                TestKey = TestKey.Remove(8, 4)
                If TestKey = extMail Then
                    ' The last four digits must match oznaceniprogramu, and "9999" is refused here
                    ' even though the startup check accepts it.
                    If oznaceniprogramu <> TestKeyVotevřený.Substring(8, 4) Or TestKeyVotevřený.Substring(8, 4) = "9999" Then
                        lblActOverKlice.Text = "Klíč není určen pro tento program nebo verzi"
                        PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
                        Me.Refresh()
                        Exit Sub
                    ElseIf ini.ReadString("Activate", "Key", "") = tbActOverKlic.Text Then
                        lblActOverKlice.Text = "Tento klíč je již vložen"
                        PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
                        Me.Refresh()
                        Exit Sub
                    Else
                        povoleno = True
                        lblActOverKlice.Text = "Aktivační klíč uložen"
                        lblActOverKlice.Visible = True
                    End If
                Else
                    povoleno = False
                    lblActOverKlice.Text = "Chybný aktivační klíč"
                    lblActOverKlice.Visible = True
                    PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255)
                    Me.Refresh()
                End If

                If povoleno = True Then
                    ' Only a key that passes every check is written. The settings file is the only
                    ' place the startup check reads it from.
                    ini.Write("Activate", "Key", tbActOverKlic.Text)
                    Try
                        nwebbrowser.Url = New Uri("http://www.blueboard.cz/dcounter.php?hid=YOUR_COUNTER_ID&down=true&url=http://notes-app.example/aktivace/37423-.txt")
                    Catch ex As Exception
                    End Try
                    PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
                    Me.Refresh()
                    ' The startup handler is run again so the stored key is checked and the form
                    ' updated at once. All of its other steps run again as well.
                    Call Form1_Shown(Nothing, Nothing)
                Else
                    PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255)
                    Me.Refresh()
                End If
            Catch ex As Exception
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Chyba ve vstupních datech. Překontrolujte je", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    Private Sub KryptonButton1_Click(sender As Object, e As EventArgs) Handles KryptonButton1.Click
        Try
            Process.Start("http://notes-web.example/")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The file is downloaded as "dwn" and renamed only after the download completes. The timer
    ''' therefore reads dwn.txt only when it is complete. The old copy is deleted first so the
    ''' rename cannot collide with it.
    ''' </summary>
    Private Sub bgwActDateDown_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwActDateDown.DoWork
        Try
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\dwn.txt") = True Then
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\dwn.txt")
            End If
            ' The update URL can be overridden in the settings file under General/UpdateUrl. The
            ' timeout is 999999 ms, and an existing "dwn" is overwritten.
            My.Computer.Network.DownloadFile(ini.ReadString("General", "UpdateUrl", "http://notes-app.example/aktual/vergmym.txt"), My.Application.Info.DirectoryPath & "\dwn", Nothing, Nothing, False, 999999, True)
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\dwn") = True Then
                My.Computer.FileSystem.RenameFile(My.Application.Info.DirectoryPath & "\dwn", "dwn.txt")
            End If
        Catch ex As Exception
            Try
                ' After a failure, dwn.txt is removed so the timer does not read stale data.
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\dwn.txt")
            Catch exx As Exception

            End Try
        End Try
    End Sub

    Private Sub timKontrolaAktualizace_Tick(sender As Object, e As EventArgs) Handles timKontrolaAktualizace.Tick
        ' actPokusůZbývá limits how many ticks retry the check. The tick that finds it at zero
        ' stops the timer but still does one last read.
        If actPokusůZbývá = 0 Then
            timKontrolaAktualizace.Enabled = False
        Else
            actPokusůZbývá -= 1
        End If
        Dim actverze As String
        Try
            ' Only the first line of dwn.txt is read, as the published version. A missing file
            ' leads to the catch block.
            FileOpen(1, My.Application.Info.DirectoryPath & "\dwn.txt", OpenMode.Input)
            actverze = LineInput(1)
            FileClose(1)

            ' When the downloaded version is higher than pcverze, the download button appears and
            ' the first tab's icon turns pink.
            If actverze > pcverze Then

                btnStáhnouNovouVerzi.Visible = True
                panAktual.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255)
                XtraTabControl2.TabPages.Item(0).Image = My.Resources.kopie_pink
                Me.Refresh()
            Else
                btnStáhnouNovouVerzi.Visible = False
                panAktual.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
                Me.Refresh()
            End If
        Catch ex As Exception
            FileClose(1)
            btnStáhnouNovouVerzi.Visible = False
            panAktual.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
            Me.Refresh()
            ' The failure text takes the place of the version, so the label shows it to the user.
            actverze = "Nepodařilo se zjistit, zkuste to prosím později"
        End Try

        lblWebVerze.Text = actverze
    End Sub

    Private Sub btnStáhnouNovouVerzi_Click(sender As Object, e As EventArgs) Handles btnStáhnouNovouVerzi.Click
        ' The download is started by pointing the embedded browser at the installer address. The
        ' browser then handles the file.
        nwebbrowser.Url = New Uri("http://notes-app.example/download/gmym.exe")
    End Sub

    Private Sub timNeaktivováno_Tick(sender As Object, e As EventArgs) Handles timNeaktivováno.Tick
        Try
            ' ProgressBar1.Text serves as the counter. Each tick adds one, and at 100 the timer
            ' stops and the form is enabled again.
            ProgressBar1.Text += 1
            If ProgressBar1.Text = 100 Then
                timNeaktivováno.Enabled = False
                Me.Enabled = True
            End If
        Catch ex As Exception
            ' If the text cannot be used as a number, the form is enabled at once so it does not
            ' stay locked.
            timNeaktivováno.Enabled = False
            Me.Enabled = True
        End Try
    End Sub


End Class

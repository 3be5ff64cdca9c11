Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports Microsoft.WindowsAPICodePack.Shell

Partial Public Class Form1
    Inherits KryptonForm
    Private Sub btnAktivovat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAktivovat.Click
        ' Progress is reported through the bar's Text, from 0 to 100. The work runs on the UI
        ' thread, so each step calls Refresh to repaint the form before the next blocking call.
        ProgressBar1.Text = 0
        ProgressBar1.Visible = True
        Refresh()
        Try
            'klíč se provede stažením odkudsi
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\temp.txt") Then My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\temp.txt")
            ProgressBar1.Text = 10
            ProgressBar1.Visible = True
            Refresh()
            ProgressBar1.Text = 20
            ProgressBar1.Visible = True
            Refresh()
            ' Downloads to a file named "temp" with no extension, then renames it below. The
            ' arguments are: no user name or password, no progress UI, a connection timeout of
            ' 999999 ms, and overwrite allowed.
            My.Computer.Network.DownloadFile("http://notes.example/aktivace/37423.txt", My.Application.Info.DirectoryPath & "\temp", Nothing, Nothing, False, 999999, True)
            ProgressBar1.Text = 40
            ProgressBar1.Visible = True
            Refresh()

            Try
                ' Points the hidden WebBrowser at a counter address. Any error is swallowed, so
                ' activation goes on even if this request cannot be made.
                nwebbrowser.Url = New Uri("http://www.blueboard.cz/dcounter.php?hid=COUNTER_ID&down=true&url=http://notes.example/aktivace/37423.txt")
            Catch neboj As System.Exception
            End Try
            ProgressBar1.Text = 70
            Refresh()

            ' Renames only when the download produced the file. If it did not, LoadFile below
            ' throws and the outer Catch shows the manual-activation message.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\temp") Then My.Computer.FileSystem.RenameFile(My.Application.Info.DirectoryPath & "\temp", "temp.txt")
            ProgressBar1.Text = 80
            ProgressBar1.Visible = True
            Refresh()
            ' A RichTextBox that is never shown is used only to read the file as plain text and
            ' split it into Lines.
            Dim reader As New System.Windows.Forms.RichTextBox
            reader.LoadFile(My.Application.Info.DirectoryPath & "\temp.txt", RichTextBoxStreamType.PlainText)

            ' Only the first line is stored as the key. An empty file has no Lines(0), so the call
            ' throws and ends in the outer Catch.
            ini.Write("Activate", "Key", reader.Lines(0))
            ProgressBar1.Text = 90
            ProgressBar1.Visible = True
            Refresh()

            Try
                ' The key is already saved, so a failure to delete the file is ignored.
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\temp.txt")
            Catch ex As Exception
            End Try

            ProgressBar1.Text = 100
            Refresh()
            ProgressBar1.Visible = False
            ' Runs the form's Shown handler again after the key has been written, passing Nothing
            ' for sender and e.
            Form1_Shown(Nothing, Nothing)
        Catch ex As Exception
            Try
                ' Cleans up whatever part of the download exists before the failure is reported in
                ' the label.
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\temp.txt")
            Catch exx As Exception
            End Try
            ProgressBar1.Visible = False
            Refresh()
            lblStavAktivace.Text = "Nepodařilo se stáhnout aktivační klíč. Na kartě o programu proveďte manuální aktivaci."

        End Try

        Refresh()

    End Sub
    ''' <summary>
    ''' Builds the jump list from up to seven slots, Item1 to Item7, in the JumpList section. A slot
    ''' is added only if it has a name and its path points to an existing file. An empty path fails
    ''' the FileExists test.
    ''' </summary>
    Private Sub WriteJumpList()
        ' Vytvořte sadu tras odkazu, které chcete přidat do vlastní kategorie
        Dim categoryTasks As New JumpListCustomCategory("Úkoly")
        Dim categoryNotes As New JumpListCustomCategory("Připojené poznámky")


        If ini.ReadString("JumpList", "Item1Name", "") <> "" And My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item1Path", "")) = True Then
            ' Each link starts this same executable, and the note path is its argument.
            Dim shellLink As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            shellLink.Title = ini.ReadString("JumpList", "Item1Name", "")
            ' The path is wrapped in quotes so that a path containing spaces arrives as a single
            ' argument.
            shellLink.Arguments = """" & ini.ReadString("JumpList", "Item1Path", "") & """"
            ' If the icon reference cannot be built, the link is still added, just without the
            ' icon.
            Try
                shellLink.IconReference = New IconReference(apppath & "\jl001.ico", 0)
            Catch ex As Exception
            End Try
            categoryNotes.AddJumpListItems(shellLink)
        End If

        If ini.ReadString("JumpList", "Item2Name", "") <> "" And My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item2Path", "")) = True Then
            Dim shellLink As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            shellLink.Title = ini.ReadString("JumpList", "Item2Name", "")
            shellLink.Arguments = """" & ini.ReadString("JumpList", "Item2Path", "") & """"
            Try
                shellLink.IconReference = New IconReference(apppath & "\jl001.ico", 0)
            Catch ex As Exception
            End Try
            categoryNotes.AddJumpListItems(shellLink)
        End If

        If ini.ReadString("JumpList", "Item3Name", "") <> "" And My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item3Path", "")) = True Then
            Dim shellLink As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            shellLink.Title = ini.ReadString("JumpList", "Item3Name", "")
            shellLink.Arguments = """" & ini.ReadString("JumpList", "Item3Path", "") & """"
            Try
                shellLink.IconReference = New IconReference(apppath & "\jl001.ico", 0)
            Catch ex As Exception
            End Try
            categoryNotes.AddJumpListItems(shellLink)
        End If

        If ini.ReadString("JumpList", "Item4Name", "") <> "" And My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item4Path", "")) = True Then
            Dim shellLink As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            shellLink.Title = ini.ReadString("JumpList", "Item4Name", "")
            shellLink.Arguments = """" & ini.ReadString("JumpList", "Item4Path", "") & """"
            Try
                shellLink.IconReference = New IconReference(apppath & "\jl001.ico", 0)
            Catch ex As Exception
            End Try
            categoryNotes.AddJumpListItems(shellLink)
        End If

        If ini.ReadString("JumpList", "Item5Name", "") <> "" And My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item5Path", "")) = True Then
            Dim shellLink As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            shellLink.Title = ini.ReadString("JumpList", "Item5Name", "")
            shellLink.Arguments = """" & ini.ReadString("JumpList", "Item5Path", "") & """"
            Try
                shellLink.IconReference = New IconReference(apppath & "\jl001.ico", 0)
            Catch ex As Exception
            End Try
            categoryNotes.AddJumpListItems(shellLink)
        End If

        If ini.ReadString("JumpList", "Item6Name", "") <> "" And My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item6Path", "")) = True Then
            Dim shellLink As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            shellLink.Title = ini.ReadString("JumpList", "Item6Name", "")
            shellLink.Arguments = """" & ini.ReadString("JumpList", "Item6Path", "") & """"
            Try
                shellLink.IconReference = New IconReference(apppath & "\jl001.ico", 0)
            Catch ex As Exception
            End Try
            categoryNotes.AddJumpListItems(shellLink)
        End If

        If ini.ReadString("JumpList", "Item7Name", "") <> "" And My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item7Path", "")) = True Then
            Dim shellLink As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            shellLink.Title = ini.ReadString("JumpList", "Item7Name", "")
            Try
                ' This slot reads its icon from l001.ico and sets the arguments after the icon.
                ' The other six slots use jl001.ico.
                shellLink.IconReference = New IconReference(apppath & "\l001.ico", 0)
            Catch ex As Exception
            End Try
            shellLink.Arguments = """" & ini.ReadString("JumpList", "Item7Path", "") & """"
            categoryNotes.AddJumpListItems(shellLink)
        End If


        ' A fixed task that is always present: it starts the program with the argument actme.
        Dim shellLink1 As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
        shellLink1.Title = "Aktivovat program"
        shellLink1.Arguments = "actme"
        categoryTasks.AddJumpListItems(shellLink1)

        ' The notes category is added before the tasks category. Refresh then commits both to the
        ' taskbar.
        MYjumplist.AddCustomCategories(categoryNotes)
        MYjumplist.AddCustomCategories(categoryTasks)
        MYjumplist.Refresh()

    End Sub

    Public Sub zápisJumplistu()
        'Write JumpList
        Try
            ' Creates a new jump list and clears its user tasks before WriteJumpList adds the
            ' categories. If anything fails, the timer is switched off so the write is not
            ' scheduled again.
            MYjumplist = JumpList.CreateJumpList()
            MYjumplist.ClearAllUserTasks()
            WriteJumpList()
        Catch ex As Exception
            timZápisJumplistu.Enabled = False
        End Try
    End Sub

    Private Sub timZápisJumplistu_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timZápisJumplistu.Tick
        ' The timer disables itself before writing, so each time it is enabled the jump list is
        ' written only once.
        timZápisJumplistu.Enabled = False
        zápisJumplistu()
    End Sub

    Private Sub KryptonNumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A pink background marks the settings panel as holding unsaved changes. btnSetSave_Click
        ' turns it back to blue.
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
        btnSetSave.Visible = True
        Refresh()
    End Sub
    Private Sub btnSetSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetSave.Click
        ' Opacity is written as text. The other checkboxes are written as Booleans, and the
        ' handlers below read them back with ReadString and use the strings directly as Boolean
        ' conditions.
        ini.Write("General", "Opac", CStr(numOpacity.Value))
        ini.Write("General", "OnTop", chbOnTop.Checked)
        ini.Write("General", "OnTask", chbInTask.Checked)
        ini.Write("General", "HideToSysTray", chbHideToSysTray.Checked)
        ini.Write("General", "Effects", chbEfects.Checked)

        ' The start tab is stored as the combo box's index, not as its text.
        ini.Write("General", "StartTab", KryptonComboBox3.SelectedIndex)

        KryptonLabel24.Text = "Stav nastavení: Změny uloženy"
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
        btnSetSave.Visible = False
        Refresh()
    End Sub

    ''' <summary>
    ''' Unlike the settings that wait for btnSetSave, TopMost and ShowInTaskbar take effect as soon
    ''' as the box changes. They are saved to the ini only when btnSetSave is clicked.
    ''' </summary>
    Private Sub chbOnTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbOnTop.CheckedChanged
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        Refresh()
        If chbOnTop.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub chbInTask_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbInTask.CheckedChanged
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        Refresh()
        If chbInTask.Checked = True Then
            Me.ShowInTaskbar = True
        Else
            Me.ShowInTaskbar = False
        End If

    End Sub

    ''' <summary>
    ''' This handler changes nothing right away. Form1_Deactivate reads HideToSysTray from the ini,
    ''' not from the checkbox, so a change works only after it has been saved.
    ''' </summary>
    Private Sub chbHideToSysTray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbHideToSysTray.CheckedChanged
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        Refresh()
    End Sub

    ''' <summary>
    ''' Restores the window from the tray. If OnTask is missing it defaults to "True", and the
    ''' string is converted to Boolean in the If.
    ''' </summary>
    Private Sub niNotify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles niNotify.Click
        niNotify.Visible = False
        Me.Show()
        If ini.ReadString("General", "OnTask", "True") Then
            Me.ShowInTaskbar = True
        End If
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Does the same as a single click, so either kind of click on the tray icon restores the
    ''' window.
    ''' </summary>
    Private Sub niNotify_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles niNotify.DoubleClick
        niNotify.Visible = False
        Me.Show()
        If ini.ReadString("General", "OnTask", "True") Then
            Me.ShowInTaskbar = True
        End If
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Handles both Deactivate and Resize, because minimizing raises Resize. The And is not
    ''' short-circuited, so the ini is read even when the window is not minimized.
    ''' </summary>
    Private Sub Form1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate, Me.Resize
        If Me.WindowState = FormWindowState.Minimized And ini.ReadString("General", "HideToSysTray", "False") Then
            niNotify.Visible = True
            Me.Hide()
            Me.ShowInTaskbar = False
        End If
    End Sub

    Private Sub numOpacity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOpacity.ValueChanged
        ' A value of exactly 20 is ignored entirely. Any other value is applied only when it
        ' differs from the saved Opac, whose default is 100. Example: 85 sets Opacity to 0.85 and
        ' marks the settings unsaved.
        If numOpacity.Value <> 20 Then
            If ini.ReadString("General", "Opac", 100) <> numOpacity.Value Then

                panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
                KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
                btnSetSave.Visible = True
                Refresh()

                Me.Opacity = numOpacity.Value / 100

            End If
        End If
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        Try
            ' Opens the address with the system's default handler. Failures are ignored without a
            ' message.
            Process.Start("http://notes.example")
            Exit Sub
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Try
            ' Opens the default mail program through a mailto: address. Unlike the web button,
            ' this one reports a failure.
            Process.Start("mailto:" & "info@notes.example")
        Catch ex As System.Exception
            KryptonMessageBox.Show("Nelze spustit asociovaný program pro příkaz ""mailto:""", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cbPoznámka_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoznámka.SelectedIndexChanged
        ' Saves or handles the note currently in the editor before another one is loaded. If that
        ' step leaves the save panel open, the new note waits there and the selected note is not
        ' loaded over it.
        UložitPoznámku()
        '//Nová poznámka čeká v panelu uložení, vybraná se nenačte přes ni
        If panSave.Visible = True Then Exit Sub
        Try
            ' Keeps the selected group in slot (0,1) and the note in slot (1,0) of the 2 by 2
            ' array.
            lokálníPoznámka(0, 1) = cbSkupina.SelectedItem
            lokálníPoznámka(1, 0) = cbPoznámka.SelectedItem
            otevřenáPoznámka = apppath & "\" & My.User.Name & "\" & cbSkupina.Text & "\" & cbPoznámka.Text & ".rtf"
            ' Loading replaces the text, which raises TextChanged and sets neuloženéZměny again.
            ' The next switch therefore writes this note back even if it was not edited.
            rtBox.LoadFile(otevřenáPoznámka, RichTextBoxStreamType.RichText)
            rtBox.Focus()
            KryptonLabel40.Text = "Editor poznámek"
        Catch ex As Exception
            KryptonMessageBox.Show("Poznámku nelze otevřít: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cbSkupina_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSkupina.SelectedIndexChanged

        ' Fills the note list with the names of the files in the group folder. GetFiles is called
        ' again for each file, and i - 1 turns the 1-based loop into a 0-based index.
        cbPoznámka.Items.Clear()
        Dim celkem As Integer = My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & cbSkupina.Text).Count
        Dim i As Integer

        For i = 1 To celkem
            Dim vysledek As String = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & cbSkupina.Text)(i - 1)).Name
            ' Remove drops the last four characters, the ".rtf" extension. Example: Plán.rtf
            ' becomes Plán.
            cbPoznámka.Items.Add(vysledek.Remove(vysledek.Length - 4, 4))
        Next
        ' Copies the group into the save panel's group field, so a new note is offered the current
        ' group.
        txSkup.Text = cbSkupina.SelectedItem
    End Sub

    Private Sub rtBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtBox.TextChanged

        ' Every change, including one caused by loading or clearing, marks the editor as having
        ' unsaved changes.
        neuloženéZměny = True
        KryptonLabel40.Values.ExtraText = ""

        ' Unchecks the pin box and calls its Click handler directly, because setting Checked from
        ' code does not raise Click.
        If chbPřipíchnuté.Checked = True Then
            chbPřipíchnuté.Checked = False
            chbPřipíchnuté_Click(Nothing, Nothing)
        End If

        KryptonCheckButton12.Checked = False
        KryptonCheckButton12_Click(Nothing, Nothing)

        ' Save and discard are enabled only while the editor holds some text.
        If rtBox.Text = "" Then
            btnUložit.Enabled = False
            btnNeukládat.Enabled = False
        Else
            btnUložit.Enabled = True
            btnNeukládat.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Handles two cases. If a note opened from disk has changes, it is written back silently and
    ''' the editor is cleared. If a new note has no path but has text, the user is asked whether to
    ''' keep it.
    ''' </summary>
    Public Sub UložitPoznámku()
        If otevřenáPoznámka <> "" And neuloženéZměny = True Then
            Try
                rtBox.SaveFile(otevřenáPoznámka, RichTextBoxStreamType.RichText)
                ' Clear raises TextChanged, which sets neuloženéZměny to True. The flag is
                ' therefore reset after the clear and not before it.
                rtBox.Clear()
                neuloženéZměny = False
                otevřenáPoznámka = ""
            Catch ex As Exception
                KryptonMessageBox.Show("Selhalo automatiké ukládání poznámky", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf otevřenáPoznámka = "" And neuloženéZměny = True And rtBox.Text.Length > 0 Then
            If KryptonMessageBox.Show("Máte novou neuloženou poznámku. Chcete ji uložit?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The division yields a Double, which is rounded to the Integer coordinate using
                ' banker's rounding. Example: an 801-wide editor and a 300-wide panel give 250.5,
                ' which becomes 250.
                panSave.Location = New Point((rtBox.Width - panSave.Width) / 2, (rtBox.Height - panSave.Height - 150) / 2)
                panSave.Visible = True
                ' The note list stays disabled while the new note waits in the panel. The save and
                ' discard buttons enable it again.
                cbPoznámka.Enabled = False
                XtraTabControl2.SelectedTabPage = TabEditor
            Else
                panSave.Visible = False
                ' Clearing the text raises TextChanged, which sets the flag to True. The flag is
                ' reset on the next line so the discarded note is not seen as changed.
                rtBox.Text = ""
                neuloženéZměny = False
                otevřenáPoznámka = ""
                cbPoznámka.Enabled = True
            End If
        End If
    End Sub
End Class

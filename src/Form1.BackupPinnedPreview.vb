' Handles the main window's backups, jump list, pinned panel and note preview. A backup zips the
' user's notes folder under the application directory into a timestamped file in Backup\<user>.
' The backup list is refilled from that folder after each create or delete. Jump-list slots 1 to 7
' are stored in the JumpList section of the ini store as ItemNName, ItemNSek and ItemNPoz keys.
' Form2 stays docked to this form's right edge, and some actions check the shared aktivováno flag
' that the activation prompt sets.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Imports ComponentFactory.Krypton.Toolkit

Imports VB6 = Microsoft.VisualBasic


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Creates a zip backup of the user's notes folder and then relists the backup folder.
    ''' KryptonGroup20's back colour shows progress: grey while working, light blue on success and
    ''' pink on failure. KryptonButton34 reads that colour afterwards.
    ''' </summary>
    Private Sub KryptonButton29_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton29.Click
        Dim složkaZáloh As String

        ' The wait cursor is set before any work and reset only at the end, after the list is
        ' refilled. An error inside the Try is shown to the user and does not skip the reset.
        Cursor = Cursors.WaitCursor
        Me.KryptonGroup20.StateCommon.Back.Color1 = Color.FromArgb(244, 244, 244)
        ' Refresh forces the grey colour to paint now, because the zip save runs on the UI thread
        ' and would otherwise block the repaint.
        Refresh()

        Try
            Try
                ' Makes sure the notes folder exists so AddDirectory has something to add on first
                ' use. If this fails, the error is ignored and the outer Try handles any later
                ' failure.
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\" & My.User.Name)
            Catch ex As Exception

            End Try
            Dim addF As New Ionic.Zip.ZipFile
            Dim souborZálohy As String = ""
            addF.AddDirectory(My.Application.Info.DirectoryPath & "\" & My.User.Name)
            addF.CompressionLevel = Ionic.Zlib.CompressionLevel.BestSpeed
            ' The name follows the pattern year.month.day hour-minute-second-millisecond.zip with
            ' no zero padding, so month 3 appears as "3". The millisecond part keeps two backups
            ' made in the same second from sharing a name.
            souborZálohy = "\" & Now.Year & "." & Now.Month & "." & Now.Day & " " & Now.Hour & "-" & Now.Minute & "-" & Now.Second & "-" & Now.Millisecond & ".zip"
            souborZálohy = My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name & souborZálohy.Replace(":", "-")
            ' The Backup\<user> folder is created right before saving, because Save needs the
            ' target directory to exist.
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name)
            addF.Save(souborZálohy)
            Me.KryptonGroup20.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
            Refresh()
        Catch ex As Exception
            KryptonMessageBox.Show("Vyskytla se chyba při vytváření záložního souboru: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.KryptonGroup20.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255)
            Refresh()
        End Try


        ' The list is rebuilt from the backup folder itself, so it shows every file there, not
        ' only the ones made in this session.
        listZálohy.Items.Clear()
        složkaZáloh = My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name
        ' GetFiles is called again on each pass. Item i-1 of that result is added by file name
        ' only, and the other buttons later combine that name with the folder path.
        For i = 1 To My.Computer.FileSystem.GetFiles(složkaZáloh).Count
            listZálohy.Items.Add(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(složkaZáloh)(i - 1)).Name)
        Next

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the selected backup zip with whatever program the shell associates with it.
    ''' </summary>
    Private Sub KryptonButton32_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton32.Click
        ' SelectedItem is compared to an empty string. In VB an empty selection (Nothing) compares
        ' equal to "", so having no selection leads to the prompt.
        If listZálohy.SelectedItem <> "" Then
            Try
                Process.Start(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name & "\" & listZálohy.SelectedItem)
            Catch ex As Exception
                KryptonMessageBox.Show("Vyskytla se chyba při otevírání zvolené zálohy:" & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            KryptonMessageBox.Show("Nejprve vyberte zálohu, kterou chcete otevřít", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Opens the user's notes folder in the shell.
    ''' </summary>
    Private Sub KryptonButton31_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton31.Click
        Try
            Process.Start(My.Application.Info.DirectoryPath & "\" & My.User.Name)

        Catch ex As Exception
            KryptonMessageBox.Show("Vyskytla se chyba při otevírání skupin poznámek:" & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected backup file after the user confirms. This requires activation, and the
    ''' list is refreshed afterwards.
    ''' </summary>
    Private Sub KryptonButton30_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton30.Click
        Dim složkaZáloh As String

        If aktivováno = False Then
            KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If listZálohy.SelectedItem <> "" Then
            Try
                If KryptonMessageBox.Show("Opravdu si přejete smazat zvolenou zálohu?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name & "\" & listZálohy.SelectedItem)
                End If
            Catch ex As Exception
                KryptonMessageBox.Show("Chyba při mazání zálohy: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            KryptonMessageBox.Show("Nejprve vyberte zálohu, kterou chcete smazat", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Exits here, so the list is refreshed only when a selection existed. The refresh
            ' still runs if the user answers No.
            Exit Sub
        End If

        listZálohy.Items.Clear()
        složkaZáloh = My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name
        For i = 1 To My.Computer.FileSystem.GetFiles(složkaZáloh).Count
            listZálohy.Items.Add(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(složkaZáloh)(i - 1)).Name)
        Next
    End Sub

    ''' <summary>
    ''' Clears the jump-list slot chosen by numJumlList by deleting its three keys. It then calls
    ''' zápisJumplistu and rebuilds the preview label.
    ''' </summary>
    Private Sub KryptonButton33_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton33.Click
        ini.DeleteKey("JumpList", "Item" & numJumlList.Value & "Name")
        ini.DeleteKey("JumpList", "Item" & numJumlList.Value & "Sek")
        ini.DeleteKey("JumpList", "Item" & numJumlList.Value & "Poz")
        zápisJumplistu()

        lblJumpNáhled.Text = "Náhled položek JumListu:"
        ' The preview lists slots 1 to 7 and shows "-" for any slot with no name. If a read
        ' throws, the loop stops and the lines read so far are kept.
        For i = 1 To 7
            Try
                lblJumpNáhled.Text = lblJumpNáhled.Text & vbNewLine & i & ": " & ini.ReadString("JumpList", "Item" & i & "Name", "-")
            Catch ex As Exception
                Exit For
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Runs the same backup as KryptonButton29 and then copies its result colour from
    ''' KryptonGroup20 to KryptonGroup21. Both panels end up showing success (light blue) or failure
    ''' (pink).
    ''' </summary>
    Private Sub KryptonButton34_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton34.Click
        Me.KryptonGroup21.StateCommon.Back.Color1 = Color.FromArgb(244, 244, 244)
        Refresh()
        KryptonButton29_Click(Nothing, Nothing)
        Me.KryptonGroup21.StateCommon.Back.Color1 = Me.KryptonGroup20.StateCommon.Back.Color1
        Refresh()
    End Sub

    ''' <summary>
    ''' Each jump button fills the group and note boxes from its own slot. A missing key gives an
    ''' empty string.
    ''' </summary>
    Private Sub btnJump1_Click(sender As System.Object, e As System.EventArgs) Handles btnJump1.Click
        cbSkupina.Text = ini.ReadString("JumpList", "Item1Sek", "")
        cbPoznámka.Text = ini.ReadString("JumpList", "Item1Poz", "")
    End Sub

    ''' <summary>
    ''' Expands KryptonGroup11 to height 349 when pinned and collapses it to 81 otherwise. When
    ''' effects are on, it steps through intermediate heights first. Each step raises SizeChanged,
    ''' which repaints the form, so the steps show as an animation.
    ''' </summary>
    Private Sub chbPřipíchnuté_Click(sender As System.Object, e As System.EventArgs) Handles chbPřipíchnuté.Click
        If chbPřipíchnuté.Checked = True Then
            If chbEfects.Checked = True Then
                KryptonGroup11.Size = New Size(200, 81)
                KryptonGroup11.Size = New Size(200, 260)
                KryptonGroup11.Size = New Size(200, 319)
                KryptonGroup11.Size = New Size(200, 339)
                KryptonGroup11.Size = New Size(200, 345)
            End If
            KryptonGroup11.Size = New Size(200, 349)
        Else
            If chbEfects.Checked = True Then
                KryptonGroup11.Size = New Size(200, 349)
                KryptonGroup11.Size = New Size(200, 169)
                KryptonGroup11.Size = New Size(200, 110)
                KryptonGroup11.Size = New Size(200, 90)
                KryptonGroup11.Size = New Size(200, 85)
            End If
            KryptonGroup11.Size = New Size(200, 81)
        End If
    End Sub

    Private Sub btnJump2_Click(sender As System.Object, e As System.EventArgs) Handles btnJump2.Click
        cbSkupina.Text = ini.ReadString("JumpList", "Item2Sek", "")
        cbPoznámka.Text = ini.ReadString("JumpList", "Item2Poz", "")
    End Sub

    Private Sub btnJump3_Click(sender As System.Object, e As System.EventArgs) Handles btnJump3.Click
        cbSkupina.Text = ini.ReadString("JumpList", "Item3Sek", "")
        cbPoznámka.Text = ini.ReadString("JumpList", "Item3Poz", "")
    End Sub

    Private Sub btnJump4_Click(sender As System.Object, e As System.EventArgs) Handles btnJump4.Click
        cbSkupina.Text = ini.ReadString("JumpList", "Item4Sek", "")
        cbPoznámka.Text = ini.ReadString("JumpList", "Item4Poz", "")
    End Sub

    Private Sub btnJump5_Click(sender As System.Object, e As System.EventArgs) Handles btnJump5.Click
        cbSkupina.Text = ini.ReadString("JumpList", "Item5Sek", "")
        cbPoznámka.Text = ini.ReadString("JumpList", "Item5Poz", "")
    End Sub

    Private Sub btnJump6_Click(sender As System.Object, e As System.EventArgs) Handles btnJump6.Click
        cbSkupina.Text = ini.ReadString("JumpList", "Item6Sek", "")
        cbPoznámka.Text = ini.ReadString("JumpList", "Item6Poz", "")
    End Sub

    Private Sub btnJump7_Click(sender As System.Object, e As System.EventArgs) Handles btnJump7.Click
        cbSkupina.Text = ini.ReadString("JumpList", "Item7Sek", "")
        cbPoznámka.Text = ini.ReadString("JumpList", "Item7Poz", "")
    End Sub


    ''' <summary>
    ''' The repaint on every size change is what lets the intermediate heights set in
    ''' chbPřipíchnuté_Click appear on screen.
    ''' </summary>
    Private Sub KryptonGroup11_SizeChanged(sender As Object, e As System.EventArgs) Handles KryptonGroup11.SizeChanged
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' These menu items call the matching toolbar button handlers directly so the two entry points
    ''' behave the same.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        KryptonButton7_Click(Nothing, Nothing)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        KryptonButton9_Click(Nothing, Nothing)

    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        KryptonButton11_Click(Nothing, Nothing)

    End Sub

    Private Sub TiskToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TiskToolStripMenuItem.Click
        KryptonButton12_Click(Nothing, Nothing)

    End Sub

    Private Sub VpředToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VpředToolStripMenuItem.Click
        KryptonButton5_Click(Nothing, Nothing)

    End Sub


    ''' <summary>
    ''' Keeps Form2 attached to the right edge of this form while it is visible.
    ''' </summary>
    Private Sub Form1_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        If Form2.Visible Then
            Form2.Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
        End If
    End Sub

    ''' <summary>
    ''' Moves Form2 to the right edge and matches its height to this form. This runs even when Form2
    ''' is hidden, so it is already in place when it is shown.
    ''' </summary>
    Private Sub Form1_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Form2.Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
        Form2.Size = New Size(Form2.Width, Me.Height)
    End Sub

    Private Sub KryptonCheckButton1_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton1.Click
        If KryptonCheckButton1.Checked = True Then
            Try
                ' If Show throws, Form2 is closed so the toggle does not leave it half-open.
                Form2.Show()
            Catch ex As Exception
                Form2.Close()
            End Try
        Else
            Form2.Close()
        End If
    End Sub

    Private Sub btnNeukládat_Click(sender As System.Object, e As System.EventArgs) Handles btnNeukládat.Click
        KryptonButton16_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' When no note is open yet, shows the save panel instead of saving. For example, with rtBox at
    ''' 800x600 and panSave at 300x200, the panel goes to (250, 125), centred horizontally and
    ''' raised by 75.
    ''' </summary>
    Private Sub btnUložit_Click(sender As System.Object, e As System.EventArgs) Handles btnUložit.Click

        If otevřenáPoznámka = "" Then
            'zobrazit ukládací panel
            panSave.Location = New System.Drawing.Point((rtBox.Width - panSave.Width) / 2, (rtBox.Height - panSave.Height - 150) / 2)
            panSave.Visible = True
            ' cbPoznámka stays disabled while the save panel is open, so the note name cannot
            ' change during the save.
            cbPoznámka.Enabled = False
            Me.XtraTabControl2.SelectedTabPage = TabEditor
            Exit Sub
        End If

        KryptonLabel40.Values.ExtraText = "Již uložené poznámky se ukládají automaticky. Není tedy nutné je ručně ukládat"
        Dim cesta As String
        ' The open path is held in a local and restored after UložitPoznámku. This lets rtBox
        ' reload the same file even if the save routine changes otevřenáPoznámka.
        cesta = otevřenáPoznámka
        UložitPoznámku()
        otevřenáPoznámka = cesta
        rtBox.LoadFile(otevřenáPoznámka)
    End Sub

    ''' <summary>
    ''' Shows a hint while the save panel is open and clears it when the panel closes.
    ''' </summary>
    Private Sub panSave_VisibleChanged(sender As Object, e As System.EventArgs) Handles panSave.VisibleChanged
        If panSave.Visible = True Then
            KryptonLabel40.Values.ExtraText = "Skupinu neusíte ručně vypisovat. Stačí vybrat v panelu ""Otevřená poznámka"""
        Else
            KryptonLabel40.Values.ExtraText = ""
        End If
    End Sub

    ''' <summary>
    ''' Toggles bold on the selection and requires activation. If the selection is not bold, the new
    ''' style is Bold. Otherwise newFontStyle stays at its default of Regular, so any other styles
    ''' are dropped.
    ''' </summary>
    Private Sub KryptonCheckButton2_Click(sender As System.Object, e As System.EventArgs)
        If aktivováno = False Then
            KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' SelectionFont is Nothing when the selection mixes fonts, and in that case nothing is
            ' changed.
            If rtBox.SelectionFont IsNot Nothing Then
                Dim currentFont As Font = rtBox.SelectionFont
                Dim newFontStyle As System.Drawing.FontStyle

                If rtBox.SelectionFont.Bold = False Then
                    newFontStyle = FontStyle.Bold
                End If
                rtBox.SelectionFont = New Font( _
                   currentFont.FontFamily, _
                   currentFont.Size, _
                   newFontStyle)
            End If
        Catch
            'Do nothing.
        End Try
    End Sub

    Private Sub KryptonButton35_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton35.Click, KryptonButton99.Click
        If lbManager.SelectedIndex = -1 Then
            KryptonMessageBox.Show("Nejprve vyberte poznámku, kterou chcete zobrazit", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim nalezenaSkupina As String, řádek As String, nazevPoznamky As String

        '' hledání skupiny:
        řádek = lbManager.Items(lbManager.SelectedIndex)
        ' A line shorter than 4 characters makes Substring throw. It is then treated as empty,
        ' which means it is a group line.
        Try
            řádek = řádek.Substring(2, 2)
        Catch ex As Exception
            řádek = ""
        End Try
        If řádek <> " >" Then
            KryptonMessageBox.Show("Pro náhled poznámky nelze vybrat ve stromu poznámek skupinu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Walks upward from the selection. The first line without the " >" marker is taken as the
        ' note's group.
        For i = 1 To lbManager.Items.Count
            řádek = lbManager.Items(lbManager.SelectedIndex - i)
            nazevPoznamky = lbManager.Items(lbManager.SelectedIndex)
            nazevPoznamky = nazevPoznamky.Remove(0, 6)

            Try
                řádek = řádek.Substring(2, 2)
            Catch ex As Exception
                řádek = ""
            End Try
            If řádek <> " >" Then
                nalezenaSkupina = lbManager.Items(lbManager.SelectedIndex - i)
                Exit For
            End If
        Next
        ''  hledání skupiny --- konec

        Try
            ' Form2 is shown before its boxes are filled, so its controls exist when they are set.
            ' If this fails, Form2 is closed.
            Form2.Show()
            Form2.cbSkupina.Text = nalezenaSkupina
            Form2.cbPoznámka.Text = nazevPoznamky
        Catch ex As Exception
            Form2.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Activation check: a code built from the current millisecond is shown in the prompt, and
    ''' typing it back sets aktivováno. Any other input clears the flag.
    ''' </summary>
    Private Sub KryptonButton36_Click_1(sender As System.Object, e As System.EventArgs) Handles KryptonButton36.Click
        Dim nazevÚkolu As String
        nazevÚkolu = CStr(My.Computer.Clock.LocalTime.Millisecond * 59986) & "-" & CStr(My.Computer.Clock.LocalTime.Millisecond * 9622) & "-" & CStr(My.Computer.Clock.LocalTime.Millisecond * 777857)

        If InputBox("Zadejte kód pro simulaci aktivace: " & nazevÚkolu) = nazevÚkolu Then
            KryptonMessageBox.Show("Aktivováno", "" & Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            aktivováno = True
        Else
            KryptonMessageBox.Show("Nesprávný kód", "" & Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            aktivováno = False
        End If
    End Sub

    Private Sub tbNovýNázevPoznámky_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbNovýNázevPoznámky.TextChanged

    End Sub

    Private Sub KryptonButton37_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton37.Click
        Try
            Process.Start("http://notes-feedback.example/feedback.aspx")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any change to the effects option marks the settings as unsaved. It turns panSetZměny pink,
    ''' updates the status label and shows the save button.
    ''' </summary>
    Private Sub chbEfects_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbEfects.CheckedChanged
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True

        Refresh()
    End Sub

End Class

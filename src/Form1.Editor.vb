Imports System.Security.Cryptography
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Printing
Imports rtbPrint.RichTextBoxPrintCtrl

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub KryptonButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton21.Click
        'uložit poznámku

        Dim povolitUlozeni As Boolean = True

        ' Any of the characters / \ : ? " > < | * in the group name blocks saving. An empty name
        ' never enters the loop, so the length check below is what rejects it.
        For i = 0 To txSkup.Text.Length - 1
            If txSkup.Text = "" Or txSkup.Text(i) = "/" Or txSkup.Text(i) = "\" Or txSkup.Text(i) = ":" Or txSkup.Text(i) = "?" Or txSkup.Text(i) = ControlChars.Quote Or txSkup.Text(i) = ">" Or txSkup.Text(i) = "<" Or txSkup.Text(i) = "|" Or txSkup.Text(i) = "*" Then povolitUlozeni = False
        Next
        For i = 0 To txPozn.Text.Length - 1
            If txPozn.Text = "" Or txPozn.Text(i) = "/" Or txPozn.Text(i) = "\" Or txPozn.Text(i) = ":" Or txPozn.Text(i) = "?" Or txPozn.Text(i) = ControlChars.Quote Or txPozn.Text(i) = ">" Or txPozn.Text(i) = "<" Or txPozn.Text(i) = "|" Or txPozn.Text(i) = "*" Then povolitUlozeni = False
        Next

        ' Both names need at least 4 characters, so empty and very short names end at the error
        ' message.
        If txSkup.Text.Length < 4 Then povolitUlozeni = False
        If txPozn.Text.Length < 4 Then povolitUlozeni = False


        ' This prompt runs after the name checks, and only for names that passed them.
        If povolitUlozeni = True And My.Computer.FileSystem.FileExists(apppath & "\" & My.User.Name & "\" & txSkup.Text & "\" & txPozn.Text & ".rtf") = True Then

            ' Answering No leaves the file as it is and falls through to the error message below,
            ' because the flag is now False.
            If KryptonMessageBox.Show("Poznámka s tímto názvem v zadané sekci již existuje. Chcete jí přepsat?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                povolitUlozeni = True
            Else
                povolitUlozeni = False
            End If
        End If

        If povolitUlozeni = True Then
            ' The directory is created first so that SaveFile has a folder for a new group. Any
            ' exception from either step shows one error message and leaves the editor state
            ' unchanged.
            Try
                'ulozeni
                My.Computer.FileSystem.CreateDirectory(apppath & "\" & My.User.Name & "\" & txSkup.Text)
                rtBox.SaveFile(apppath & "\" & My.User.Name & "\" & txSkup.Text & "\" & txPozn.Text & ".rtf", RichTextBoxStreamType.RichText)
                neuloženéZměny = False
                cbPoznámka.Enabled = True

                ' Centres the panel over rtBox, 150 pixels higher than true centre. Example: rtBox
                ' 600x400 and panSave 200x100 give (200, 75). The Double results are converted to
                ' Integer.
                panSave.Location = New Point((rtBox.Width - panSave.Width) / 2, (rtBox.Height - panSave.Height - 150) / 2)
                panSave.Visible = False
                ' After a save, nothing counts as open, the text is empty and the Save and Don't
                ' Save buttons are disabled until later edits change them again.
                otevřenáPoznámka = ""

                rtBox.Text = ""
                neuloženéZměny = False
                XtraTabControl2.SelectedTabPage = TabEditor
                btnUložit.Enabled = False
                btnNeukládat.Enabled = False


            Catch ex As Exception
                KryptonMessageBox.Show("Selhalo ukládání poznámky", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            KryptonMessageBox.Show("Poznámku nelze uložit: neplatný název skupiny nebo poznámky (např. délka musí být minimálně 4 znaky)", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub KryptonButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton16.Click
        ' Discarding needs confirmation. It empties the editor, clears the open-note name and both
        ' combo texts, and re-enables cbPoznámka, which matches the state a save leaves.
        If KryptonMessageBox.Show("Opravdu chcete zahodit všechny změny?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            'zahodit zmeny
            panSave.Visible = False
            rtBox.Text = ""
            neuloženéZměny = False
            otevřenáPoznámka = ""
            cbPoznámka.Enabled = True
            cbSkupina.Text = Nothing
            cbPoznámka.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Paste, Cut, Copy and Clear Clipboard ignore every exception, so a busy or refused clipboard
    ''' just does nothing. The context menu items below reuse these handlers with Nothing arguments,
    ''' which the handlers never read.
    ''' </summary>
    Private Sub KryptonButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton18.Click
        Try
            rtBox.Paste()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub KryptonButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton17.Click
        Try
            rtBox.Cut()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub KryptonButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton20.Click
        Try
            rtBox.Copy()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub KryptonButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton19.Click
        Try
            ' Clears the system clipboard, not only what this editor put there.
            My.Computer.Clipboard.Clear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        rtBox.Undo()
    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click
        rtBox.Redo()

    End Sub

    ''' <summary>
    ''' Toggles bold on the selection. The new style is either Bold alone or Regular, so italic or
    ''' underline already on the selection is replaced.
    ''' </summary>
    Private Sub KryptonButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton7.Click
        If aktivováno = False Then
            KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Try
                Dim font As Font
                Dim nstyle As FontStyle
                ' SelectionFont is Nothing when the selection mixes fonts, and then nothing
                ' changes.
                If Not rtBox.SelectionFont Is Nothing Then
                    font = rtBox.SelectionFont
                    If Not rtBox.SelectionFont.Bold Then nstyle = FontStyle.Bold
                    rtBox.SelectionFont = New Font(font.FontFamily, font.Size, nstyle)
                End If
            Catch
            End Try

            rtBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Works like the bold toggle but without the activation check. The style becomes Italic alone
    ''' or Regular.
    ''' </summary>
    Private Sub KryptonButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton9.Click
        Try
            Dim font As Font
            Dim nstyle As FontStyle
            If Not rtBox.SelectionFont Is Nothing Then
                font = rtBox.SelectionFont
                If Not rtBox.SelectionFont.Italic Then nstyle = FontStyle.Italic
                rtBox.SelectionFont = New Font(font.FontFamily, font.Size, nstyle)
            End If
        Catch ex As Exception

        End Try
        rtBox.Focus()
    End Sub

    ''' <summary>
    ''' Works the same way for underline. The style becomes Underline alone or Regular.
    ''' </summary>
    Private Sub KryptonButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton11.Click
        Try
            Dim font As Font
            Dim nstyle As FontStyle
            If Not rtBox.SelectionFont Is Nothing Then
                font = rtBox.SelectionFont
                If Not rtBox.SelectionFont.Underline Then nstyle = FontStyle.Underline
                rtBox.SelectionFont = New Font(font.FontFamily, font.Size, nstyle)
            End If
        Catch ex As Exception

        End Try
        rtBox.Focus()
    End Sub

    Private Sub KryptonButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton13.Click
        Try
            ' Applies the whole font chosen in the dialog, including its family, size and style,
            ' to the selection. Cancelling keeps the current font.
            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                rtBox.SelectionFont = FontDialog1.Font
            End If

        Catch ex As Exception

        End Try

        rtBox.Focus()
    End Sub

    ''' <summary>
    ''' The three alignment buttons set only the paragraph alignment of the selection, then give
    ''' focus back to the editor.
    ''' </summary>
    Private Sub KryptonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click
        rtBox.SelectionAlignment = HorizontalAlignment.Left
        rtBox.Focus()
    End Sub

    Private Sub KryptonButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton8.Click
        rtBox.SelectionAlignment = HorizontalAlignment.Center
        rtBox.Focus()
    End Sub

    Private Sub KryptonButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton10.Click
        rtBox.SelectionAlignment = HorizontalAlignment.Right
        rtBox.Focus()
    End Sub

    ''' <summary>
    ''' Colours the selection only while změnabarvy is True, which happens only after the drop-down
    ''' opens. The flag is cleared on every change, so a later change without opening the drop-down
    ''' leaves the text as it is.
    ''' </summary>
    Private Sub KryptonColorButton1_SelectedColorChanged(ByVal sender As System.Object, ByVal e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles KryptonColorButton1.SelectedColorChanged
        If změnabarvy = True Then
            rtBox.SelectionColor = KryptonColorButton1.SelectedColor
            změnabarvy = False
        Else
            změnabarvy = False
        End If

        rtBox.Focus()
    End Sub

    Private Sub KryptonButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton14.Click
        Try
            ' Keeps the selection's family and style. A mixed selection (Nothing) or a size
            ' outside the up-down range throws before the text changes, and the text stays as it is.
            ' zobrazeníVelikosti keeps ValueChanged from applying the control's font family.
            zobrazeníVelikosti = True
            KryptonNumericUpDown1.Value = rtBox.SelectionFont.Size + 1
            rtBox.SelectionFont = New Font(rtBox.SelectionFont.FontFamily, rtBox.SelectionFont.Size + 1, rtBox.SelectionFont.Style)
        Catch ex As Exception
        End Try
        zobrazeníVelikosti = False
        rtBox.Focus()
    End Sub

    ''' <summary>
    ''' Works like the increase button, one point smaller. Going down from 1 gives 0, which the
    ''' up-down or Font rejects, and the text stays unchanged.
    ''' </summary>
    Private Sub KryptonButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton15.Click
        Try
            zobrazeníVelikosti = True
            KryptonNumericUpDown1.Value = rtBox.SelectionFont.Size - 1
            rtBox.SelectionFont = New Font(rtBox.SelectionFont.FontFamily, rtBox.SelectionFont.Size - 1, rtBox.SelectionFont.Style)
        Catch ex As Exception
        End Try
        zobrazeníVelikosti = False
        rtBox.Focus()
    End Sub

    ''' <summary>
    ''' Runs only for user changes to the up-down. It uses the family of rtBox's base Font with the
    ''' default Regular style, so the selection's own family and style are replaced.
    ''' </summary>
    Private Sub KryptonNumericUpDown1_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonNumericUpDown1.ValueChanged
        If zobrazeníVelikosti = False Then
            rtBox.SelectionFont = New Font(rtBox.Font.FontFamily, CSng(KryptonNumericUpDown1.Value))
        End If

    End Sub

    ''' <summary>
    ''' Opening the drop-down sets the colour to WhiteSmoke and arms změnabarvy, but only if it is
    ''' not already armed.
    ''' </summary>
    Private Sub KryptonColorButton1_DropDown(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Toolkit.ContextPositionMenuArgs) Handles KryptonColorButton1.DropDown
        If změnabarvy = False Then
            KryptonColorButton1.SelectedColor = Color.WhiteSmoke
            změnabarvy = True
        End If
    End Sub

    ''' <summary>
    ''' Gives focus back to the editor each time the window becomes active.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        rtBox.Focus()
    End Sub

    Private Sub KryptonContextMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonContextMenuItem1.Click
        'nastavit strany

        Try
            ' Loads the stored margins into the dialog before it opens. On OK, each margin is
            ' divided by 0.394 before it is written to the PrintSet section of the ini file.
            PageSetupDialog1.Document = PrintDocument1
            PrintLoadMargin()
            If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ini.Write("PrintSet", "L", PageSetupDialog1.PageSettings.Margins.Left / 0.394)
                ini.Write("PrintSet", "R", PageSetupDialog1.PageSettings.Margins.Right / 0.394)
                ini.Write("PrintSet", "T", PageSetupDialog1.PageSettings.Margins.Top / 0.394)
                ini.Write("PrintSet", "B", PageSetupDialog1.PageSettings.Margins.Bottom / 0.394)
            End If
        Catch ex As Exception
            KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the stored values, default 20, straight into the margins without the 0.394 scaling
    ''' that preview and printing apply.
    ''' </summary>
    Public Sub PrintLoadMargin()
        PageSetupDialog1.Document = PrintDocument1

        PageSetupDialog1.PageSettings.Margins.Left = ini.ReadInteger("PrintSet", "L", 20)
        PageSetupDialog1.PageSettings.Margins.Right = ini.ReadInteger("PrintSet", "R", 20)
        PageSetupDialog1.PageSettings.Margins.Top = ini.ReadInteger("PrintSet", "T", 20)
        PageSetupDialog1.PageSettings.Margins.Bottom = ini.ReadInteger("PrintSet", "B", 20)
    End Sub

    Private Sub KryptonContextMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonContextMenuItem2.Click
        ' náhled tisku
        Try
            ' Preview and print both point the dialogs at PrintDocument1 and set the margins
            ' before each job, so changes from page setup apply right away.
            PrintPreviewDialog1.Document = PrintDocument1
            PageSetupDialog1.Document = PrintDocument1
            '//Mono nechá v dokumentu řadič posledního náhledu nebo tisku
            PrintDocument1.PrintController = New Printing.StandardPrintController
            ' Multiplies by 0.394, undoing the page setup's division, and rounds into the Integer
            ' margin. Example: a stored 254 becomes 100 and the default 20 becomes 8.
            PageSetupDialog1.PageSettings.Margins.Left = ini.ReadInteger("PrintSet", "L", 20) * 0.394
            PageSetupDialog1.PageSettings.Margins.Right = ini.ReadInteger("PrintSet", "R", 20) * 0.394
            PageSetupDialog1.PageSettings.Margins.Top = ini.ReadInteger("PrintSet", "T", 20) * 0.394
            PageSetupDialog1.PageSettings.Margins.Bottom = ini.ReadInteger("PrintSet", "B", 20) * 0.394
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Gated by activation like bold. Setup is the same as for preview, and the job starts only
    ''' after OK in the print dialog.
    ''' </summary>
    Private Sub KryptonButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton12.Click
        ' tisk
        If aktivováno = False Then
            KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Try
                PrintDialog1.Document = PrintDocument1
                PageSetupDialog1.Document = PrintDocument1
                PrintDocument1.PrintController = New Printing.StandardPrintController
                PageSetupDialog1.PageSettings.Margins.Left = ini.ReadInteger("PrintSet", "L", 20) * 0.394
                PageSetupDialog1.PageSettings.Margins.Right = ini.ReadInteger("PrintSet", "R", 20) * 0.394
                PageSetupDialog1.PageSettings.Margins.Top = ini.ReadInteger("PrintSet", "T", 20) * 0.394
                PageSetupDialog1.PageSettings.Margins.Bottom = ini.ReadInteger("PrintSet", "B", 20) * 0.394
                If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PrintDocument1.Print()
                End If
            Catch ex As Exception
                KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Restarting at character 0 makes each preview or print job begin at the start of the text,
    ''' not where the last one stopped.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' tisk
        checkPrint = 0
    End Sub

    ''' <summary>
    ''' The value returned for this page becomes the start for the next one. More pages are
    ''' requested while it is below TextLength, so empty text prints a single page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'tisk
        checkPrint = rtBox.Print(checkPrint, rtBox.TextLength, e)
        If (checkPrint < rtBox.TextLength) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub cmiVložitCas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiVložitCas.Click
        ' vlozeni casu
        rtBox.Focus()
        ' Typing goes through simulated keystrokes into the control with focus, so rtBox takes
        ' focus first. The time is padded with a space on each side.
        My.Computer.Keyboard.SendKeys(" " & TimeOfDay & " ")
    End Sub

    Private Sub cmiVložitDatum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiVložitDatum.Click
        '  vlozeni data
        rtBox.Focus()
        ' Inserts only the date part of the local time, converted to text by the current culture.
        My.Computer.Keyboard.SendKeys(" " & My.Computer.Clock.LocalTime.Date & " ")
    End Sub

    Private Sub cmiVložitZáhlaví_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiVložitZáhlaví.Click
        ' vlozeni záhlají
        If aktivováno = False Then
            KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            ' Moves the caret to the very start. SendKeys then types the timestamp and three
            ' Enters (~), and {UP}{UP} leaves the caret on the blank line just under the
            ' timestamp, one blank line above the old first line.
            rtBox.Select(0, 0)
            rtBox.Focus()
            My.Computer.Keyboard.SendKeys(Now & "~~~{UP}{UP}")
        End If
    End Sub

    Private Sub cmiVložitDatumČas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiVložitDatumČas.Click
        'vložený datumu a času
        rtBox.Focus()
        My.Computer.Keyboard.SendKeys(" " & Now & " ")
    End Sub

    ''' <summary>
    ''' Inserts the chosen ImageList1 picture by passing it through the clipboard. It saves the
    ''' clipboard's contents first and puts them back afterwards.
    ''' </summary>
    Private Sub KryptonContextMenuImageSelect1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonContextMenuImageSelect1.SelectedIndexChanged
        ' vložení obrázkou
        If aktivováno = False Then
            KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If

        ' Index -1 means nothing is selected, and that includes the reset below, so that case does
        ' nothing.
        If KryptonContextMenuImageSelect1.SelectedIndex = -1 Then
        Else
            rtBox.Focus()

            Dim schránka
            Try
                schránka = Clipboard.GetDataObject()
            Catch ex2 As Exception
            End Try


            Try
                ' Sets the picture on the clipboard, pastes it at the caret and clears the
                ' clipboard. It then resets the selection so the same picture can be picked again.
                ' A failure at any step skips the rest of this block.
                Clipboard.SetImage(ImageList1.Images.Item(KryptonContextMenuImageSelect1.SelectedIndex))
                rtBox.Paste()
                Clipboard.Clear()
                KryptonContextMenuImageSelect1.SelectedIndex = -1
            Catch ex As Exception

            End Try

            Try
                ' If reading the clipboard failed, schránka is Nothing, SetDataObject throws, and
                ' the exception is ignored.
                Clipboard.SetDataObject(schránka)
            Catch ex As Exception
            End Try


            rtBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same as the handler above, but it takes pictures from ImageList2 for the second picture
    ''' menu.
    ''' </summary>
    Private Sub KryptonContextMenuImageSelect2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonContextMenuImageSelect2.SelectedIndexChanged
        ' vložení obrázkou
        If aktivováno = False Then
            KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        If KryptonContextMenuImageSelect2.SelectedIndex = -1 Then
        Else
            rtBox.Focus()

            Dim schránka
            Try
                schránka = Clipboard.GetDataObject()
            Catch ex2 As Exception
            End Try


            Try
                Clipboard.SetImage(ImageList2.Images.Item(KryptonContextMenuImageSelect2.SelectedIndex))
                rtBox.Paste()
                Clipboard.Clear()
                KryptonContextMenuImageSelect2.SelectedIndex = -1
            Catch ex As Exception

            End Try

            Try
                Clipboard.SetDataObject(schránka)
            Catch ex As Exception
            End Try


            rtBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The three context menu items below run the Paste, Copy and Cut buttons' handlers, so all
    ''' three share the same ignored exceptions.
    ''' </summary>
    Private Sub KryptonContextMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonContextMenuItem5.Click
        'vložit

        KryptonButton18_Click(Nothing, Nothing)
    End Sub

    Private Sub KryptonContextMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonContextMenuItem4.Click
        'kopirovat

        KryptonButton20_Click(Nothing, Nothing)
    End Sub

    Private Sub KryptonContextMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonContextMenuItem3.Click
        'vyjmout

        KryptonButton17_Click(Nothing, Nothing)
    End Sub

End Class

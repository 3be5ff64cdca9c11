' Manages note files and groups, adds notes to jump-list slots, and keeps the editor toolbar in
' step with the rtBox selection. Notes are .rtf files under apppath\<user name>\<group>\. The
' lbManager and lbJumList list boxes show groups and notes in one flat list. A row with a space
' and '>' at character positions 2 and 3 is a note, and its group is the nearest non-note row
' above it. The note and group actions check their input, act on the file system, and then call
' XtraTabControl2_SelectedPageChanged with Nothing arguments to refresh the lists; some actions
' first require aktivováno to be True.
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' The standard strip only triggers the menu. It is closed, and the Krypton menu is shown
        ' instead at a zero-size rectangle at the mouse pointer.
        ContextMenuStrip1.Close()
        cmRightClick.Show(New Rectangle(MousePosition.X, MousePosition.Y, 0, 0))
    End Sub
    ' pro práci s poznámkami je nutná AKTIVACE

    'PŘESUN POZNÁMKY

    '   -podmínky: musí být vybrána zdrojová poznámka a cílová skupina
    '              cílová skupina nesmí být zdrojová skupina
    'pozn.: nové umístění: skupina\název.rtf


    Private Sub KryptonButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton22.Click
        ' Podmínky
        Try
            ' Both selections are checked before any path is built. A failed check shows a warning
            ' and leaves the method before any file is touched.
            If lbManager.SelectedIndex = -1 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nejprve vyberte zdrojovou poznámku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If lbSekce.SelectedIndex = -1 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nejprve vyberte cílovou skupinu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Dim buňka As String

        'prevod na string
        buňka = CType(lbManager.Items(lbManager.SelectedIndex), String)
        ' Substring(2, 2) throws for a row shorter than four characters. For example, "ab" ends up
        ' as "", so it counts as a group row rather than a note.
        Try
            buňka = buňka.Substring(2, 2)
        Catch ex As Exception
            buňka = ""
        End Try

        ' Only note rows can be moved. A selected group row is refused here, because the group
        ' lookup below expects to start from a note.
        If buňka <> " >" Then
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Pro přesun poznámky nelze vybrat ve stromu poznámek skupinu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' definice proměnných

        Dim iO As Integer
        Dim Skupina As String
        Dim Poznámka As String
        ' The loop walks upward from the selected row: iO = 1 is the row just above it, iO = 2 the
        ' next, and so on. For example, with the selection at index 5, notes at 4 and 3, and a
        ' group at 2, the loop stops at iO = 3 and takes row 2 as Skupina.
        For iO = 1 To lbManager.Items.Count
            buňka = CType(lbManager.Items(lbManager.SelectedIndex - iO), String)
            Poznámka = CType(lbManager.Items(lbManager.SelectedIndex), String)
            ' The note name is the row text after its first six characters. A 10-character row
            ' gives a 4-character name, which later gets ".rtf" added to form the file name.
            Poznámka = Poznámka.Remove(0, 6)
            ' zjištění zdrojové skupiny
            Try
                buňka = buňka.Substring(2, 2)
            Catch ex As Exception
                buňka = ""
            End Try
            If buňka <> " >" Then
                Skupina = CType(lbManager.Items(lbManager.SelectedIndex - iO), String)
                Exit For
            End If
        Next
        'kontrola na smysluplnost přesunu
        If Skupina = lbSekce.Items(lbSekce.SelectedIndex) Then
            ' A move into the note's own group is refused, because the source and target paths
            ' would be the same file.
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nelze přesunout poznámku ze skupiny " & Skupina & " do skupiny " & lbSekce.Items(lbSekce.SelectedIndex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            '-------------------------------------
            ' MOD PŘESUN - (vstup/výstup)
            ' nová cesta: apppath & "\" & user & "\" & lbSekce.Items(lbSekce.SelectedIndex) & "\" & Poznámka & ".rtf"
            ' původní cesta: apppath & "\" & user & "\" & Skupina & "\" & Poznámka & ".rtf"
            Try
                ' Only the group folder differs between the two paths; the user folder and file
                ' name stay the same. If the target group already holds a file with that name,
                ' MoveFile fails without overwriting, and the catch reports the message.
                My.Computer.FileSystem.MoveFile(apppath & "\" & My.User.Name & "\" & Skupina & "\" & Poznámka & ".rtf", apppath & "\" & My.User.Name & "\" & lbSekce.Items(lbSekce.SelectedIndex) & "\" & Poznámka & ".rtf")
            Catch ex As Exception
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Chyba při přesouvání poznámky: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        'obnova seznamu
        XtraTabControl2_SelectedPageChanged(Nothing, Nothing)
    End Sub

    '--PŘEJMENOVÁNÍ POZNÁMKY
    '       - musí být vybrána poznámka, ne skupina
    '       - nový název musí mít alespoň 4 znaky a lišit se od původního

    Private Sub KryptonButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton23.Click
        ' Renaming is blocked until aktivováno is True. Moving, deleting notes and creating or
        ' deleting groups have no such check.
        If aktivováno = False Then
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Podmínky
        Try
            If lbManager.SelectedIndex = -1 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nejprve vyberte poznámku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Dim buňka As String


        'prevod na string
        buňka = CType(lbManager.Items(lbManager.SelectedIndex), String)
        Try
            buňka = buňka.Substring(2, 2)
        Catch ex As Exception
            buňka = ""
        End Try

        If buňka <> " >" Then
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Pro přejmenování poznámky nelze vybrat ve stromu poznámek skupinu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The length rule counts the typed name without the ".rtf" extension. "abc" is rejected
        ' and "abcd" is accepted.
        If tbNovýNázevPoznámky.Text.Length < 4 Then
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nový název je příliš krátký", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' definice proměnných

        Dim iO As Integer
        Dim Skupina As String
        Dim Poznámka As String
        ' The group lookup works the same way as in the move handler: it scans upward to the first
        ' row that is not a note.
        For iO = 1 To lbManager.Items.Count
            buňka = CType(lbManager.Items(lbManager.SelectedIndex - iO), String)
            Poznámka = CType(lbManager.Items(lbManager.SelectedIndex), String)
            Poznámka = Poznámka.Remove(0, 6)
            ' zjištění skupiny poznámky
            Try
                buňka = buňka.Substring(2, 2)
            Catch ex As Exception
                buňka = ""
            End Try
            If buňka <> " >" Then
                Skupina = CType(lbManager.Items(lbManager.SelectedIndex - iO), String)
                Exit For
            End If
        Next
        'kontrola na smysluplnost přejmenování
        If tbNovýNázevPoznámky.Text = Poznámka Then
            ' The comparison uses the name without ".rtf", matching how the note name was cut from
            ' the list row.
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nelze přejmenovat poznámku z " & Poznámka & " na " & tbNovýNázevPoznámky.Text, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            '-------------------------------------

            ' MOD PŘEJMENOVÁNÍ
            Try
                ' RenameFile takes a bare new name rather than a path, so the file stays in its
                ' group folder; ".rtf" is appended, so the user types the name without it. The
                ' text box is cleared only when the rename succeeds.
                My.Computer.FileSystem.RenameFile(apppath & "\" & My.User.Name & "\" & Skupina & "\" & Poznámka & ".rtf", tbNovýNázevPoznámky.Text & ".rtf")
                ' smazání pole
                tbNovýNázevPoznámky.Text = ""
            Catch ex As Exception
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Chyba při přejmenovávání poznámky: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        'OBNOVA SEZNAMU
        XtraTabControl2_SelectedPageChanged(Nothing, Nothing)
    End Sub

    ' VYTVOŘENÍ NOVÉ SKUPINY
    ' název musí mít alespoň 4 znaky
    Private Sub KryptonButton24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton24.Click
        Try
            ' The only check here is a minimum of four characters. An empty or three-character
            ' name is refused, and nothing is created.
            If tbNováSekce.Text.Length < 4 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Název skupiny musí mít alespoň 4 znaky", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' The new group is a folder directly under the user's folder, next to the existing
                ' groups.
                My.Computer.FileSystem.CreateDirectory(apppath & "\" & My.User.Name & "\" & tbNováSekce.Text)
                tbNováSekce.Text = ""
            End If
        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Problém při vytváření nové skupiny: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure the method leaves here, so the list refresh below runs only after a
            ' successful create or a refused name.
            Exit Sub
        End Try


        XtraTabControl2_SelectedPageChanged(Nothing, Nothing)
    End Sub

    'MAZÁNÍ SKUPINY
    '   - musí být vybrána skupina
    '   - varování - hrozba mazání poznámek
    Private Sub KryptonButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton25.Click
        Try

            If lbSekce.SelectedIndex = -1 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nebyla vybrána skupina", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Opravdu si přejete smazat skupinu " & lbSekce.Items(lbSekce.SelectedIndex) & " včetně obsažených poznámek?", Me.Text, System.Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' DeleteAllContents also removes every note file inside the group folder. This
                ' only runs after the user answers Yes.
                My.Computer.FileSystem.DeleteDirectory(apppath & "\" & My.User.Name & "\" & lbSekce.Items(lbSekce.SelectedIndex), FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If


        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Chyba při mazání skupiny poznámek: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        XtraTabControl2_SelectedPageChanged(Nothing, Nothing)
    End Sub

    '--MAZÁNÍ POZNÁMKY
    '       - musí být vybrána poznámka, ne skupina
    '       - varování: hrozba vymazání poznámky
    Private Sub KryptonButton26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton26.Click
        Try
            ' The selection and group-row checks are the same as in the rename and move handlers.
            ' Only a note row can be deleted.
            If lbManager.SelectedIndex = -1 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nejprve vyberte poznámku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Dim buňka As String

        'prevod na string
        buňka = CType(lbManager.Items(lbManager.SelectedIndex), String)
        Try
            buňka = buňka.Substring(2, 2)
        Catch ex As Exception
            buňka = ""
        End Try

        If buňka <> " >" Then
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Pro smazání poznámky nelze vybrat ve stromu poznámek skupinu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' definice proměnných

        Dim iO As Integer
        Dim Skupina As String
        Dim Poznámka As String
        ' This scan fills Skupina for both the confirmation text and the path, using the nearest
        ' group row above the selected note.
        For iO = 1 To lbManager.Items.Count
            buňka = CType(lbManager.Items(lbManager.SelectedIndex - iO), String)
            Poznámka = CType(lbManager.Items(lbManager.SelectedIndex), String)
            Poznámka = Poznámka.Remove(0, 6)
            ' zjištění skupiny poznámky
            Try
                buňka = buňka.Substring(2, 2)
            Catch ex As Exception
                buňka = ""
            End Try
            If buňka <> " >" Then
                Skupina = CType(lbManager.Items(lbManager.SelectedIndex - iO), String)
                Exit For
            End If
        Next

        '-------------------------------------
        ' MOD SMAZÁNÍ
        If ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Opravdu si přejete smazat poznámku " & Poznámka & " ze skupiny " & Skupina & "?", Me.Text, System.Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            ' The file is removed only after a Yes answer. A No answer leaves it in place, and the
            ' lists are refreshed either way.
            My.Computer.FileSystem.DeleteFile(apppath & "\" & My.User.Name & "\" & Skupina & "\" & Poznámka & ".rtf")
        End If
        'obnova seznamu
        XtraTabControl2_SelectedPageChanged(Nothing, Nothing)

    End Sub

    'PŘEJMENOVÁVÁNÍ SKUPINY
    '   - musí být vybrána skupina
    '   - nový název se musí lišit od názvu skupiny
    '   - nově určený název musí mít alespoň 4 znaky
    Private Sub KryptonButton27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton27.Click
        ' Renaming a group also requires aktivováno to be True.
        If aktivováno = False Then
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try

            ' The checks run in a fixed order: selection, then equality with the current name,
            ' then length. So a new name equal to the old one is reported as unchanged, even if it
            ' is shorter than four characters.
            If lbSekce.SelectedIndex = -1 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nebyla vybrána skupina", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf tbPřejmenováníSekce.Text = lbSekce.Items(lbSekce.SelectedIndex) Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nelze přejmenovat poznámku z " & tbPřejmenováníSekce.Text & " na " & lbSekce.Items(lbSekce.SelectedIndex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf tbPřejmenováníSekce.Text.Length < 4 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Název skupiny musí mít alespoň 4 znaky", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' RenameDirectory takes only the new folder name, so the group stays under the
                ' same user folder. The notes inside it move along with the folder.
                My.Computer.FileSystem.RenameDirectory(apppath & "\" & My.User.Name & "\" & lbSekce.Items(lbSekce.SelectedIndex), tbPřejmenováníSekce.Text)
                tbPřejmenováníSekce.Text = ""
            End If
        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Chyba při přejmenovávání skupiny poznámek: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        XtraTabControl2_SelectedPageChanged(Nothing, Nothing)
    End Sub

    ' JUMPLIST  KONFIGURACE
    Private Sub KryptonButton28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton28.Click
        If aktivováno = False Then
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Tato akce vyžaduje aktivaci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' This handler reads lbJumList instead of lbManager but applies the same row format
            ' and group lookup.
            If lbJumList.SelectedIndex = -1 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nejprve vyberte zdrojovou poznámku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        Dim buňka As String

        'prevod na string
        buňka = CType(lbJumList.Items(lbJumList.SelectedIndex), String)
        Try
            buňka = buňka.Substring(2, 2)
        Catch ex As Exception
            buňka = ""
        End Try

        If buňka <> " >" Then
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Pro přidání poznámky do JumListu není povoleno vybrat skupinu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' definice proměnných
        Dim iO As Integer
        Dim Skupina As String
        Dim Poznámka As String
        ' The group lookup runs over lbJumList in the same upward order, stopping at the first
        ' non-note row above the selection.
        For iO = 1 To lbJumList.Items.Count
            buňka = CType(lbJumList.Items(lbJumList.SelectedIndex - iO), String)
            Poznámka = CType(lbJumList.Items(lbJumList.SelectedIndex), String)
            Poznámka = Poznámka.Remove(0, 6)
            ' zjištění skupiny poznámky
            Try
                buňka = buňka.Substring(2, 2)
            Catch ex As Exception
                buňka = ""
            End Try
            If buňka <> " >" Then
                Skupina = CType(lbJumList.Items(lbJumList.SelectedIndex - iO), String)
                Exit For
            End If
        Next

        '-------------------------------------

        If Poznámka <> "" Then
            ' The slot number comes from numJumlList.Value. With a value of 3, the keys Item3Name,
            ' Item3Path, Item3Sek and Item3Poz are written in the JumpList section, and writing to
            ' the same slot again replaces them. The Name value is the relative "group\note.rtf";
            ' the Path value is the full file path.
            ini.Write("JumpList", "Item" & numJumlList.Value & "Name", Skupina & "\" & Poznámka & ".rtf")
            ini.Write("JumpList", "Item" & numJumlList.Value & "Path", apppath & "\" & My.User.Name & "\" & Skupina & "\" & Poznámka & ".rtf")
            'zápis skupiny a poznámky
            ini.Write("JumpList", "Item" & numJumlList.Value & "Sek", Skupina)
            ini.Write("JumpList", "Item" & numJumlList.Value & "Poz", Poznámka)
            'zápis do JumpListu
            zápisJumplistu()

        Else
            ' This branch is reached when the note name is empty. For example, a row exactly six
            ' characters long leaves nothing after Remove(0, 6).
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Nejprve vyberte poznámku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' The preview label is rebuilt from the ini file whether or not anything was written. It
        ' therefore shows the stored slots, not what is in the list box.
        lblJumpNáhled.Text = "Náhled položek JumListu:"
        ' The preview covers slots 1 to 7. A slot with no Name key shows "-" as the default, and a
        ' read error stops the listing at that slot.
        For i = 1 To 7
            Try
                lblJumpNáhled.Text = lblJumpNáhled.Text & vbNewLine & i & ": " & ini.ReadString("JumpList", "Item" & i & "Name", "-")
            Catch ex As Exception
                Exit For
            End Try
        Next


    End Sub

    ' aktualizace controlu
    Private Sub rtBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtBox.MouseUp
        'velikost textu
        Try
            ' zobrazeníVelikosti is True only while this handler sets the size control. Both the
            ' success and the failure paths reset it to False.
            zobrazeníVelikosti = True
            KryptonNumericUpDown1.Value = rtBox.SelectionFont.Size
            zobrazeníVelikosti = False
        Catch ex As Exception
            ' SelectionFont is Nothing when the selection mixes fonts. Reading Size then throws,
            ' and the size control falls back to 9.
            KryptonNumericUpDown1.Value = 9
            zobrazeníVelikosti = False
        End Try
        'detekce bold
        Try
            ' If the selection has mixed fonts, reading Bold throws and the bold button keeps its
            ' previous state. The italic and underline checks below behave the same way.
            If rtBox.SelectionFont.Bold = True Then
                KryptonButton7.Checked = True
            Else
                KryptonButton7.Checked = False
            End If
        Catch ex As Exception

        End Try
        'detekce italic
        Try
            If rtBox.SelectionFont.Italic = True Then
                KryptonButton9.Checked = True
            Else
                KryptonButton9.Checked = False
            End If
        Catch ex As Exception

        End Try
        'detekce underline
        Try
            If rtBox.SelectionFont.Underline = True Then
                KryptonButton11.Checked = True
            Else
                KryptonButton11.Checked = False
            End If
        Catch ex As Exception

        End Try
        'zarovnání vlevo
        Try
            ' Each alignment button is set on its own. A selection with one alignment checks
            ' exactly one of the left, right and centre buttons.
            If rtBox.SelectionAlignment = HorizontalAlignment.Left Then
                KryptonButton6.Checked = True
            Else
                KryptonButton6.Checked = False
            End If
        Catch ex As Exception

        End Try
        'zarovnání vpravo
        Try
            If rtBox.SelectionAlignment = HorizontalAlignment.Right Then
                KryptonButton10.Checked = True
            Else
                KryptonButton10.Checked = False
            End If

        Catch ex As Exception

        End Try
        'zarovnání na střed
        Try
            If rtBox.SelectionAlignment = HorizontalAlignment.Center Then
                KryptonButton8.Checked = True
            Else
                KryptonButton8.Checked = False
            End If
        Catch ex As Exception

        End Try
        'aktualizace barvy
        Try
            ' The colour button takes the selection's colour so that the next colour change starts
            ' from what is already in the text.
            KryptonColorButton1.SelectedColor = rtBox.SelectionColor
        Catch ex As Exception

        End Try
    End Sub
End Class

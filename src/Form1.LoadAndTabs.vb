' Manages the main window's tab pages and its startup. On each page change, UložitPoznámku runs
' first while panSave is hidden, and then the newly selected page is refilled from the user's
' folder on disk. Page 1 lists the group folders, may load a file given on the command line, and
' sets up seven jump buttons from the ini file. Page 2 lists the groups with their notes and
' previews the jump list, and page 3 lists the backup files. Form1_Load restores the window
' settings, counts groups and notes, and stores the argument in CommandInputArg before choosing
' the first tab.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Rebuilds the selected page's lists from disk on every switch, so they show files added or
    ''' removed since the last visit. Each branch clears its lists first, which keeps entries from
    ''' being duplicated.
    ''' </summary>
    Private Sub XtraTabControl2_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl2.SelectedPageChanged
        If panSave.Visible = False Then
            UložitPoznámku()
        End If

        ' Each group is a subfolder of the user's folder, and only its name, not its full path,
        ' goes into cbSkupina.
        If XtraTabControl2.SelectedTabPageIndex = 1 Then
            Try
                '//Pokud ještě neexistuje Složka uživatele, vytvoří ji
                My.Computer.FileSystem.CreateDirectory(apppath & "\" & My.User.Name)
            Catch ex As Exception
            End Try

            cbSkupina.Items.Clear()
            cbPoznámka.Items.Clear()
            '//Načte všechny SKUPINY do comboboxu
            For i = 1 To My.Computer.FileSystem.GetDirectories(apppath & "\" & My.User.Name).Count
                cbSkupina.Items.Add(My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.GetDirectories(apppath & "\" & My.User.Name).Item(i - 1)).Name)
            Next

            '//Načtení souboru do editovatelného stavu
            If CommandInputArg <> "" = True Then

                Dim cesta As String
                Dim poznámka As String
                Dim skupina As String
                cesta = CommandInputArg
                '//Odebrání .rtf
                If cesta.Length >= 4 Then cesta = cesta.Remove(cesta.Length - 4, 4)
                '//Zjištění, ve které složce soubor je
                For i = 0 To cesta.Length - 1
                    If cesta(cesta.Length - 1 - i) = "\" Then
                        poznámka = cesta.Substring(cesta.Length - i, i)
                        cesta = cesta.Remove(cesta.Length - i - 1, poznámka.Length + 1)
                        Exit For
                    End If
                Next
                ' Takes the last folder name of what remains. In the example this is "Group",
                ' which is used as the group for the note. A path without a folder leaves no group.
                For i = 0 To cesta.Length - 1
                    If cesta(cesta.Length - 1 - i) = "\" Then
                        skupina = cesta.Substring(cesta.Length - i, i)
                        Exit For
                    End If
                Next
                cbSkupina.Text = skupina
                cbPoznámka.Text = poznámka

                ' This branch runs only when the note name came out empty, for example when the
                ' path held no backslash. The file is then loaded straight into rtBox and is not
                ' matched to any group.
                If cbPoznámka.Text = "" = True Then
                    Try
                        '//Pokud se zde nachná místo nevyplněného comboboxu textu, potom soubor není v WORK složce a
                        '//Zde se vykoná část, která uživatele vyzve k uložení souboru
                        otevřenáPoznámka = CommandInputArg
                        rtBox.LoadFile(otevřenáPoznámka, RichTextBoxStreamType.RichText)
                        rtBox.Focus()
                        KryptonLabel40.Text = "Editor externího souboru rtf"
                    Catch ex As Exception
                        ' Both values are cleared after a failed load, so nothing refers to a file
                        ' that could not be opened.
                        CommandInputArg = ""
                        otevřenáPoznámka = ""
                        KryptonMessageBox.Show("Poznámku nelze otevřít: " + ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                End If
            End If

            '//Naplnění JUMPlistu
            Dim Readijumpitem As String
            '//1
            Readijumpitem = ini.ReadString("JumpList", "Item1Sek", "") & "\" & ini.ReadString("JumpList", "Item1Poz", "") & ".rtf"
            ' Each jump slot joins its group key and note key into "<group>\<note>.rtf", relative
            ' to the user's folder. If the keys are missing, the relative path is just "\.rtf",
            ' which normally does not exist. A button is enabled and labelled only if its file
            ' exists; otherwise it is disabled and its text is blanked.
            If My.Computer.FileSystem.FileExists(apppath & "\" & My.User.Name & "\" & Readijumpitem) = True Then
                btnJump1.Enabled = True
            Else
                btnJump1.Enabled = False
                Readijumpitem = ""
            End If
            btnJump1.Text = Readijumpitem
            '//2
            Readijumpitem = ini.ReadString("JumpList", "Item2Sek", "") & "\" & ini.ReadString("JumpList", "Item2Poz", "") & ".rtf"
            If My.Computer.FileSystem.FileExists(apppath & "\" & My.User.Name & "\" & Readijumpitem) = True Then
                btnJump2.Enabled = True
            Else
                btnJump2.Enabled = False
                Readijumpitem = ""
            End If
            btnJump2.Text = Readijumpitem
            '//3
            Readijumpitem = ini.ReadString("JumpList", "Item3Sek", "") & "\" & ini.ReadString("JumpList", "Item3Poz", "") & ".rtf"
            If My.Computer.FileSystem.FileExists(apppath & "\" & My.User.Name & "\" & Readijumpitem) = True Then
                btnJump3.Enabled = True
            Else
                btnJump3.Enabled = False
                Readijumpitem = ""
            End If
            btnJump3.Text = Readijumpitem
            '//4
            Readijumpitem = ini.ReadString("JumpList", "Item4Sek", "") & "\" & ini.ReadString("JumpList", "Item4Poz", "") & ".rtf"
            If My.Computer.FileSystem.FileExists(apppath & "\" & My.User.Name & "\" & Readijumpitem) = True Then
                btnJump4.Enabled = True
            Else
                btnJump4.Enabled = False
                Readijumpitem = ""
            End If
            btnJump4.Text = Readijumpitem
            '//5
            Readijumpitem = ini.ReadString("JumpList", "Item5Sek", "") & "\" & ini.ReadString("JumpList", "Item5Poz", "") & ".rtf"
            If My.Computer.FileSystem.FileExists(apppath & "\" & My.User.Name & "\" & Readijumpitem) = True Then
                btnJump5.Enabled = True
            Else
                btnJump5.Enabled = False
                Readijumpitem = ""
            End If
            btnJump5.Text = Readijumpitem
            '//6
            Readijumpitem = ini.ReadString("JumpList", "Item6Sek", "") & "\" & ini.ReadString("JumpList", "Item6Poz", "") & ".rtf"
            If My.Computer.FileSystem.FileExists(apppath & "\" & My.User.Name & "\" & Readijumpitem) = True Then
                btnJump6.Enabled = True
            Else
                btnJump6.Enabled = False
                Readijumpitem = ""
            End If
            btnJump6.Text = Readijumpitem
            '//7
            Readijumpitem = ini.ReadString("JumpList", "Item7Sek", "") & "\" & ini.ReadString("JumpList", "Item7Poz", "") & ".rtf"
            If My.Computer.FileSystem.FileExists(apppath & "\" & My.User.Name & "\" & Readijumpitem) = True Then
                btnJump7.Enabled = True
            Else
                btnJump7.Enabled = False
                Readijumpitem = ""
            End If
            btnJump7.Text = Readijumpitem


        ElseIf XtraTabControl2.SelectedTabPageIndex = 2 Then
            Try
                '//Pokud ještě neexistuje Složka uživatele, vytvoří ji
                My.Computer.FileSystem.CreateDirectory(apppath & "\" & My.User.Name)
            Catch ex As Exception
            End Try

            ' lbManager and lbJumList get each group name followed by its notes, indented with "
            ' >  ". lbSekce gets the group names alone, so item positions differ between these
            ' lists.
            lbManager.Items.Clear()
            lbSekce.Items.Clear()
            lbJumList.Items.Clear()
            '//Načte všechny SKUPINY do comboboxu
            For i = 1 To My.Computer.FileSystem.GetDirectories(apppath & "\" & My.User.Name).Count
                Dim nazev As String
                nazev = My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.GetDirectories(apppath & "\" & My.User.Name).Item(i - 1)).Name
                lbManager.Items.Add(nazev)
                lbSekce.Items.Add(nazev)
                lbJumList.Items.Add(nazev)

                For j = 1 To My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & nazev).Count
                    Dim nazevpozn As String
                    nazevpozn = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & nazev).Item(j - 1)).Name
                    ' Strips the last four characters, the ".rtf" extension. Every file in a group
                    ' folder needs a name of at least four characters, or Remove throws.
                    nazevpozn = nazevpozn.Remove(nazevpozn.Length - 4, 4)
                    lbManager.Items.Add("   >  " & nazevpozn)
                    lbJumList.Items.Add("   >  " & nazevpozn)
                Next
            Next

            lblJumpNáhled.Text = "Náhled položek JumListu:"
            ' The preview always asks for slots 1 to 7, and a missing name shows as "-". The first
            ' read that throws ends the list early.
            For i = 1 To 7
                Try
                    lblJumpNáhled.Text = lblJumpNáhled.Text & vbNewLine & i & ": " & ini.ReadString("JumpList", "Item" & i & "Name", "-")
                Catch ex As Exception
                    Exit For
                End Try
            Next

        ElseIf XtraTabControl2.SelectedTabPageIndex = 3 Then
            ' This branch does not wrap CreateDirectory in Try, so a failure to create the backup
            ' folder is not caught here.
            listZálohy.Items.Clear()

            '//Pokud ještě neexistuje Složka uživatele, vytvoří ji
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name)
            Dim cesta As String
            cesta = My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name

            For i = 1 To My.Computer.FileSystem.GetFiles(cesta).Count
                listZálohy.Items.Add(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(cesta).Item(i - 1)).Name)
            Next

        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Načtení Nastavení
        Me.Location = New Point(ini.ReadInteger("General", "LocX", 150), ini.ReadInteger("General", "LocY", 150))
        ' Resets the window to (0, 0) when the saved corner lies outside the working area. For
        ' example, a LocX of 2500 on a working area 1920 pixels wide triggers the reset.
        If Me.Location.X < 0 Or Me.Location.X > My.Computer.Screen.WorkingArea.Width Or Me.Location.Y < 0 Or Me.Location.Y > My.Computer.Screen.WorkingArea.Height Then
            KryptonMessageBox.Show("Pravděpodobně došlo k chybnému umístění okna. Jeho pozice byla resetována")
            Me.Location = New Point(0, 0)
        End If
        Me.Size = New Size(ini.ReadInteger("General", "SizX", Me.Size.Width), ini.ReadInteger("General", "SizY", Me.Size.Height))
        ' The ini file stores opacity as a percentage, so 85 becomes an Opacity of 0.85, while
        ' numOpacity keeps the raw 85.
        Me.Opacity = ini.ReadInteger("General", "Opac", 100) / 100
        numOpacity.Value = ini.ReadInteger("General", "Opac", 100)
        ' The stored text is converted to Boolean on assignment, so these keys must hold text such
        ' as "True" or "False".
        chbOnTop.Checked = ini.ReadString("General", "OnTop", False)
        chbInTask.Checked = ini.ReadString("General", "OnTask", True)
        chbHideToSysTray.Checked = ini.ReadString("General", "HideToSysTray", False)
        chbEfects.Checked = ini.ReadString("General", "Effects", True)
        KryptonComboBox3.SelectedIndex = ini.ReadInteger("General", "StartTab", 0)

        Try
            '//Funkce na zjištění statistik
            Dim skupina As String
            Dim početPoznámek As Integer = 0
            Dim i As Integer
            '//Načte všechny SKUPINY
            For i = 1 To My.Computer.FileSystem.GetDirectories(My.Application.Info.DirectoryPath & "\" & My.User.Name).Count
                skupina = My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.GetDirectories(My.Application.Info.DirectoryPath & "\" & My.User.Name).Item(i - 1)).Name
                početPoznámek += My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\" & My.User.Name & "\" & skupina).Count
            Next
            lblStatPozn.Text = početPoznámek
            ' After a VB For loop finishes, i is one past its upper bound. With three group
            ' folders the loop leaves i = 4 and shows 3, and with none it leaves i = 1 and shows
            ' 0. If any step throws, the Catch leaves both labels unchanged.
            lblStatSkupin.Text = i - 1
        Catch ex As Exception
        End Try

        'Načtení Argumentu s kontrolou
        Dim prefix As String
        prefix = ""
        Dim argValue As String
        argValue = ""
        ' Because prefix is empty, every argument matches, and argValue ends up as the last
        ' command-line argument.
        For Each strArgument As String In My.Application.CommandLineArgs
            If strArgument.ToLower.StartsWith(prefix) Then
                argValue = strArgument.Remove(0, prefix.Length)
            End If
        Next
        ' CommandInputArg must be set before the tab is selected below, because the page-change
        ' handler reads it.
        ' Paths given with "/" are turned into the "\" that the rest of the program splits on.
        CommandInputArg = argValue.Replace("/", "\")

        ' "actme" leaves the selected tab as it is and is no file for the editor to open.
        If CommandInputArg = "actme" Then
            CommandInputArg = ""
        ElseIf My.Computer.FileSystem.FileExists(CommandInputArg) = True Then
            ' Changing the selected page raises SelectedPageChanged, which reads CommandInputArg
            ' to load the file.
            XtraTabControl2.SelectedTabPage = TabEditor
        Else
            ' With no usable file argument, the window opens on the start tab saved in the ini
            ' file, which is the same value loaded into KryptonComboBox3.
            XtraTabControl2.SelectedTabPageIndex = ini.ReadInteger("General", "StartTab", 0)
        End If
    End Sub
End Class

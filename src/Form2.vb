''' <summary>
''' Náhled poznámek vedle hlavního okna (Form1 ho ukazuje, posouvá a plní výběrem ze správce).
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Every path in this form is built as apppath\&lt;user
    ''' name&gt;\&lt;group&gt;\&lt;note&gt;.rtf, so each group is a subfolder and each note a file
    ''' inside it.
    ''' </summary>
    Dim apppath As String = My.Application.Info.DirectoryPath '*** Cesta aktuální adresář

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form sits against Form1's right edge, level with its top, and takes Form1's height.
        Me.Location = New Point(Form1.Location.X + Form1.Width, Form1.Location.Y)
        Me.Size = New Size(Me.Width, Form1.Height)
        '//Načte všechny SKUPINY do comboboxu
        My.Computer.FileSystem.CreateDirectory(apppath & "\" & My.User.Name)
        ' The user folder is created just above, so a first run shows an empty group list instead
        ' of failing on a missing folder.
        For Each skupina As String In My.Computer.FileSystem.GetDirectories(apppath & "\" & My.User.Name)
            cbSkupina.Items.Add(My.Computer.FileSystem.GetDirectoryInfo(skupina).Name)
        Next
    End Sub

    Private Sub cbSkupina_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSkupina.SelectedIndexChanged
        cbPoznámka.Items.Clear()
        rtNáhled.Clear()
        For Each soubor As String In My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & cbSkupina.Text)
            Dim název As String = My.Computer.FileSystem.GetFileInfo(soubor).Name
            ' Every file in the group folder is listed, whatever its extension, with its last four
            ' characters cut off: "plan.rtf" gives "plan".
            cbPoznámka.Items.Add(název.Remove(název.Length - 4, 4))
        Next
    End Sub

    Private Sub cbPoznámka_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPoznámka.SelectedIndexChanged
        Try
            ' ".rtf" is added back here to undo the cut made when the list was filled.
            rtNáhled.LoadFile(apppath & "\" & My.User.Name & "\" & cbSkupina.Text & "\" & cbPoznámka.Text & ".rtf", RichTextBoxStreamType.RichText)
        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Poznámku nelze otevřít: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class

' Applies saved font-style presets to the note editor and handles a few small settings and
' details-panel controls on the form. Each preset handler reads one section (Style02 to Style09)
' from the shared `ini` settings object. It pushes each value into the same control the user would
' use and then calls that control's handler directly, in a fixed order: colour, size, bold,
' italic, underline, alignment, and finally extended font mode switched off. The details panel
' reads the currently open note file (`otevřenáPoznámka`) from disk each time it is opened, and
' the settings combo only marks the settings page as having unsaved changes.
Imports System.Xml.XPath
Imports System.Security.Permissions
Imports System.Security.Cryptography
Imports ComponentFactory.Krypton.Toolkit


Imports System.Data.OleDb
Imports Microsoft.WindowsAPICodePack
Imports Ionic.Zip

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "styly písma"
    ''' <summary>
    ''' Applies preset section Style02. The seven handlers below repeat this exact sequence and
    ''' differ only in the section constant; the button numbers do not follow the section order
    ''' (button 5 loads Style02, button 8 Style03, button 3 Style04, and so on).
    ''' </summary>
    Private Sub KryptonCheckButton5_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton5.Click

        ' Section name inside the ini settings; every key read below is looked up in this section.
        Const čKateg As String = "Style02"

        ' The stored text is converted implicitly to an Integer ARGB value, so a missing key falls
        ' back to "-1", which is 0xFFFFFFFF, opaque white. A value that is not a number makes the
        ' conversion throw.
        KryptonColorButton1.SelectedColor = Color.FromArgb(ini.ReadString(čKateg, "Color", "-1"))
        ' The flag is raised before the colour handler is called, so that handler sees it set when
        ' it runs for this preset.
        změnabarvy = True
        ' Handlers are called directly with Nothing for sender and arguments throughout this file,
        ' so none of them may read those parameters.
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)

        ' A missing Size key gives 9; the Integer is widened to the control's Decimal Value.
        KryptonNumericUpDown1.Value = ini.ReadInteger(čKateg, "Size", 9)
        ' Called explicitly, so the size step runs even when the stored size equals the value
        ' already shown and the control raises no change of its own.
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)

        ' Only the exact string "True" turns an option on. A missing key or any other text
        ' unchecks bold, italic or underline, which the size step above has already cleared from
        ' the text.
        If ini.ReadString(čKateg, "Bold", "False") = "True" Then
            ' Checked is set before the click handler runs so the handler finds the button already
            ' in the preset's state. The Else branch only unchecks the button and calls nothing.
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(čKateg, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(čKateg, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If

        ' Unlike the font options, alignment has no Else branch: a key that is missing or not
        ' "True" leaves its button as it was. If several alignment keys are "True", their handlers
        ' run in the order left, right, centre.
        If ini.ReadString(čKateg, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If

        ' Every preset ends with extended font mode turned off and its handler run, because
        ' presets are applied to the default font only (see the message in
        ' KryptonLinkLabel1_LinkClicked).
        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Same sequence as the Style02 handler, reading section Style03.
    ''' </summary>
    Private Sub KryptonCheckButton8_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton8.Click

        Const čKateg As String = "Style03"

        KryptonColorButton1.SelectedColor = Color.FromArgb(ini.ReadString(čKateg, "Color", "-1"))
        změnabarvy = True
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)

        KryptonNumericUpDown1.Value = ini.ReadInteger(čKateg, "Size", 9)
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)

        If ini.ReadString(čKateg, "Bold", "False") = "True" Then
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(čKateg, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(čKateg, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If

        If ini.ReadString(čKateg, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If

        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Same sequence as the Style02 handler, reading section Style04.
    ''' </summary>
    Private Sub KryptonCheckButton3_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton3.Click

        Const čKateg As String = "Style04"

        KryptonColorButton1.SelectedColor = Color.FromArgb(ini.ReadString(čKateg, "Color", "-1"))
        změnabarvy = True
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)

        KryptonNumericUpDown1.Value = ini.ReadInteger(čKateg, "Size", 9)
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)

        If ini.ReadString(čKateg, "Bold", "False") = "True" Then
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(čKateg, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(čKateg, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If

        If ini.ReadString(čKateg, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If

        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Same sequence as the Style02 handler, reading section Style05.
    ''' </summary>
    Private Sub KryptonCheckButton6_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton6.Click

        Const čKateg As String = "Style05"

        KryptonColorButton1.SelectedColor = Color.FromArgb(ini.ReadString(čKateg, "Color", "-1"))
        změnabarvy = True
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)

        KryptonNumericUpDown1.Value = ini.ReadInteger(čKateg, "Size", 9)
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)

        If ini.ReadString(čKateg, "Bold", "False") = "True" Then
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(čKateg, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(čKateg, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If

        If ini.ReadString(čKateg, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If

        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Same sequence as the Style02 handler, reading section Style06.
    ''' </summary>
    Private Sub KryptonCheckButton9_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton9.Click

        Const čKateg As String = "Style06"

        KryptonColorButton1.SelectedColor = Color.FromArgb(ini.ReadString(čKateg, "Color", "-1"))
        změnabarvy = True
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)

        KryptonNumericUpDown1.Value = ini.ReadInteger(čKateg, "Size", 9)
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)

        If ini.ReadString(čKateg, "Bold", "False") = "True" Then
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(čKateg, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(čKateg, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If

        If ini.ReadString(čKateg, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If

        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Same sequence as the Style02 handler, reading section Style07.
    ''' </summary>
    Private Sub KryptonCheckButton4_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton4.Click

        Const čKateg As String = "Style07"

        KryptonColorButton1.SelectedColor = Color.FromArgb(ini.ReadString(čKateg, "Color", "-1"))
        změnabarvy = True
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)

        KryptonNumericUpDown1.Value = ini.ReadInteger(čKateg, "Size", 9)
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)

        If ini.ReadString(čKateg, "Bold", "False") = "True" Then
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(čKateg, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(čKateg, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If

        If ini.ReadString(čKateg, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If

        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Same sequence as the Style02 handler, reading section Style08.
    ''' </summary>
    Private Sub KryptonCheckButton7_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton7.Click

        Const čKateg As String = "Style08"

        KryptonColorButton1.SelectedColor = Color.FromArgb(ini.ReadString(čKateg, "Color", "-1"))
        změnabarvy = True
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)

        KryptonNumericUpDown1.Value = ini.ReadInteger(čKateg, "Size", 9)
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)

        If ini.ReadString(čKateg, "Bold", "False") = "True" Then
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(čKateg, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(čKateg, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If

        If ini.ReadString(čKateg, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If

        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Same sequence as the Style02 handler, reading section Style09.
    ''' </summary>
    Private Sub KryptonCheckButton10_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton10.Click

        Const čKateg As String = "Style09"

        KryptonColorButton1.SelectedColor = Color.FromArgb(ini.ReadString(čKateg, "Color", "-1"))
        změnabarvy = True
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)

        KryptonNumericUpDown1.Value = ini.ReadInteger(čKateg, "Size", 9)
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)

        If ini.ReadString(čKateg, "Bold", "False") = "True" Then
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(čKateg, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(čKateg, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If

        If ini.ReadString(čKateg, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(čKateg, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If

        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)

    End Sub


#End Region

    ''' <summary>
    ''' Toggles the note-details panel. The figures are gathered only at the moment the panel is
    ''' shown, so they do not update while it stays open; uncheck and check again to refresh them.
    ''' </summary>
    Private Sub KryptonCheckButton12_Click(sender As System.Object, e As System.EventArgs) Handles KryptonCheckButton12.Click

        If KryptonCheckButton12.Checked = True Then
            KryptonGroup23.Visible = True
            ' Counts characters in the editor's current text, including unsaved edits, while size
            ' and date below come from the file on disk.
            lblDetailZnaky.Text = rtBox.Text.Length
            Try
                ' Converts bytes to kB with two decimals, truncated. For 5000 bytes, 5000 / 10.24
                ' = 488.28, Int gives 488, and / 100 gives 4.88 kB. Any failure, such as no note
                ' open or a file that no longer exists, shows "-?-" instead of raising an error.
                lblDetailVelikost.Text = Int(My.Computer.FileSystem.GetFileInfo(otevřenáPoznámka).Length / 10.24) / 100 & " kB"
            Catch ex As Exception
                lblDetailVelikost.Text = "-?-"
            End Try
            Try
                ' The file's last-write time is converted to text with the current culture's date
                ' format; it fails and falls back to "-?-" under the same conditions as the size.
                lblDetailZměněno.Text = My.Computer.FileSystem.GetFileInfo(otevřenáPoznámka).LastWriteTime
            Catch ex As Exception
                lblDetailZměněno.Text = "-?-"
            End Try
        Else
            KryptonGroup23.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Closes the details panel by unchecking the toggle and re-running its handler, so panel
    ''' visibility and the toggle's state stay in step.
    ''' </summary>
    Private Sub KryptonButton39_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton39.Click

        KryptonCheckButton12.Checked = False
        KryptonCheckButton12_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Pressing End while this button has focus clears `aktivováno` and shows a message that the
    ''' program is ready to accept a new activation key. No other key does anything here.
    ''' </summary>
    Private Sub btnOverKlic_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles btnOverKlic.KeyDown

        If e.KeyCode = Keys.End Then
            lblActOverKlice.Text = "Program je připraven přijmout nový aktivační klíč"
            aktivováno = False
        End If

    End Sub

    ''' <summary>
    ''' Explains that formatting presets work only with the default font type, which is why each
    ''' preset switches extended font mode off.
    ''' </summary>
    Private Sub KryptonLinkLabel1_LinkClicked(sender As System.Object, e As System.EventArgs) Handles KryptonLinkLabel1.LinkClicked
        KryptonMessageBox.Show("Styl formátování pracuje pouze s výchozím druhem písma", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Any selection change, including one made from code, marks the settings as unsaved: the panel
    ''' turns pink, the status label changes and the Save button appears. Nothing in this handler
    ''' clears that state again.
    ''' </summary>
    Private Sub KryptonComboBox3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles KryptonComboBox3.SelectedIndexChanged

        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        ' Repaints the form at once so the new colour and label show before the handler returns.
        Me.Refresh()

    End Sub

    Private Sub lblStavAktivace_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles lblStavAktivace.Paint
    End Sub

End Class

' Manages a set of text-style presets kept in an ini object, one section per preset named Style01
' to Style09, each with the keys Bold, Italic, Underline, JuL, JuR, JuC, Color and Size. Hovering
' a preset button draws that preset on the preview label lblNáhledStylu. Clicking the Style01
' button loads that preset into the editor controls, and the save button writes the editor's
' current state to the section chosen by numStyl. Loading sets each control and then calls that
' control's handler directly with Nothing arguments. The font panel panPísmo expands and collapses
' in height steps, and its SizeChanged handler repaints each step.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits KryptonForm

    ''' <summary>
    ''' Expands or collapses panPísmo to match chbPísmoExtended: 243 pixels tall when checked and 81
    ''' when unchecked, with the width fixed at 295. It is also called directly with Nothing
    ''' arguments after Checked has been set in code, so it uses only the checkbox state and never
    ''' sender or e.
    ''' </summary>
    Private Sub chbPísmoExtended_Click(sender As Object, e As EventArgs) Handles chbPísmoExtended.Click
        If chbPísmoExtended.Checked Then
            ' With chbEfects checked, the panel passes through intermediate heights first. Each
            ' assignment raises SizeChanged, whose handler repaints the form, so every step is
            ' drawn and the resize looks animated; without effects only the final size is set.
            If chbEfects.Checked Then
                ' Growing from 81, the steps are 189, 225, 237, 241 and then 243. The increments
                ' are 108, 36, 12, 4 and 2, so the movement slows near the end.
                panPísmo.Size = New Size(295, 189)
                panPísmo.Size = New Size(295, 225)
                panPísmo.Size = New Size(295, 237)
                panPísmo.Size = New Size(295, 241)
            End If
            ' Runs after the optional steps on this branch, so the panel ends at the expanded
            ' height either way.
            panPísmo.Size = New Size(295, 243)
        Else
            If chbEfects.Checked Then
                ' Collapsing from 243 mirrors this with 189, 135, 99, 87, 83 and then 81. The
                ' decrements are 54, 54, 36, 12, 4 and 2.
                panPísmo.Size = New Size(295, 189)
                panPísmo.Size = New Size(295, 135)
                panPísmo.Size = New Size(295, 99)
                panPísmo.Size = New Size(295, 87)
                panPísmo.Size = New Size(295, 83)
            End If
            panPísmo.Size = New Size(295, 81)
        End If
    End Sub

    ''' <summary>
    ''' Refresh invalidates and then paints at once, which lets each intermediate height above
    ''' appear before the next assignment replaces it.
    ''' </summary>
    Private Sub panPísmo_SizeChanged(sender As Object, e As EventArgs) Handles panPísmo.SizeChanged
        Refresh()
    End Sub
    ''' <summary>
    ''' Loads preset Style01 into the editor controls. Each stored value is put into its control,
    ''' and that control's handler is then called explicitly, so the handler runs whether or not
    ''' setting the property raised an event.
    ''' </summary>
    Private Sub KryptonCheckButton2_Click_2(sender As Object, e As EventArgs) Handles KryptonCheckButton2.Click
        Dim styl As String = "Style01"
        ' The colour is stored as a signed ARGB integer in text form. The default "-1" has every
        ' bit set, which FromArgb turns into opaque white. A non-numeric value makes CInt throw,
        ' and nothing here catches it.
        KryptonColorButton1.SelectedColor = Color.FromArgb(CInt(ini.ReadString(styl, "Color", "-1")))
        ' The flag is set before the call, so it is already True when
        ' KryptonColorButton1_SelectedColorChanged runs.
        změnabarvy = True
        KryptonColorButton1_SelectedColorChanged(Nothing, Nothing)
        ' Size defaults to 9 when the key is absent.
        KryptonNumericUpDown1.Value = ini.ReadInteger(styl, "Size", 9)
        KryptonNumericUpDown1_ValueChanged_1(Nothing, Nothing)


        ' Only the exact text "True" switches a style on. Any other value unchecks its button, as
        ' the size step above has already cleared the style from the text.
        If ini.ReadString(styl, "Bold", "False") = "True" Then
            ' Checked is set before the handler is called. A value other than "True" only clears
            ' the button and calls no handler.
            KryptonButton7.Checked = True
            KryptonButton7_Click(Nothing, Nothing)
        Else
            KryptonButton7.Checked = False
        End If
        If ini.ReadString(styl, "Italic", "False") = "True" Then
            KryptonButton9.Checked = True
            KryptonButton9_Click(Nothing, Nothing)
        Else
            KryptonButton9.Checked = False
        End If
        If ini.ReadString(styl, "Underline", "False") = "True" Then
            KryptonButton11.Checked = True
            KryptonButton11_Click(Nothing, Nothing)
        Else
            KryptonButton11.Checked = False
        End If
        ' The alignment flags behave differently from the style flags. A value other than "True"
        ' leaves the button as it was. Each True flag checks its button and runs its handler in
        ' the order left, right, center, so if several are True the center handler runs last.
        If ini.ReadString(styl, "JuL", "False") = "True" Then
            KryptonButton6.Checked = True
            KryptonButton6_Click(Nothing, Nothing)
        End If
        If ini.ReadString(styl, "JuR", "False") = "True" Then
            KryptonButton10.Checked = True
            KryptonButton10_Click(Nothing, Nothing)
        End If
        If ini.ReadString(styl, "JuC", "False") = "True" Then
            KryptonButton8.Checked = True
            KryptonButton8_Click(Nothing, Nothing)
        End If
        ' Clearing the checkbox and then calling its click handler collapses panPísmo to height
        ' 81, in steps when chbEfects is checked.
        chbPísmoExtended.Checked = False
        chbPísmoExtended_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Previews preset Style01 on lblNáhledStylu when the pointer enters its button, without
    ''' touching the editor controls. The eight MouseEnter handlers below repeat this for Style02 to
    ''' Style09 and differ only in the section name and the digit in the sample text. The buttons do
    ''' not map to sections in numeric order: KryptonCheckButton5 is Style02, 8 is 03, 3 is 04, 6 is
    ''' 05, 9 is 06, 4 is 07, 7 is 08 and 10 is 09.
    ''' </summary>
    Private Sub KryptonCheckButton2_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton2.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        ' Starts at zero, which is FontStyle.Regular. Each True flag ORs in one bit, so Bold and
        ' Underline both True give Bold Or Underline.
        Dim newStyl As FontStyle
        If ini.ReadString("Style01", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style01", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style01", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        ' Alignment is set only for True flags, and the checks run left, right, center, so the
        ' last True one wins; with all three True the result is Center. If none is True, the label
        ' keeps whatever alignment the previous preview left.
        If ini.ReadString("Style01", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style01", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style01", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        ' Every exception is swallowed here. A non-numeric Color makes CInt throw, and a size of
        ' zero or less makes the Font constructor throw. Color1 is assigned first, so a bad size
        ' leaves the new colour showing with the previous font and sample text.
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style01", "Color", "-1")))
            ' The family comes from the label's own Font property. The size, default 9, is in
            ' points, the Font constructor's default unit.
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style01", "Size", 9), newStyl)
            ' The digit in the sample text shows which preset is on display.
            lblNáhledStylu.Text = "AaBb1"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Saves the editor's state to the section "Style0" followed by numStyl.Value; for example,
    ''' numStyl 3 gives "Style03". A value of 10 would give "Style010", which none of the preview
    ''' handlers reads. The toggles are written under the same keys the loaders test against "True".
    ''' </summary>
    Private Sub KryptonCheckButton11_Click(sender As Object, e As EventArgs) Handles KryptonCheckButton11.Click
        ini.Write("Style0" & numStyl.Value, "Bold", KryptonButton7.Checked)
        ini.Write("Style0" & numStyl.Value, "Italic", KryptonButton9.Checked)
        ini.Write("Style0" & numStyl.Value, "Underline", KryptonButton11.Checked)
        ini.Write("Style0" & numStyl.Value, "JuL", KryptonButton6.Checked)
        ini.Write("Style0" & numStyl.Value, "JuR", KryptonButton10.Checked)
        ini.Write("Style0" & numStyl.Value, "JuC", KryptonButton8.Checked)
        ' ToArgb packs alpha, red, green and blue into one signed integer, so fully opaque colours
        ' are stored as negative numbers. The loaders parse this back with CInt.
        ini.Write("Style0" & numStyl.Value, "Color", KryptonColorButton1.SelectedColor.ToArgb)
        ' CStr turns the Decimal value into text; for example, 12 becomes "12".
        ini.Write("Style0" & numStyl.Value, "Size", CStr(KryptonNumericUpDown1.Value))
    End Sub

    ''' <summary>
    ''' Same preview as the Style01 handler, reading section Style02 and showing "AaBb2".
    ''' </summary>
    Private Sub KryptonCheckButton5_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton5.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        Dim newStyl As FontStyle
        If ini.ReadString("Style02", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style02", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style02", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        If ini.ReadString("Style02", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style02", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style02", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style02", "Color", "-1")))
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style02", "Size", 9), newStyl)
            lblNáhledStylu.Text = "AaBb2"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same preview, reading section Style03 and showing "AaBb3".
    ''' </summary>
    Private Sub KryptonCheckButton8_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton8.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        Dim newStyl As FontStyle
        If ini.ReadString("Style03", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style03", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style03", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        If ini.ReadString("Style03", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style03", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style03", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style03", "Color", "-1")))
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style03", "Size", 9), newStyl)
            lblNáhledStylu.Text = "AaBb3"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same preview, reading section Style04 and showing "AaBb4".
    ''' </summary>
    Private Sub KryptonCheckButton3_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton3.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        Dim newStyl As FontStyle
        If ini.ReadString("Style04", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style04", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style04", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        If ini.ReadString("Style04", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style04", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style04", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style04", "Color", "-1")))
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style04", "Size", 9), newStyl)
            lblNáhledStylu.Text = "AaBb4"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same preview, reading section Style05 and showing "AaBb5".
    ''' </summary>
    Private Sub KryptonCheckButton6_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton6.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        Dim newStyl As FontStyle
        If ini.ReadString("Style05", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style05", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style05", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        If ini.ReadString("Style05", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style05", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style05", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style05", "Color", "-1")))
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style05", "Size", 9), newStyl)
            lblNáhledStylu.Text = "AaBb5"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same preview, reading section Style06 and showing "AaBb6".
    ''' </summary>
    Private Sub KryptonCheckButton9_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton9.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        Dim newStyl As FontStyle
        If ini.ReadString("Style06", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style06", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style06", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        If ini.ReadString("Style06", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style06", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style06", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style06", "Color", "-1")))
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style06", "Size", 9), newStyl)
            lblNáhledStylu.Text = "AaBb6"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same preview, reading section Style07 and showing "AaBb7".
    ''' </summary>
    Private Sub KryptonCheckButton4_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton4.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        Dim newStyl As FontStyle
        If ini.ReadString("Style07", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style07", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style07", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        If ini.ReadString("Style07", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style07", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style07", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style07", "Color", "-1")))
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style07", "Size", 9), newStyl)
            lblNáhledStylu.Text = "AaBb7"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same preview, reading section Style08 and showing "AaBb8".
    ''' </summary>
    Private Sub KryptonCheckButton7_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton7.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        Dim newStyl As FontStyle
        If ini.ReadString("Style08", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style08", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style08", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        If ini.ReadString("Style08", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style08", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style08", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style08", "Color", "-1")))
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style08", "Size", 9), newStyl)
            lblNáhledStylu.Text = "AaBb8"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same preview, reading section Style09 and showing "AaBb9". Like the others, it keeps the
    ''' previous alignment when no justification flag is True.
    ''' </summary>
    Private Sub KryptonCheckButton10_MouseEnter(sender As Object, e As EventArgs) Handles KryptonCheckButton10.MouseEnter
        Dim oldFnt As Font = lblNáhledStylu.Font
        Dim newStyl As FontStyle
        If ini.ReadString("Style09", "Bold", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Bold
        End If
        If ini.ReadString("Style09", "Italic", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Italic
        End If
        If ini.ReadString("Style09", "Underline", "False") = "True" Then
            newStyl = newStyl Or FontStyle.Underline
        End If
        If ini.ReadString("Style09", "JuL", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Near
        End If
        If ini.ReadString("Style09", "JuR", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Far
        End If
        If ini.ReadString("Style09", "JuC", "False") = "True" Then
            lblNáhledStylu.StateCommon.ShortText.TextH = PaletteRelativeAlign.Center
        End If
        Try
            lblNáhledStylu.StateCommon.ShortText.Color1 = Color.FromArgb(CInt(ini.ReadString("Style09", "Color", "-1")))
            lblNáhledStylu.StateCommon.ShortText.Font = New Font(oldFnt.FontFamily, ini.ReadInteger("Style09", "Size", 9), newStyl)
            lblNáhledStylu.Text = "AaBb9"
        Catch ex As Exception
        End Try
    End Sub
End Class

Namespace My

    ''' <summary>
    ''' Stand-in for My.Computer.Keyboard.SendKeys, which under Mono types ";" for ":" and ignores
    ''' {UP}: it types the keys into the focused text box of the active window (or, with no active
    ''' window, of the window that holds the focus), "~" as Enter.
    ''' </summary>
    Partial Friend Class MyComputer
        Friend Shadows ReadOnly Property Keyboard As New Klávesnice
    End Class

    Friend Class Klávesnice

        Friend Sub SendKeys(ByVal keys As String)
            Dim okno = If(Form.ActiveForm, Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.ContainsFocus))
            If okno Is Nothing Then Exit Sub
            Dim pole = TryCast(okno.ActiveControl, TextBoxBase)
            If pole Is Nothing Then Exit Sub
            Dim i As Integer = 0
            Do While i < keys.Length
                If keys.Substring(i).StartsWith("{UP}") Then
                    '//o řádek výš, ve stejném sloupci (nejvýš na konec řádku)
                    Dim řádek As Integer = pole.GetLineFromCharIndex(pole.SelectionStart)
                    If řádek > 0 Then
                        Dim začátek As Integer = pole.GetFirstCharIndexFromLine(řádek)
                        Dim výše As Integer = pole.GetFirstCharIndexFromLine(řádek - 1)
                        pole.Select(Math.Min(výše + pole.SelectionStart - začátek, začátek - 1), 0)
                    End If
                    i += 4
                Else
                    pole.SelectedText = If(keys(i) = "~"c, vbLf, keys(i))
                    i += 1
                End If
            Loop
        End Sub

    End Class

End Namespace

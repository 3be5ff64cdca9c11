Imports System.IO
Imports System.Text

Namespace workIni

    ''' <summary>
    ''' Nastavení programu v textovém souboru INI: hlavičky [sekce] a řádky klíč=hodnota (UTF-8).
    ''' Soubor vzniká při prvním zápisu.
    ''' </summary>
    Public Class IniReader

        ''' <summary>
        ''' The path is fixed at construction. Every call reads the whole file again, and every
        ''' change rewrites it, so nothing is held between calls.
        ''' </summary>
        Private ReadOnly cesta As String

        Public Sub New(ByVal soubor As String)
            cesta = soubor
        End Sub

        Private Function NačtiŘádky() As List(Of String)
            ' A missing file reads as no lines, so reads give their defaults and the first Write
            ' creates the file.
            If File.Exists(cesta) = False Then Return New List(Of String)
            Return New List(Of String)(File.ReadAllLines(cesta, Encoding.UTF8))
        End Function

        '//Vrátí index řádku klíče (-1 když chybí); konec = kam patří nový klíč sekce (-1 když sekce chybí)
        Private Function Najdi(ByVal řádky As List(Of String), ByVal sekce As String, ByVal klíč As String, ByRef konec As Integer) As Integer
            Dim vSekci As Boolean = False
            konec = -1
            For i = 0 To řádky.Count - 1
                Dim r As String = řádky(i).Trim
                ' Headers are matched after trimming and without regard to case, so "[ style01 ]"
                ' matches "Style01". A later header with the same name reopens the section.
                If r.StartsWith("[") And r.EndsWith("]") Then
                    vSekci = String.Equals(r.Substring(1, r.Length - 2).Trim, sekce, StringComparison.OrdinalIgnoreCase)
                    ' konec starts just after the header and then moves past each non-blank line
                    ' of the section. For a header at 0, keys at 1 and 2 and a blank at 3, it ends
                    ' at 3, so a new key lands before the blank.
                    If vSekci Then konec = i + 1
                ElseIf vSekci Then
                    Dim rovnítko As Integer = r.IndexOf("=")
                    ' The key is the text before the first "=", so values may hold "=". Lines
                    ' without "=" or starting with it are skipped. The first match wins.
                    If rovnítko > 0 AndAlso String.Equals(r.Substring(0, rovnítko).Trim, klíč, StringComparison.OrdinalIgnoreCase) Then Return i
                    If r <> "" Then konec = i + 1
                End If
            Next
            Return -1
        End Function

        Public Function ReadString(ByVal sekce As String, ByVal klíč As String, ByVal výchozí As String) As String
            Dim řádky = NačtiŘádky()
            ' The literal 0 is passed to the ByRef end position, so the end position is discarded.
            Dim i As Integer = Najdi(řádky, sekce, klíč, 0)
            If i < 0 Then Return výchozí
            ' "Size = 12" gives "12".
            Return řádky(i).Substring(řádky(i).IndexOf("=") + 1).Trim
        End Function

        '//Celá část uložené hodnoty (okraje tisku se ukládají např. jako 253.8)
        Public Function ReadInteger(ByVal sekce As String, ByVal klíč As String, ByVal výchozí As Integer) As Integer
            Dim číslo As Double
            ' A missing key reads as "", which fails to parse and gives the default. Fix cuts
            ' toward zero: 253.8 gives 253, and -2.7 gives -2.
            If Double.TryParse(ReadString(sekce, klíč, ""), číslo) = False Then Return výchozí
            Return CInt(Fix(číslo))
        End Function

        Public Sub Write(ByVal sekce As String, ByVal klíč As String, ByVal hodnota As String)
            Dim řádky = NačtiŘádky()
            Dim konec As Integer
            Dim i As Integer = Najdi(řádky, sekce, klíč, konec)
            ' An existing line is replaced with the key as spelled here. A missing key goes at the
            ' section's end, and a missing section is appended at the end of the file.
            If i >= 0 Then
                řádky(i) = klíč & "=" & hodnota
            ElseIf konec >= 0 Then
                řádky.Insert(konec, klíč & "=" & hodnota)
            Else
                řádky.Add("[" & sekce & "]")
                řádky.Add(klíč & "=" & hodnota)
            End If
            File.WriteAllLines(cesta, řádky, Encoding.UTF8)
        End Sub

        Public Sub DeleteKey(ByVal sekce As String, ByVal klíč As String)
            Dim řádky = NačtiŘádky()
            Dim i As Integer = Najdi(řádky, sekce, klíč, 0)
            ' Only the first matching line is removed. A missing key leaves the file untouched.
            If i < 0 Then Return
            řádky.RemoveAt(i)
            File.WriteAllLines(cesta, řádky, Encoding.UTF8)
        End Sub

    End Class

End Namespace

Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Security.Principal
Imports System.Threading
Imports Gold_MyMemory

''' <summary>
''' Starts Form1 as the program's own start does (application object, command line, user) in a
''' user folder of the test's own, and answers the program's dialogs by clicking their buttons.
''' </summary>
<Apartment(ApartmentState.STA)>
Public MustInherit Class FormTest

    Protected Shared ReadOnly App As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    Protected f As Form1
    Protected WasDisabled As Boolean
    Protected User As String
    '//Texty dialogů, které program ukázal, a odpovědi, které na ně test dá (text tlačítka nebo akce)
    Protected ReadOnly Said As New List(Of String)
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private WithEvents answerer As New System.Windows.Forms.Timer With {.Interval = 30}

    Protected ReadOnly Property Notes As String
        Get
            Return Path.Combine(App, "test", User)
        End Get
    End Property

    Protected ReadOnly Property Ini As String
        Get
            Return Path.Combine(App, "set.ini")
        End Get
    End Property

    <SetUp>
    Public Sub Clean()
        User = TestContext.CurrentContext.Test.MethodName
        Said.Clear()
        chyby.Clear()
        RemoveHandler Application.ThreadException, AddressOf Zachyť
        AddHandler Application.ThreadException, AddressOf Zachyť
        For Each složka In {Notes, Path.Combine(App, "Backup", "test", User)}
            If Directory.Exists(složka) Then Directory.Delete(složka, True)
        Next
        File.WriteAllText(Ini, "[General]" & vbCrLf & "UpdateUrl=http://127.0.0.1:9/aktual/vergmym.txt" & vbCrLf)
        answerer.Start()
    End Sub

    <TearDown>
    Public Sub Finish()
        Opener(False)
        If f IsNot Nothing AndAlso Not f.IsDisposed Then
            Answer("No", "OK")
            f.Close()
            f.Dispose()
        End If
        answerer.Stop()
        answers.Clear()
        If chyby.Count > 0 Then Assert.Fail(chyby(0).ToString())
    End Sub

    '//Výjimky z obsluh událostí programu; bez obsluhy by Mono ukončil aplikaci i s okny dalších testů
    Private Shared ReadOnly chyby As New List(Of Exception)

    Private Shared Sub Zachyť(sender As Object, e As ThreadExceptionEventArgs)
        '//Staré okno zavřeného formuláře, které Mono po změně ShowInTaskbar ještě obsluhuje
        If TypeOf e.Exception Is ObjectDisposedException Then Return
        chyby.Add(e.Exception)
    End Sub

    Protected Function Start(ParamArray args As String()) As Form1
        Dim appObject = Global.Gold_MyMemory.My.MyProject.Application
        appObject.GetType().GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(appObject, New ReadOnlyCollection(Of String)(args))
        Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity("test\" & User), Nothing)
        f = Global.Gold_MyMemory.My.MyProject.Forms.Form1
        f.Show()
        Pump(300)
        WasDisabled = Not f.Enabled
        WaitFor(Function() f.Enabled, 40)
        Return f
    End Function

    '//Ukázková aktivace programu (KryptonButton36): opíše kód z výzvy
    Protected Sub DemoActivate(Optional retype As Func(Of String, String) = Nothing)
        Answer(Sub(d)
                   Dim code = TextOf(d).Split(":"c).Last().Trim()
                   Controls(Of TextBox)(d).First().Text = If(retype Is Nothing, code, retype(code))
                   Click(d, "OK")
               End Sub)
        Answer("OK")
        '//Skupina s tlačítkem je v návrháři skrytá (Visible = False), proto se klik vyvolá přímo
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.KryptonButton36, {EventArgs.Empty})
        Pump(100)
    End Sub

    Protected Sub Pump(Optional ms As Integer = 200)
        Dim konec = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While DateTime.Now < konec
    End Sub

    Protected Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim konec = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > konec Then Assert.Fail("Timed out")
            Pump(20)
        Loop
    End Sub

    '//Na další dialogy odpoví tlačítky s těmito texty (Yes, No, OK, Cancel), po jednom dialogu
    Protected Sub Answer(ParamArray buttons As String())
        For Each b In buttons
            answers.Enqueue(Sub(d) Click(d, b))
        Next
    End Sub

    Protected Sub Answer(action As Action(Of Form))
        answers.Enqueue(action)
    End Sub

    Protected Shared Sub Click(d As Form, text As String)
        For Each b In Controls(Of Button)(d)
            If b.Text.Replace("&", "") = text Then b.PerformClick() : Return
        Next
        d.Close()
    End Sub

    Protected Shared Function Controls(Of T As Control)(parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(c)
            found.AddRange(Controls(Of T)(c))
        Next
        Return found
    End Function

    Protected Shared Function TextOf(d As Form) As String
        Dim field = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If field IsNot Nothing Then Return field.GetValue(d)
        Return String.Join(" ", Controls(Of Label)(d).Select(Function(l) l.Text))
    End Function

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
            If d.Modal AndAlso d.Visible AndAlso d.Tag Is Nothing Then
                d.Tag = "answered"
                Said.Add(TextOf(d))
                If answers.Count > 0 Then answers.Dequeue()(d) Else d.Close()
            End If
        Next
    End Sub

    '//Prostý text uložené poznámky
    Protected Shared Function RtfText(soubor As String) As String
        Using r As New RichTextBox
            r.LoadFile(soubor, RichTextBoxStreamType.RichText)
            Return r.Text.TrimEnd()
        End Using
    End Function

    '//Dá na začátek PATH (nebo z něj vezme) skript xdg-open, který zapíše, co dostal, do souboru
    Protected Function Opener(Optional zapnout As Boolean = True) As String
        Dim složka = Path.Combine(App, "test", User & "-opener")
        Dim cesta = Environment.GetEnvironmentVariable("PATH").Replace(složka & ":", "")
        If zapnout Then
            Directory.CreateDirectory(složka)
            File.Delete(Path.Combine(složka, "opened"))
            File.WriteAllText(Path.Combine(složka, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$#:$1"" >> """ & složka & "/opened""" & vbLf)
            System.Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(složka, "xdg-open") & """").WaitForExit()
            cesta = složka & ":" & cesta
        End If
        Environment.SetEnvironmentVariable("PATH", cesta)
        Return Path.Combine(složka, "opened")
    End Function

    '//Co skript xdg-open dostal: počkat, až zapíše n řádků, a každý musí být jeden argument
    Protected Function Opened(soubor As String, n As Integer) As String()
        WaitFor(Function() File.Exists(soubor) AndAlso File.ReadAllLines(soubor).Length >= n)
        Dim řádky = File.ReadAllLines(soubor)
        Assert.That(řádky, Has.All.StartsWith("1:"))
        Return řádky.Select(Function(r) r.Substring(2)).ToArray()
    End Function

    '//Poslední zpráva, kterou program ukázal
    Protected ReadOnly Property LastSaid As String
        Get
            Return If(Said.Count = 0, "", Said(Said.Count - 1))
        End Get
    End Property

End Class

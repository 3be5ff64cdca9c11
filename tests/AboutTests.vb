Imports System.Reflection

Public Class AboutTests
    Inherits FormTest

    <Test>
    Public Sub ManualActivationRefusesAWrongKeyAndTheEndKeyClearsActivation()
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabAbout
        f.tbActOverMail.Text = "jan.novak@example.cz"
        f.tbActOverKlic.Text = "12-3456-7890"
        f.btnOverKlic.PerformClick()
        Assert.AreEqual("Chybný aktivační klíč", f.lblActOverKlice.Text)
        ' A refused key must leave set.ini, which the harness rewrites before each test, without
        ' an [Activate] section.
        Assert.IsFalse(File.ReadAllText(Ini).Contains("[Activate]"))
        DemoActivate()
        f.btnOverKlic.PerformClick()
        Assert.AreEqual("Program je již aktivován", f.lblActOverKlice.Text)
        '//Klávesa End na tlačítku zruší aktivaci tohoto běhu
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.btnOverKlic, {New KeyEventArgs(Keys.End)})
        Assert.AreEqual("Program je připraven přijmout nový aktivační klíč", f.lblActOverKlice.Text)
        ' With activation cleared, the click checks the typed key again and refuses it.
        f.btnOverKlic.PerformClick()
        Assert.AreEqual("Chybný aktivační klíč", f.lblActOverKlice.Text)
    End Sub

End Class

Public Class HomeTests
    Inherits FormTest

    <Test>
    Public Sub J07_DemoActivationUnlocksActionsForThisRun()
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabManager
        f.KryptonButton27.PerformClick()
        Assert.AreEqual("Tato akce vyžaduje aktivaci", LastSaid)
        DemoActivate(Function(code) code & "1")
        Assert.AreEqual("Nesprávný kód", LastSaid)
        DemoActivate()
        Assert.AreEqual("Aktivováno", LastSaid)
        f.KryptonButton27.PerformClick()
        Assert.AreEqual("Nebyla vybrána skupina", LastSaid)
    End Sub

End Class

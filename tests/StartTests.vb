Imports Gold_MyMemory

Public Class StartTests
    Inherits FormTest

    <Test>
    Public Sub J01_StartOpensSixTabsWithSettingsAndStatistics()
        Directory.CreateDirectory(Path.Combine(Notes, "Práce"))
        File.WriteAllText(Path.Combine(Notes, "Práce", "Úkol.rtf"), "{\rtf1 a}")
        File.AppendAllText(Ini, "LocX=40" & vbCrLf & "LocY=30" & vbCrLf & "SizX=700" & vbCrLf & "SizY=500" & vbCrLf & "Opac=85" & vbCrLf & "OnTop=True" & vbCrLf & "OnTask=False" & vbCrLf & "[Stat]" & vbCrLf & "StSum=4" & vbCrLf & "StLast=1.1.2026" & vbCrLf)
        Start()
        Assert.AreEqual({"TabHome", "TabEditor", "TabManager", "TabBackup", "TabSettings", "TabAbout"}, f.XtraTabControl2.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray())
        Assert.AreEqual(New Point(40, 30), LoadedAt)
        Assert.AreEqual(New Size(700, 500), f.Size)
        Assert.AreEqual(0.85, f.Opacity, 0.01)
        Assert.IsTrue(f.TopMost)
        Assert.IsFalse(f.ShowInTaskbar)
        Assert.AreEqual("1", f.lblStatSkupin.Text)
        Assert.AreEqual("1", f.lblStatPozn.Text)
        Assert.AreEqual("5", f.lblStatSumStart.Text)
        Assert.AreEqual("1.1.2026", f.lblStatLastStart.Text)
        Assert.AreEqual("4.2", f.lblPcVerze.Text)
        Assert.AreEqual("100", f.ProgressBar1.Text)
    End Sub

End Class

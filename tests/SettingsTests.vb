Imports System.Reflection

Public Class SettingsTests
    Inherits FormTest

    <Test>
    Public Sub J29_SavedSettingsAreAppliedAtTheNextStart()
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabSettings
        f.numOpacity.Value = 80
        Assert.AreEqual("Stav nastavení: Neuložené změny", f.KryptonLabel24.Text)
        f.chbOnTop.Checked = True
        f.chbInTask.Checked = False
        f.chbHideToSysTray.Checked = True
        f.chbEfects.Checked = False
        f.KryptonComboBox3.Text = "Editor poznámek"
        f.btnSetSave.PerformClick()
        Assert.AreEqual("Stav nastavení: Změny uloženy", f.KryptonLabel24.Text)
        CollectionAssert.IsSubsetOf({"Opac=80", "OnTop=True", "OnTask=False", "HideToSysTray=True", "Effects=False", "StartTab=1"}, File.ReadAllLines(Ini))
        f.Close()
        Start()
        Assert.AreEqual(0.8, f.Opacity, 0.01)
        Assert.AreEqual(80, f.numOpacity.Value)
        Assert.IsTrue(f.TopMost)
        Assert.IsFalse(f.ShowInTaskbar)
        Assert.IsTrue(f.chbHideToSysTray.Checked)
        Assert.IsFalse(f.chbEfects.Checked)
        Assert.AreEqual("Editor poznámek", f.KryptonComboBox3.Text)
        Assert.AreEqual("Stav nastavení: Žádné změny", f.KryptonLabel24.Text)
        KeepAside()
    End Sub

    '//Mono nechá po okně, které ShowInTaskbar = False dostalo už ve Form1_Load, staré okno, jehož
    '//zprávy po Dispose ukončí aplikaci i s okny dalších testů; okno proto zůstane skryté
    Private Sub KeepAside()
        f.Hide()
        Dim forms = Global.Gold_MyMemory.My.MyProject.Forms
        forms.GetType().GetField("m_Form1").SetValue(forms, Nothing)
        f = Nothing
    End Sub

    <Test>
    Public Sub J30_TrayIconClickBringsTheHiddenWindowBack()
        File.AppendAllText(Ini, "HideToSysTray=True" & vbCrLf)
        Start()
        '//Minimalizaci zde nemá kdo provést (Xvfb je bez správce oken): okno je skryté za ikonou,
        '//jak ho nechá Form1_Deactivate
        f.Hide()
        f.ShowInTaskbar = False
        f.niNotify.Visible = True
        '//Klik na ikonu v oznamovací oblasti se zde udělat nedá, proto se vyvolá jeho událost
        GetType(NotifyIcon).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.niNotify, {EventArgs.Empty})
        Pump()
        Assert.IsTrue(f.Visible)
        Assert.AreEqual(FormWindowState.Normal, f.WindowState)
        Assert.IsFalse(f.niNotify.Visible)
        Assert.IsTrue(f.ShowInTaskbar)
    End Sub

End Class

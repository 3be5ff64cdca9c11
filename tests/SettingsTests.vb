Imports System.Reflection

Public Class SettingsTests
    Inherits FormTest

    <Test>
    Public Sub SavedSettingsAreAppliedAtTheNextStart()
        Start()
        f.XtraTabControl2.SelectedTabPage = f.TabSettings
        ' Any change marks the status as unsaved before btnSetSave is pressed.
        f.numOpacity.Value = 80
        Assert.AreEqual("Stav nastavení: Neuložené změny", f.KryptonLabel24.Text)
        f.chbOnTop.Checked = True
        f.chbInTask.Checked = False
        f.chbHideToSysTray.Checked = True
        f.chbEfects.Checked = False
        ' The start tab is saved as an index: "Editor poznámek" becomes StartTab=1, the position
        ' of TabEditor among the six tabs.
        f.KryptonComboBox3.Text = "Editor poznámek"
        f.btnSetSave.PerformClick()
        Assert.AreEqual("Stav nastavení: Změny uloženy", f.KryptonLabel24.Text)
        CollectionAssert.IsSubsetOf({"Opac=80", "OnTop=True", "OnTask=False", "HideToSysTray=True", "Effects=False", "StartTab=1"}, File.ReadAllLines(Ini))
        f.Close()
        ' A group folder is created between the two starts, so the editor tab has something to
        ' load into cbSkupina.
        Directory.CreateDirectory(Path.Combine(Notes, "Domov"))
        Start()
        ' Opac=80 becomes an Opacity of 0.8, checked with a 0.01 tolerance.
        Assert.AreEqual(0.8, f.Opacity, 0.01)
        Assert.AreEqual(80, f.numOpacity.Value)
        Assert.IsTrue(f.TopMost)
        Assert.IsFalse(f.ShowInTaskbar)
        Assert.IsTrue(f.chbHideToSysTray.Checked)
        Assert.IsFalse(f.chbEfects.Checked)
        Assert.AreEqual("Editor poznámek", f.KryptonComboBox3.Text)
        Assert.AreEqual("Stav nastavení: Žádné změny", f.KryptonLabel24.Text)
        '//Start otevřel kartu editoru (naplnil skupiny); neaktivovaný program pak ukáže první kartu
        CollectionAssert.Contains(f.cbSkupina.Items, "Domov")
    End Sub

    <Test>
    Public Sub TrayIconClickBringsTheHiddenWindowBack()
        ' This is appended to the existing Ini, so hiding to the tray is on from the first start.
        File.AppendAllText(Ini, "HideToSysTray=True" & vbCrLf)
        '//Minimalizaci provede správce oken: openbox v displeji Xvfb, jen po dobu testu
        Dim správce = System.Diagnostics.Process.Start(New ProcessStartInfo("openbox") With {.UseShellExecute = False})
        Try
            Start()
            Dim jiné As New Form With {.Text = "jiné okno", .ShowInTaskbar = False}
            ' Two rounds check that the window can be hidden and restored more than once.
            For i = 1 To 2
                '//Okno minimalizované z panelu úloh, když je aktivní jiné okno (Deactivate nepřijde)
                jiné.Show()
                jiné.Activate()
                WaitFor(Function() Form.ActiveForm Is jiné)
                f.WindowState = FormWindowState.Minimized
                ' Minimizing must hide the window, show the tray icon and drop the taskbar entry,
                ' and the click must undo all three.
                WaitFor(Function() Not f.Visible)
                Assert.IsTrue(f.niNotify.Visible)
                Assert.IsFalse(f.ShowInTaskbar)
                '//Klik na ikonu v oznamovací oblasti se zde udělat nedá, proto se vyvolá jeho událost
                GetType(NotifyIcon).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.niNotify, {EventArgs.Empty})
                ' Pump lets the queued messages run before the window state is checked.
                Pump()
                Assert.IsTrue(f.Visible)
                Assert.AreEqual(FormWindowState.Normal, f.WindowState)
                Assert.IsFalse(f.niNotify.Visible)
                Assert.IsTrue(f.ShowInTaskbar)
            Next
            jiné.Close()
        Finally
            správce.Kill()
            správce.WaitForExit()
        End Try
    End Sub

End Class

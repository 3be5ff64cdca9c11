Imports Microsoft.WindowsAPICodePack.Dialogs
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Security.Cryptography
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports Ionic.Zip
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonLabel56.Location = New System.Drawing.Point(216, 64)
        Me.KryptonLabel56.Name = "KryptonLabel56"
        Me.KryptonLabel56.Size = New System.Drawing.Size(101, 20)
        Me.KryptonLabel56.TabIndex = 17
        Me.KryptonLabel56.Values.Text = "Připojit na pozici"
        Me.KryptonLabel55.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel55.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel55.Name = "KryptonLabel55"
        Me.KryptonLabel55.Size = New System.Drawing.Size(91, 29)
        Me.KryptonLabel55.TabIndex = 15
        Me.KryptonLabel55.Values.Text = "JumpList"
        Me.KryptonLabel61.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.GroupBoxCaption
        Me.KryptonLabel61.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel61.Name = "KryptonLabel61"
        Me.KryptonLabel61.Size = New System.Drawing.Size(112, 26)
        Me.KryptonLabel61.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel61.TabIndex = 16
        Me.KryptonLabel61.Values.Text = "Strom poznámek"
        Me.KryptonGroup17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup17.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonBreadCrumb
        Me.KryptonGroup17.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ButtonListItem
        Me.KryptonGroup17.Location = New System.Drawing.Point(8, 89)
        Me.KryptonGroup17.Name = "KryptonGroup17"
        '
        'KryptonGroup17.Panel
        '
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton99)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonBorderEdge9)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonBorderEdge7)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonBorderEdge4)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonBorderEdge3)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonBorderEdge2)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonBorderEdge1)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonLabel47)
        Me.KryptonGroup17.Panel.Controls.Add(Me.tbPřejmenováníSekce)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton27)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton26)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton25)
        Me.KryptonGroup17.Panel.Controls.Add(Me.tbNováSekce)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton24)
        Me.KryptonGroup17.Panel.Controls.Add(Me.tbNovýNázevPoznámky)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton23)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton22)
        Me.KryptonGroup17.Panel.Controls.Add(Me.lbSekce)
        Me.KryptonGroup17.Panel.Controls.Add(Me.lbManager)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonLabel54)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonLabel53)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonLabel52)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonLabel51)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonLabel49)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonLabel48)
        Me.KryptonGroup17.Size = New System.Drawing.Size(440, 525)
        Me.KryptonGroup17.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup17.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup17.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidHorizontalMiddle
        Me.KryptonGroup17.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup17.StateCommon.Border.Rounding = 4
        Me.KryptonGroup17.TabIndex = 14
        Me.KryptonButton99.Location = New System.Drawing.Point(155, 38)
        Me.KryptonButton99.Name = "KryptonButton99"
        Me.KryptonButton99.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton99.TabIndex = 22
        Me.KryptonButton99.TabStop = False
        Me.KryptonButton99.Values.Text = "Náhled"
        Me.KryptonBorderEdge9.AutoSize = False
        Me.KryptonBorderEdge9.Location = New System.Drawing.Point(289, 355)
        Me.KryptonBorderEdge9.Name = "KryptonBorderEdge9"
        Me.KryptonBorderEdge9.Size = New System.Drawing.Size(133, 1)
        Me.KryptonBorderEdge9.Text = "KryptonBorderEdge9"
        Me.KryptonBorderEdge7.AutoSize = False
        Me.KryptonBorderEdge7.Location = New System.Drawing.Point(289, 209)
        Me.KryptonBorderEdge7.Name = "KryptonBorderEdge7"
        Me.KryptonBorderEdge7.Size = New System.Drawing.Size(133, 1)
        Me.KryptonBorderEdge7.Text = "KryptonBorderEdge7"
        Me.KryptonBorderEdge4.AutoSize = False
        Me.KryptonBorderEdge4.Location = New System.Drawing.Point(224, 501)
        Me.KryptonBorderEdge4.Name = "KryptonBorderEdge4"
        Me.KryptonBorderEdge4.Size = New System.Drawing.Size(195, 1)
        Me.KryptonBorderEdge4.Text = "KryptonBorderEdge4"
        Me.KryptonBorderEdge3.AutoSize = False
        Me.KryptonBorderEdge3.Location = New System.Drawing.Point(224, 397)
        Me.KryptonBorderEdge3.Name = "KryptonBorderEdge3"
        Me.KryptonBorderEdge3.Size = New System.Drawing.Size(195, 1)
        Me.KryptonBorderEdge3.Text = "KryptonBorderEdge3"
        Me.KryptonBorderEdge2.AutoSize = False
        Me.KryptonBorderEdge2.Location = New System.Drawing.Point(224, 279)
        Me.KryptonBorderEdge2.Name = "KryptonBorderEdge2"
        Me.KryptonBorderEdge2.Size = New System.Drawing.Size(195, 1)
        Me.KryptonBorderEdge2.Text = "KryptonBorderEdge2"
        Me.KryptonBorderEdge1.AutoSize = False
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(224, 105)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(195, 1)
        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        Me.KryptonLabel47.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel47.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel47.Name = "KryptonLabel47"
        Me.KryptonLabel47.Size = New System.Drawing.Size(114, 29)
        Me.KryptonLabel47.TabIndex = 15
        Me.KryptonLabel47.Values.Text = "Manipulace"
        Me.tbPřejmenováníSekce.Location = New System.Drawing.Point(289, 218)
        Me.tbPřejmenováníSekce.Name = "tbPřejmenováníSekce"
        Me.tbPřejmenováníSekce.Size = New System.Drawing.Size(133, 20)
        Me.tbPřejmenováníSekce.TabIndex = 14
        Me.tbPřejmenováníSekce.TabStop = False
        Me.KryptonButton27.Location = New System.Drawing.Point(222, 246)
        Me.KryptonButton27.Name = "KryptonButton27"
        Me.KryptonButton27.Size = New System.Drawing.Size(200, 25)
        Me.KryptonButton27.TabIndex = 13
        Me.KryptonButton27.TabStop = False
        Me.KryptonButton27.Values.Text = "Přejmenovat vybranou skupinu"
        Me.KryptonButton26.Location = New System.Drawing.Point(222, 322)
        Me.KryptonButton26.Name = "KryptonButton26"
        Me.KryptonButton26.Size = New System.Drawing.Size(200, 25)
        Me.KryptonButton26.TabIndex = 12
        Me.KryptonButton26.TabStop = False
        Me.KryptonButton26.Values.Text = "Smazat vybranou poznámku"
        Me.KryptonButton25.Location = New System.Drawing.Point(222, 364)
        Me.KryptonButton25.Name = "KryptonButton25"
        Me.KryptonButton25.Size = New System.Drawing.Size(200, 25)
        Me.KryptonButton25.TabIndex = 11
        Me.KryptonButton25.TabStop = False
        Me.KryptonButton25.Values.Text = "Smazat vybranou skupinu"
        Me.tbNováSekce.Location = New System.Drawing.Point(289, 440)
        Me.tbNováSekce.Name = "tbNováSekce"
        Me.tbNováSekce.Size = New System.Drawing.Size(133, 20)
        Me.tbNováSekce.TabIndex = 10
        Me.tbNováSekce.TabStop = False
        Me.KryptonButton24.Location = New System.Drawing.Point(222, 468)
        Me.KryptonButton24.Name = "KryptonButton24"
        Me.KryptonButton24.Size = New System.Drawing.Size(200, 25)
        Me.KryptonButton24.TabIndex = 9
        Me.KryptonButton24.TabStop = False
        Me.KryptonButton24.Values.Text = "Vytvořit novou skupinu"
        Me.tbNovýNázevPoznámky.Location = New System.Drawing.Point(289, 148)
        Me.tbNovýNázevPoznámky.Name = "tbNovýNázevPoznámky"
        Me.tbNovýNázevPoznámky.Size = New System.Drawing.Size(133, 20)
        Me.tbNovýNázevPoznámky.TabIndex = 8
        Me.tbNovýNázevPoznámky.TabStop = False
        Me.KryptonButton23.Location = New System.Drawing.Point(222, 176)
        Me.KryptonButton23.Name = "KryptonButton23"
        Me.KryptonButton23.Size = New System.Drawing.Size(200, 25)
        Me.KryptonButton23.TabIndex = 7
        Me.KryptonButton23.TabStop = False
        Me.KryptonButton23.Values.Text = "Přejmenovat vybranou poznámku" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.KryptonButton22.Location = New System.Drawing.Point(222, 72)
        Me.KryptonButton22.Name = "KryptonButton22"
        Me.KryptonButton22.Size = New System.Drawing.Size(200, 25)
        Me.KryptonButton22.TabIndex = 6
        Me.KryptonButton22.TabStop = False
        Me.KryptonButton22.Values.Text = "Přesunout poznámku do sekce"
        Me.lbSekce.AllowDrop = True
        Me.lbSekce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbSekce.Location = New System.Drawing.Point(10, 383)
        Me.lbSekce.Name = "lbSekce"
        Me.lbSekce.Size = New System.Drawing.Size(200, 130)
        Me.lbSekce.TabIndex = 1
        Me.lbSekce.TabStop = False
        Me.lbManager.AllowDrop = True
        Me.lbManager.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbManager.Location = New System.Drawing.Point(10, 64)
        Me.lbManager.Name = "lbManager"
        Me.lbManager.Size = New System.Drawing.Size(200, 287)
        Me.lbManager.TabIndex = 0
        Me.lbManager.TabStop = False
        Me.KryptonLabel54.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.GroupBoxCaption
        Me.KryptonLabel54.Location = New System.Drawing.Point(222, 406)
        Me.KryptonLabel54.Name = "KryptonLabel54"
        Me.KryptonLabel54.Size = New System.Drawing.Size(60, 26)
        Me.KryptonLabel54.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel54.TabIndex = 21
        Me.KryptonLabel54.Values.Text = "Vytvořit"
        Me.KryptonLabel53.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.GroupBoxCaption
        Me.KryptonLabel53.Location = New System.Drawing.Point(222, 288)
        Me.KryptonLabel53.Name = "KryptonLabel53"
        Me.KryptonLabel53.Size = New System.Drawing.Size(55, 26)
        Me.KryptonLabel53.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel53.TabIndex = 20
        Me.KryptonLabel53.Values.Text = "Smazat"
        Me.KryptonLabel52.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.GroupBoxCaption
        Me.KryptonLabel52.Location = New System.Drawing.Point(222, 114)
        Me.KryptonLabel52.Name = "KryptonLabel52"
        Me.KryptonLabel52.Size = New System.Drawing.Size(93, 26)
        Me.KryptonLabel52.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel52.TabIndex = 19
        Me.KryptonLabel52.Values.Text = "Přejmenování"
        Me.KryptonLabel51.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.GroupBoxCaption
        Me.KryptonLabel51.Location = New System.Drawing.Point(222, 38)
        Me.KryptonLabel51.Name = "KryptonLabel51"
        Me.KryptonLabel51.Size = New System.Drawing.Size(52, 26)
        Me.KryptonLabel51.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel51.TabIndex = 18
        Me.KryptonLabel51.Values.Text = "Přesun"
        Me.KryptonLabel49.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel49.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.GroupBoxCaption
        Me.KryptonLabel49.Location = New System.Drawing.Point(10, 357)
        Me.KryptonLabel49.Name = "KryptonLabel49"
        Me.KryptonLabel49.Size = New System.Drawing.Size(99, 26)
        Me.KryptonLabel49.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel49.TabIndex = 17
        Me.KryptonLabel49.Values.Text = "Přehled skupin"
        Me.KryptonLabel48.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.GroupBoxCaption
        Me.KryptonLabel48.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel48.Name = "KryptonLabel48"
        Me.KryptonLabel48.Size = New System.Drawing.Size(112, 26)
        Me.KryptonLabel48.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel48.TabIndex = 16
        Me.KryptonLabel48.Values.Text = "Strom poznámek"
        Me.KryptonLabel50.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel50.Location = New System.Drawing.Point(10, 10)
        Me.KryptonLabel50.Name = "KryptonLabel50"
        Me.KryptonLabel50.Size = New System.Drawing.Size(183, 29)
        Me.KryptonLabel50.TabIndex = 13
        Me.KryptonLabel50.Values.Text = "Manažer poznámek"
        Me.TabBackup.Controls.Add(Me.KryptonGroup19)
        Me.TabBackup.Controls.Add(Me.KryptonGroup20)
        Me.TabBackup.Controls.Add(Me.KryptonLabel63)
        Me.TabBackup.Image = CType(resources.GetObject("TabBackup.Image"), System.Drawing.Image)
        Me.TabBackup.Name = "TabBackup"
        Me.TabBackup.Size = New System.Drawing.Size(860, 626)
        Me.KryptonGroup19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup19.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonBreadCrumb
        Me.KryptonGroup19.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ButtonListItem
        Me.KryptonGroup19.Location = New System.Drawing.Point(8, 150)
        Me.KryptonGroup19.Name = "KryptonGroup19"
        '
        'KryptonGroup19.Panel
        '
        Me.KryptonGroup19.Panel.Controls.Add(Me.KryptonLabel59)
        Me.KryptonGroup19.Panel.Controls.Add(Me.KryptonButton30)
        Me.KryptonGroup19.Panel.Controls.Add(Me.KryptonLabel57)
        Me.KryptonGroup19.Panel.Controls.Add(Me.KryptonButton32)
        Me.KryptonGroup19.Panel.Controls.Add(Me.listZálohy)
        Me.KryptonGroup19.Panel.Controls.Add(Me.KryptonLabel58)
        Me.KryptonGroup19.Panel.Controls.Add(Me.KryptonButton31)
        Me.KryptonGroup19.Size = New System.Drawing.Size(843, 464)
        Me.KryptonGroup19.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup19.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup19.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidHorizontalMiddle
        Me.KryptonGroup19.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup19.StateCommon.Border.Rounding = 4
        Me.KryptonGroup19.TabIndex = 15
        Me.KryptonLabel59.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel59.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel59.Name = "KryptonLabel59"
        Me.KryptonLabel59.Size = New System.Drawing.Size(244, 29)
        Me.KryptonLabel59.TabIndex = 0
        Me.KryptonLabel59.Values.Text = "Seznam vytvořených záloh"
        Me.KryptonButton30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton30.Location = New System.Drawing.Point(342, 426)
        Me.KryptonButton30.Name = "KryptonButton30"
        Me.KryptonButton30.Size = New System.Drawing.Size(176, 25)
        Me.KryptonButton30.TabIndex = 5
        Me.KryptonButton30.TabStop = False
        Me.KryptonButton30.Values.Text = "Smazat zálohu"
        Me.KryptonLabel57.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.GroupBoxCaption
        Me.KryptonLabel57.Location = New System.Drawing.Point(342, 68)
        Me.KryptonLabel57.Name = "KryptonLabel57"
        Me.KryptonLabel57.Size = New System.Drawing.Size(207, 26)
        Me.KryptonLabel57.TabIndex = 1
        Me.KryptonLabel57.Values.Text = "Jak obnovit poznámku ze zálohy?"
        Me.KryptonButton32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton32.Location = New System.Drawing.Point(342, 364)
        Me.KryptonButton32.Name = "KryptonButton32"
        Me.KryptonButton32.Size = New System.Drawing.Size(176, 25)
        Me.KryptonButton32.TabIndex = 1
        Me.KryptonButton32.TabStop = False
        Me.KryptonButton32.Values.Text = "Otevřít zvolenou zálohu"
        Me.listZálohy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listZálohy.Location = New System.Drawing.Point(9, 38)
        Me.listZálohy.Name = "listZálohy"
        Me.listZálohy.Size = New System.Drawing.Size(295, 419)
        Me.listZálohy.TabIndex = 2
        Me.listZálohy.TabStop = False
        Me.KryptonLabel58.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel58.AutoSize = False
        Me.KryptonLabel58.Location = New System.Drawing.Point(342, 100)
        Me.KryptonLabel58.Name = "KryptonLabel58"
        Me.KryptonLabel58.Size = New System.Drawing.Size(330, 207)
        Me.KryptonLabel58.TabIndex = 3
        Me.KryptonLabel58.Values.Text = resources.GetString("KryptonLabel58.Values.Text")
        Me.KryptonButton31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton31.Location = New System.Drawing.Point(342, 395)
        Me.KryptonButton31.Name = "KryptonButton31"
        Me.KryptonButton31.Size = New System.Drawing.Size(176, 25)
        Me.KryptonButton31.TabIndex = 4
        Me.KryptonButton31.TabStop = False
        Me.KryptonButton31.Values.Text = "Zobrazit poznámky"
        Me.KryptonGroup20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup20.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonBreadCrumb
        Me.KryptonGroup20.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ButtonListItem
        Me.KryptonGroup20.Location = New System.Drawing.Point(8, 45)
        Me.KryptonGroup20.Name = "KryptonGroup20"
        '
        'KryptonGroup20.Panel
        '
        Me.KryptonGroup20.Panel.Controls.Add(Me.KryptonLabel60)
        Me.KryptonGroup20.Panel.Controls.Add(Me.KryptonLabel62)
        Me.KryptonGroup20.Panel.Controls.Add(Me.KryptonButton29)
        Me.KryptonGroup20.Size = New System.Drawing.Size(843, 99)
        Me.KryptonGroup20.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup20.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup20.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidHorizontalMiddle
        Me.KryptonGroup20.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup20.StateCommon.Border.Rounding = 4
        Me.KryptonGroup20.TabIndex = 14
        Me.KryptonLabel60.Location = New System.Drawing.Point(3, 38)
        Me.KryptonLabel60.Name = "KryptonLabel60"
        Me.KryptonLabel60.Size = New System.Drawing.Size(551, 36)
        Me.KryptonLabel60.TabIndex = 2
        Me.KryptonLabel60.Values.Text = "Veškeré poznámky aktuálního uživatele bude zkopírovány do jediného zkomprimovaného" & _
            " souboru." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Později nen" & _
            "í problém obnovit jednotlivé poznámky nebo dokonce všechny."
        Me.KryptonLabel62.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel62.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel62.Name = "KryptonLabel62"
        Me.KryptonLabel62.Size = New System.Drawing.Size(146, 29)
        Me.KryptonLabel62.TabIndex = 0
        Me.KryptonLabel62.Values.Text = "Vytvořit zálohu"
        Me.KryptonButton29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton29.Location = New System.Drawing.Point(660, 67)
        Me.KryptonButton29.Name = "KryptonButton29"
        Me.KryptonButton29.Size = New System.Drawing.Size(176, 25)
        Me.KryptonButton29.TabIndex = 0
        Me.KryptonButton29.TabStop = False
        Me.KryptonButton29.Values.Text = "Vytvořit zálohu"
        Me.KryptonLabel63.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel63.Location = New System.Drawing.Point(10, 10)
        Me.KryptonLabel63.Name = "KryptonLabel63"
        Me.KryptonLabel63.Size = New System.Drawing.Size(205, 29)
        Me.KryptonLabel63.TabIndex = 9
        Me.KryptonLabel63.Values.Text = "Zálohování poznámek"
        Me.TabSettings.Controls.Add(Me.PictureBox9)
        Me.TabSettings.Controls.Add(Me.panSetZměny)
        Me.TabSettings.Controls.Add(Me.KryptonGroup1)
        Me.TabSettings.Controls.Add(Me.KryptonLabel18)
        Me.TabSettings.Image = CType(resources.GetObject("TabSettings.Image"), System.Drawing.Image)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.Size = New System.Drawing.Size(860, 626)
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(603, 367)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(254, 256)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 24
        Me.PictureBox9.TabStop = False
        Me.panSetZměny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panSetZměny.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonBreadCrumb
        Me.panSetZměny.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ButtonListItem
        Me.panSetZměny.Location = New System.Drawing.Point(8, 254)
        Me.panSetZměny.Name = "panSetZměny"
        '
        'panSetZměny.Panel
        '
        Me.panSetZměny.Panel.Controls.Add(Me.btnSetSave)
        Me.panSetZměny.Panel.Controls.Add(Me.KryptonLabel24)
        Me.panSetZměny.Size = New System.Drawing.Size(843, 39)
        Me.panSetZměny.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panSetZměny.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panSetZměny.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidHorizontalMiddle
        Me.panSetZměny.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.panSetZměny.StateCommon.Border.Rounding = 4
        Me.panSetZměny.TabIndex = 14
        Me.btnSetSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetSave.Location = New System.Drawing.Point(722, 5)
        Me.btnSetSave.Name = "btnSetSave"
        Me.btnSetSave.Size = New System.Drawing.Size(112, 25)
        Me.btnSetSave.TabIndex = 15
        Me.btnSetSave.TabStop = False
        Me.btnSetSave.Values.Text = "Uložit změny"
        Me.btnSetSave.Visible = False
        Me.KryptonLabel24.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel24.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel24.Name = "KryptonLabel24"
        Me.KryptonLabel24.Size = New System.Drawing.Size(265, 29)
        Me.KryptonLabel24.TabIndex = 14
        Me.KryptonLabel24.Values.Text = "Stav nastavení: Žádné změny"
        Me.KryptonGroup1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup1.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonBreadCrumb
        Me.KryptonGroup1.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ButtonListItem
        Me.KryptonGroup1.Location = New System.Drawing.Point(8, 45)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        '
        'KryptonGroup1.Panel
        '
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel10)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonComboBox3)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel105)
        Me.KryptonGroup1.Panel.Controls.Add(Me.chbEfects)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel73)
        Me.KryptonGroup1.Panel.Controls.Add(Me.numOpacity)
        Me.KryptonGroup1.Panel.Controls.Add(Me.chbOnTop)
        Me.KryptonGroup1.Panel.Controls.Add(Me.chbHideToSysTray)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel19)
        Me.KryptonGroup1.Panel.Controls.Add(Me.chbInTask)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel21)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel22)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel23)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel20)
        Me.KryptonGroup1.Size = New System.Drawing.Size(843, 203)
        Me.KryptonGroup1.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup1.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup1.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidHorizontalMiddle
        Me.KryptonGroup1.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup1.StateCommon.Border.Rounding = 4
        Me.KryptonGroup1.TabIndex = 12
        Me.KryptonLabel10.Location = New System.Drawing.Point(309, 167)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(255, 20)
        Me.KryptonLabel10.TabIndex = 29
        Me.KryptonLabel10.Values.Text = "-Provedeno pouze u aktivovaného programu"
        Me.KryptonComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBox3.DropDownWidth = 137
        Me.KryptonComboBox3.Items.AddRange(New Object() {"Stav programu", "Editor poznámek", "Manažer poznámek", "Zálohování poznámek", "Nastavení programu", "O programu"})
        Me.KryptonComboBox3.Location = New System.Drawing.Point(166, 167)
        Me.KryptonComboBox3.Name = "KryptonComboBox3"
        Me.KryptonComboBox3.Size = New System.Drawing.Size(137, 21)
        Me.KryptonComboBox3.TabIndex = 28
        Me.KryptonLabel105.Location = New System.Drawing.Point(12, 168)
        Me.KryptonLabel105.Name = "KryptonLabel105"
        Me.KryptonLabel105.Size = New System.Drawing.Size(148, 20)
        Me.KryptonLabel105.TabIndex = 29
        Me.KryptonLabel105.Values.Text = "Spustit program s tabem:"
        Me.chbEfects.Checked = True
        Me.chbEfects.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbEfects.Location = New System.Drawing.Point(112, 142)
        Me.chbEfects.Name = "chbEfects"
        Me.chbEfects.Size = New System.Drawing.Size(368, 20)
        Me.chbEfects.TabIndex = 26
        Me.chbEfects.TabStop = False
        Me.chbEfects.Values.Text = "Zapnuto (v případě problémů s výkonem doporučeno vypnout)"
        Me.KryptonLabel73.Location = New System.Drawing.Point(12, 142)
        Me.KryptonLabel73.Name = "KryptonLabel73"
        Me.KryptonLabel73.Size = New System.Drawing.Size(94, 20)
        Me.KryptonLabel73.TabIndex = 25
        Me.KryptonLabel73.Values.Text = "Grafické efekty:"
        Me.numOpacity.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.TrackBarBreadCrumbActive
        Me.numOpacity.DrawBackground = True
        Me.numOpacity.Location = New System.Drawing.Point(141, 38)
        Me.numOpacity.Maximum = 100
        Me.numOpacity.Minimum = 25
        Me.numOpacity.Name = "numOpacity"
        Me.numOpacity.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.numOpacity.Size = New System.Drawing.Size(214, 20)
        Me.numOpacity.TabIndex = 24
        Me.numOpacity.TabStop = False
        Me.numOpacity.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        Me.numOpacity.Value = 100
        Me.chbOnTop.Location = New System.Drawing.Point(185, 64)
        Me.chbOnTop.Name = "chbOnTop"
        Me.chbOnTop.Size = New System.Drawing.Size(70, 20)
        Me.chbOnTop.TabIndex = 23
        Me.chbOnTop.TabStop = False
        Me.chbOnTop.Values.Text = "Zapnuto"
        Me.chbHideToSysTray.Location = New System.Drawing.Point(233, 116)
        Me.chbHideToSysTray.Name = "chbHideToSysTray"
        Me.chbHideToSysTray.Size = New System.Drawing.Size(70, 20)
        Me.chbHideToSysTray.TabIndex = 22
        Me.chbHideToSysTray.TabStop = False
        Me.chbHideToSysTray.Values.Text = "Zapnuto"
        Me.KryptonLabel19.Location = New System.Drawing.Point(12, 116)
        Me.KryptonLabel19.Name = "KryptonLabel19"
        Me.KryptonLabel19.Size = New System.Drawing.Size(215, 20)
        Me.KryptonLabel19.TabIndex = 21
        Me.KryptonLabel19.Values.Text = "Minimalizovat do oznamovací oblasti:"
        Me.chbInTask.Checked = True
        Me.chbInTask.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbInTask.Location = New System.Drawing.Point(189, 90)
        Me.chbInTask.Name = "chbInTask"
        Me.chbInTask.Size = New System.Drawing.Size(70, 20)
        Me.chbInTask.TabIndex = 20
        Me.chbInTask.TabStop = False
        Me.chbInTask.Values.Text = "Zapnuto"
        Me.KryptonLabel21.Location = New System.Drawing.Point(12, 90)
        Me.KryptonLabel21.Name = "KryptonLabel21"
        Me.KryptonLabel21.Size = New System.Drawing.Size(171, 20)
        Me.KryptonLabel21.TabIndex = 19
        Me.KryptonLabel21.Values.Text = "Zobrazení na hlavním panelu:"
        Me.KryptonLabel22.Location = New System.Drawing.Point(12, 64)
        Me.KryptonLabel22.Name = "KryptonLabel22"
        Me.KryptonLabel22.Size = New System.Drawing.Size(167, 20)
        Me.KryptonLabel22.TabIndex = 17
        Me.KryptonLabel22.Values.Text = "Zobrazení okna vždy nahoře:"
        Me.KryptonLabel23.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel23.Name = "KryptonLabel23"
        Me.KryptonLabel23.Size = New System.Drawing.Size(125, 20)
        Me.KryptonLabel23.TabIndex = 15
        Me.KryptonLabel23.Values.Text = "Neprůhlednost okna:"
        Me.KryptonLabel20.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel20.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel20.Name = "KryptonLabel20"
        Me.KryptonLabel20.Size = New System.Drawing.Size(142, 29)
        Me.KryptonLabel20.TabIndex = 13
        Me.KryptonLabel20.Values.Text = "Možnosti okna"
        Me.KryptonLabel18.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel18.Location = New System.Drawing.Point(10, 10)
        Me.KryptonLabel18.Name = "KryptonLabel18"
        Me.KryptonLabel18.Size = New System.Drawing.Size(191, 29)
        Me.KryptonLabel18.TabIndex = 10
        Me.KryptonLabel18.Values.Text = "Nastavení programu"
        Me.TabAbout.Controls.Add(Me.PanActZadávání)
        Me.TabAbout.Controls.Add(Me.KryptonGroup8)
        Me.TabAbout.Controls.Add(Me.KryptonGroup9)
        Me.TabAbout.Controls.Add(Me.KryptonLabel30)
        Me.TabAbout.Controls.Add(Me.KryptonGroup5)
        Me.TabAbout.Image = CType(resources.GetObject("TabAbout.Image"), System.Drawing.Image)
        Me.TabAbout.Name = "TabAbout"
        Me.TabAbout.Size = New System.Drawing.Size(860, 626)
        Me.PanActZadávání.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanActZadávání.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonBreadCrumb
        Me.PanActZadávání.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ButtonListItem
        Me.PanActZadávání.Location = New System.Drawing.Point(8, 344)
        Me.PanActZadávání.Name = "PanActZadávání"
        '
        'PanActZadávání.Panel
        '
        Me.PanActZadávání.Panel.Controls.Add(Me.tbActOverKlic)
        Me.PanActZadávání.Panel.Controls.Add(Me.tbActOverMail)
        Me.PanActZadávání.Panel.Controls.Add(Me.KryptonLabel8)
        Me.PanActZadávání.Panel.Controls.Add(Me.KryptonLabel6)
        Me.PanActZadávání.Panel.Controls.Add(Me.KryptonLabel5)
        Me.PanActZadávání.Panel.Controls.Add(Me.btnOverKlic)
        Me.PanActZadávání.Panel.Controls.Add(Me.lblActOverKlice)
        Me.PanActZadávání.Size = New System.Drawing.Size(843, 95)
        Me.PanActZadávání.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.PanActZadávání.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.PanActZadávání.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidHorizontalMiddle
        Me.PanActZadávání.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.PanActZadávání.StateCommon.Border.Rounding = 4
        Me.PanActZadávání.TabIndex = 10
        Me.tbActOverKlic.Location = New System.Drawing.Point(100, 64)
        Me.tbActOverKlic.Mask = "0000-0000-0000-0000"
        Me.tbActOverKlic.Name = "tbActOverKlic"
        Me.tbActOverKlic.Size = New System.Drawing.Size(130, 20)
        Me.tbActOverKlic.TabIndex = 4
        Me.tbActOverKlic.Text = "    -    -    -"
        Me.tbActOverMail.Location = New System.Drawing.Point(100, 38)
        Me.tbActOverMail.Name = "tbActOverMail"
        Me.tbActOverMail.Size = New System.Drawing.Size(130, 20)
    End Sub

End Class

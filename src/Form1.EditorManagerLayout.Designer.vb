Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        ToolTip1.SetToolTip(KryptonColorButton1, "Barva písma")
        KryptonColorButton1.Values.Image = CType(resources.GetObject("KryptonColorButton1.Values.Image"), System.Drawing.Image)
        KryptonColorButton1.Values.Text = ""
        KryptonNumericUpDown1.Location = New System.Drawing.Point(235, 22)
        KryptonNumericUpDown1.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        KryptonNumericUpDown1.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        KryptonNumericUpDown1.Name = "KryptonNumericUpDown1"
        KryptonNumericUpDown1.Size = New System.Drawing.Size(53, 22)
        KryptonNumericUpDown1.TabIndex = 8
        KryptonNumericUpDown1.TabStop = False
        KryptonNumericUpDown1.Value = New Decimal(New Integer() {4, 0, 0, 0})
        KryptonButton14.Location = New System.Drawing.Point(235, 49)
        KryptonButton14.Name = "KryptonButton14"
        KryptonButton14.Size = New System.Drawing.Size(25, 25)
        KryptonButton14.TabIndex = 9
        KryptonButton14.TabStop = False
        ToolTip1.SetToolTip(KryptonButton14, "Zvětšít")
        KryptonButton14.Values.Image = CType(resources.GetObject("KryptonButton14.Values.Image"), System.Drawing.Image)
        KryptonButton14.Values.Text = ""
        KryptonButton15.Location = New System.Drawing.Point(263, 49)
        KryptonButton15.Name = "KryptonButton15"
        KryptonButton15.Size = New System.Drawing.Size(25, 25)
        KryptonButton15.TabIndex = 10
        KryptonButton15.TabStop = False
        ToolTip1.SetToolTip(KryptonButton15, "Zmenšit")
        KryptonButton15.Values.Image = CType(resources.GetObject("KryptonButton15.Values.Image"), System.Drawing.Image)
        KryptonButton15.Values.Text = ""
        KryptonButton13.Location = New System.Drawing.Point(177, 21)
        KryptonButton13.Name = "KryptonButton13"
        KryptonButton13.Size = New System.Drawing.Size(55, 25)
        KryptonButton13.TabIndex = 6
        KryptonButton13.TabStop = False
        ToolTip1.SetToolTip(KryptonButton13, "Formát písma")
        KryptonButton13.Values.Image = CType(resources.GetObject("KryptonButton13.Values.Image"), System.Drawing.Image)
        KryptonButton13.Values.Text = ""
        KryptonButton10.Location = New System.Drawing.Point(119, 49)
        KryptonButton10.Name = "KryptonButton10"
        KryptonButton10.Size = New System.Drawing.Size(55, 25)
        KryptonButton10.TabIndex = 5
        KryptonButton10.TabStop = False
        ToolTip1.SetToolTip(KryptonButton10, "Zarovnat vpravo")
        KryptonButton10.Values.Image = CType(resources.GetObject("KryptonButton10.Values.Image"), System.Drawing.Image)
        KryptonButton10.Values.Text = ""
        KryptonButton11.Location = New System.Drawing.Point(119, 21)
        KryptonButton11.Name = "KryptonButton11"
        KryptonButton11.Size = New System.Drawing.Size(55, 25)
        KryptonButton11.TabIndex = 4
        KryptonButton11.TabStop = False
        ToolTip1.SetToolTip(KryptonButton11, "Podtržené (Ctrl+U)")
        KryptonButton11.Values.Image = CType(resources.GetObject("KryptonButton11.Values.Image"), System.Drawing.Image)
        KryptonButton11.Values.Text = ""
        KryptonButton8.Location = New System.Drawing.Point(61, 49)
        KryptonButton8.Name = "KryptonButton8"
        KryptonButton8.Size = New System.Drawing.Size(55, 25)
        KryptonButton8.TabIndex = 3
        KryptonButton8.TabStop = False
        ToolTip1.SetToolTip(KryptonButton8, "Zarovnat na střed")
        KryptonButton8.Values.Image = CType(resources.GetObject("KryptonButton8.Values.Image"), System.Drawing.Image)
        KryptonButton8.Values.Text = ""
        KryptonButton9.Location = New System.Drawing.Point(61, 21)
        KryptonButton9.Name = "KryptonButton9"
        KryptonButton9.Size = New System.Drawing.Size(55, 25)
        KryptonButton9.TabIndex = 2
        KryptonButton9.TabStop = False
        ToolTip1.SetToolTip(KryptonButton9, "Kurzíva (Ctrl+I)")
        KryptonButton9.Values.Image = CType(resources.GetObject("KryptonButton9.Values.Image"), System.Drawing.Image)
        KryptonButton9.Values.Text = ""
        KryptonButton6.Location = New System.Drawing.Point(3, 49)
        KryptonButton6.Name = "KryptonButton6"
        KryptonButton6.Size = New System.Drawing.Size(55, 25)
        KryptonButton6.TabIndex = 1
        KryptonButton6.TabStop = False
        ToolTip1.SetToolTip(KryptonButton6, "Zarovnat vlevo")
        KryptonButton6.Values.Image = CType(resources.GetObject("KryptonButton6.Values.Image"), System.Drawing.Image)
        KryptonButton6.Values.Text = ""
        KryptonButton7.Location = New System.Drawing.Point(3, 21)
        KryptonButton7.Name = "KryptonButton7"
        KryptonButton7.Size = New System.Drawing.Size(55, 25)
        KryptonButton7.TabIndex = 0
        KryptonButton7.TabStop = False
        ToolTip1.SetToolTip(KryptonButton7, "Tučné (Ctrl+B)")
        KryptonButton7.Values.Image = CType(resources.GetObject("KryptonButton7.Values.Image"), System.Drawing.Image)
        KryptonButton7.Values.Text = ""
        KryptonLabel38.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleSmallPanel
        KryptonLabel38.Location = New System.Drawing.Point(121, -1)
        KryptonLabel38.Name = "KryptonLabel38"
        KryptonLabel38.Size = New System.Drawing.Size(48, 26)
        KryptonLabel38.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        KryptonLabel38.TabIndex = 6
        KryptonLabel38.Values.Text = "Písmo"
        KryptonLabel75.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleSmallPanel
        KryptonLabel75.Location = New System.Drawing.Point(94, 187)
        KryptonLabel75.Name = "KryptonLabel75"
        KryptonLabel75.Size = New System.Drawing.Size(102, 26)
        KryptonLabel75.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        KryptonLabel75.TabIndex = 25
        KryptonLabel75.Values.Text = "Uložit nový styl"
        KryptonLabel40.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        KryptonLabel40.Location = New System.Drawing.Point(10, 10)
        KryptonLabel40.Name = "KryptonLabel40"
        KryptonLabel40.Size = New System.Drawing.Size(160, 29)
        KryptonLabel40.TabIndex = 14
        KryptonLabel40.Values.Text = "Editor poznámek"
        KryptonGroup11.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.FormMainLowProfile
        KryptonGroup11.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderPrimary
        KryptonGroup11.Location = New System.Drawing.Point(8, 45)
        KryptonGroup11.Name = "KryptonGroup11"
        KryptonGroup11.Panel.Controls.Add(Me.chbPřipíchnuté)
        KryptonGroup11.Panel.Controls.Add(Me.btnNeukládat)
        KryptonGroup11.Panel.Controls.Add(Me.btnUložit)
        KryptonGroup11.Panel.Controls.Add(Me.btnJump1)
        KryptonGroup11.Panel.Controls.Add(Me.btnJump3)
        KryptonGroup11.Panel.Controls.Add(Me.btnJump2)
        KryptonGroup11.Panel.Controls.Add(Me.btnJump5)
        KryptonGroup11.Panel.Controls.Add(Me.btnJump4)
        KryptonGroup11.Panel.Controls.Add(Me.btnJump7)
        KryptonGroup11.Panel.Controls.Add(Me.btnJump6)
        KryptonGroup11.Panel.Controls.Add(Me.cbPoznámka)
        KryptonGroup11.Panel.Controls.Add(Me.KryptonLabel36)
        KryptonGroup11.Panel.Controls.Add(Me.KryptonLabel35)
        KryptonGroup11.Panel.Controls.Add(Me.cbSkupina)
        KryptonGroup11.Panel.Controls.Add(Me.KryptonLabel37)
        KryptonGroup11.Panel.Controls.Add(Me.KryptonLabel65)
        KryptonGroup11.Size = New System.Drawing.Size(200, 349)
        KryptonGroup11.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup11.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup11.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.RoundedSmallVertical
        KryptonGroup11.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup11.StateCommon.Border.Rounding = 4
        KryptonGroup11.TabIndex = 0
        chbPřipíchnuté.Checked = True
        chbPřipíchnuté.Location = New System.Drawing.Point(176, 0)
        chbPřipíchnuté.Name = "chbPřipíchnuté"
        chbPřipíchnuté.Size = New System.Drawing.Size(20, 20)
        chbPřipíchnuté.TabIndex = 7
        chbPřipíchnuté.TabStop = False
        chbPřipíchnuté.Values.Image = CType(resources.GetObject("chbPřipíchnuté.Values.Image"), System.Drawing.Image)
        chbPřipíchnuté.Values.Text = ""
        btnNeukládat.Enabled = False
        btnNeukládat.Location = New System.Drawing.Point(4, 77)
        btnNeukládat.Name = "btnNeukládat"
        btnNeukládat.Size = New System.Drawing.Size(91, 25)
        btnNeukládat.TabIndex = 2
        btnNeukládat.TabStop = False
        btnNeukládat.Values.Text = "Nová pozn."
        btnUložit.Enabled = False
        btnUložit.Location = New System.Drawing.Point(99, 77)
        btnUložit.Name = "btnUložit"
        btnUložit.Size = New System.Drawing.Size(91, 25)
        btnUložit.TabIndex = 3
        btnUložit.TabStop = False
        btnUložit.Values.Text = "Uložit"
        btnJump1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnJump1.Enabled = False
        btnJump1.Location = New System.Drawing.Point(4, 128)
        btnJump1.Name = "btnJump1"
        btnJump1.Size = New System.Drawing.Size(187, 25)
        btnJump1.TabIndex = 4
        btnJump1.TabStop = False
        btnJump1.Values.Text = ""
        btnJump3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnJump3.Enabled = False
        btnJump3.Location = New System.Drawing.Point(4, 190)
        btnJump3.Name = "btnJump3"
        btnJump3.Size = New System.Drawing.Size(187, 25)
        btnJump3.TabIndex = 6
        btnJump3.TabStop = False
        btnJump3.Values.Text = ""
        btnJump2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnJump2.Enabled = False
        btnJump2.Location = New System.Drawing.Point(4, 159)
        btnJump2.Name = "btnJump2"
        btnJump2.Size = New System.Drawing.Size(187, 25)
        btnJump2.TabIndex = 5
        btnJump2.TabStop = False
        btnJump2.Values.Text = ""
        btnJump5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnJump5.Enabled = False
        btnJump5.Location = New System.Drawing.Point(4, 252)
        btnJump5.Name = "btnJump5"
        btnJump5.Size = New System.Drawing.Size(187, 25)
        btnJump5.TabIndex = 8
        btnJump5.TabStop = False
        btnJump5.Values.Text = ""
        btnJump4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnJump4.Enabled = False
        btnJump4.Location = New System.Drawing.Point(4, 221)
        btnJump4.Name = "btnJump4"
        btnJump4.Size = New System.Drawing.Size(187, 25)
        btnJump4.TabIndex = 7
        btnJump4.TabStop = False
        btnJump4.Values.Text = ""
        btnJump7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnJump7.Enabled = False
        btnJump7.Location = New System.Drawing.Point(4, 314)
        btnJump7.Name = "btnJump7"
        btnJump7.Size = New System.Drawing.Size(187, 25)
        btnJump7.TabIndex = 10
        btnJump7.TabStop = False
        btnJump7.Values.Text = ""
        btnJump6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnJump6.Enabled = False
        btnJump6.Location = New System.Drawing.Point(4, 283)
        btnJump6.Name = "btnJump6"
        btnJump6.Size = New System.Drawing.Size(187, 25)
        btnJump6.TabIndex = 9
        btnJump6.TabStop = False
        btnJump6.Values.Text = ""
        cbPoznámka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbPoznámka.DropDownWidth = 121
        cbPoznámka.Location = New System.Drawing.Point(69, 50)
        cbPoznámka.Name = "cbPoznámka"
        cbPoznámka.Size = New System.Drawing.Size(121, 21)
        cbPoznámka.TabIndex = 1
        cbPoznámka.TabStop = False
        KryptonLabel36.Location = New System.Drawing.Point(3, 51)
        KryptonLabel36.Name = "KryptonLabel36"
        KryptonLabel36.Size = New System.Drawing.Size(69, 20)
        KryptonLabel36.TabIndex = 5
        KryptonLabel36.Values.Text = "Poznámka:"
        KryptonLabel35.Location = New System.Drawing.Point(3, 25)
        KryptonLabel35.Name = "KryptonLabel35"
        KryptonLabel35.Size = New System.Drawing.Size(56, 20)
        KryptonLabel35.TabIndex = 4
        KryptonLabel35.Values.Text = "Skupina:"
        cbSkupina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbSkupina.DropDownWidth = 121
        cbSkupina.Location = New System.Drawing.Point(69, 25)
        cbSkupina.Name = "cbSkupina"
        cbSkupina.Size = New System.Drawing.Size(121, 21)
        cbSkupina.TabIndex = 0
        cbSkupina.TabStop = False
        KryptonLabel37.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleSmallPanel
        KryptonLabel37.Location = New System.Drawing.Point(34, -1)
        KryptonLabel37.Name = "KryptonLabel37"
        KryptonLabel37.Size = New System.Drawing.Size(129, 26)
        KryptonLabel37.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        KryptonLabel37.TabIndex = 6
        KryptonLabel37.Values.Text = "Otevřená poznámka"
        KryptonLabel65.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonLabel65.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleSmallPanel
        KryptonLabel65.Location = New System.Drawing.Point(27, 101)
        KryptonLabel65.Name = "KryptonLabel65"
        KryptonLabel65.Size = New System.Drawing.Size(143, 26)
        KryptonLabel65.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        KryptonLabel65.TabIndex = 20
        KryptonLabel65.Values.Text = "Připíchnuté poznámky"
        KryptonGroup10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup10.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.FormMainLowProfile
        KryptonGroup10.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderPrimary
        KryptonGroup10.Location = New System.Drawing.Point(8, 132)
        KryptonGroup10.Name = "KryptonGroup10"
        KryptonGroup10.Panel.Controls.Add(KryptonGroup23)
        KryptonGroup10.Panel.Controls.Add(panSave)
        KryptonGroup10.Panel.Controls.Add(rtBox)
        KryptonGroup10.Size = New System.Drawing.Size(843, 482)
        KryptonGroup10.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup10.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup10.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.RoundedSmallVertical
        KryptonGroup10.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup10.StateCommon.Border.Rounding = 4
        KryptonGroup10.TabIndex = 12
        KryptonGroup23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup23.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.FormMainLowProfile
        KryptonGroup23.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderPrimary
        KryptonGroup23.Location = New System.Drawing.Point(575, 4)
        KryptonGroup23.Name = "KryptonGroup23"
        KryptonGroup23.Panel.Controls.Add(Me.lblDetailZměněno)
        KryptonGroup23.Panel.Controls.Add(Me.lblDetailVelikost)
        KryptonGroup23.Panel.Controls.Add(Me.lblDetailZnaky)
        KryptonGroup23.Panel.Controls.Add(Me.KryptonLabel80)
        KryptonGroup23.Panel.Controls.Add(Me.KryptonButton39)
        KryptonGroup23.Panel.Controls.Add(Me.KryptonLabel77)
        KryptonGroup23.Panel.Controls.Add(Me.KryptonLabel78)
        KryptonGroup23.Panel.Controls.Add(Me.KryptonLabel79)
        KryptonGroup23.Size = New System.Drawing.Size(260, 99)
        KryptonGroup23.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup23.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup23.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.RoundedSmallVertical
        KryptonGroup23.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup23.StateCommon.Border.Rounding = 4
        KryptonGroup23.TabIndex = 15
        KryptonGroup23.Visible = False
        lblDetailZměněno.Location = New System.Drawing.Point(143, 69)
        lblDetailZměněno.Name = "lblDetailZměněno"
        lblDetailZměněno.Size = New System.Drawing.Size(26, 20)
        lblDetailZměněno.TabIndex = 13
        lblDetailZměněno.Values.Text = "-?-"
        lblDetailVelikost.Location = New System.Drawing.Point(143, 49)
        lblDetailVelikost.Name = "lblDetailVelikost"
        lblDetailVelikost.Size = New System.Drawing.Size(26, 20)
        lblDetailVelikost.TabIndex = 12
        lblDetailVelikost.Values.Text = "-?-"
        lblDetailZnaky.Location = New System.Drawing.Point(142, 28)
        lblDetailZnaky.Name = "lblDetailZnaky"
        lblDetailZnaky.Size = New System.Drawing.Size(26, 20)
        lblDetailZnaky.TabIndex = 11
        lblDetailZnaky.Values.Text = "-?-"
        KryptonLabel80.Location = New System.Drawing.Point(11, 69)
        KryptonLabel80.Name = "KryptonLabel80"
        KryptonLabel80.Size = New System.Drawing.Size(126, 20)
        KryptonLabel80.TabIndex = 10
        KryptonLabel80.Values.Text = "Naposledy upraveno:"
        KryptonButton39.Location = New System.Drawing.Point(227, 3)
        KryptonButton39.Name = "KryptonButton39"
        KryptonButton39.Size = New System.Drawing.Size(25, 25)
        KryptonButton39.TabIndex = 2
        KryptonButton39.Values.Text = "X"
        KryptonLabel77.Location = New System.Drawing.Point(11, 49)
        KryptonLabel77.Name = "KryptonLabel77"
        KryptonLabel77.Size = New System.Drawing.Size(105, 20)
        KryptonLabel77.TabIndex = 9
        KryptonLabel77.Values.Text = "Velikost souboru:"
        KryptonLabel78.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleSmallPanel
        KryptonLabel78.Location = New System.Drawing.Point(56, -1)
        KryptonLabel78.Name = "KryptonLabel78"
        KryptonLabel78.Size = New System.Drawing.Size(145, 26)
        KryptonLabel78.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        KryptonLabel78.TabIndex = 7
        KryptonLabel78.Values.Text = "Informace o poznámce"
        KryptonLabel79.Location = New System.Drawing.Point(11, 29)
        KryptonLabel79.Name = "KryptonLabel79"
        KryptonLabel79.Size = New System.Drawing.Size(79, 20)
        KryptonLabel79.TabIndex = 8
        KryptonLabel79.Values.Text = "Počet znaků:"
        panSave.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.FormMainLowProfile
        panSave.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderPrimary
        panSave.Location = New System.Drawing.Point(204, 3)
        panSave.Name = "panSave"
        panSave.Panel.Controls.Add(Me.KryptonButton16)
        panSave.Panel.Controls.Add(Me.KryptonButton21)
        panSave.Panel.Controls.Add(Me.txPozn)
        panSave.Panel.Controls.Add(Me.txSkup)
        panSave.Panel.Controls.Add(Me.KryptonLabel45)
        panSave.Panel.Controls.Add(Me.KryptonLabel44)
        panSave.Panel.Controls.Add(Me.KryptonLabel46)
        panSave.Size = New System.Drawing.Size(260, 118)
        panSave.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        panSave.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        panSave.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.RoundedSmallVertical
        panSave.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        panSave.StateCommon.Border.Rounding = 4
        panSave.TabIndex = 14
        panSave.Visible = False
        KryptonButton16.Location = New System.Drawing.Point(84, 81)
        KryptonButton16.Name = "KryptonButton16"
        KryptonButton16.Size = New System.Drawing.Size(75, 25)
        KryptonButton16.TabIndex = 13
        KryptonButton16.TabStop = False
        KryptonButton16.Values.Text = "Neukládat"
        KryptonButton21.Location = New System.Drawing.Point(165, 81)
        KryptonButton21.Name = "KryptonButton21"
        KryptonButton21.Size = New System.Drawing.Size(75, 25)
        KryptonButton21.TabIndex = 2
        KryptonButton21.Values.Text = "Uložit"
        txPozn.Location = New System.Drawing.Point(84, 55)
        txPozn.Name = "txPozn"
        txPozn.Size = New System.Drawing.Size(156, 20)
        txPozn.TabIndex = 1
        txSkup.Location = New System.Drawing.Point(84, 29)
        txSkup.Name = "txSkup"
        txSkup.Size = New System.Drawing.Size(156, 20)
        txSkup.TabIndex = 0
        KryptonLabel45.Location = New System.Drawing.Point(11, 55)
        KryptonLabel45.Name = "KryptonLabel45"
        KryptonLabel45.Size = New System.Drawing.Size(69, 20)
        KryptonLabel45.TabIndex = 9
        KryptonLabel45.Values.Text = "Poznámka:"
        KryptonLabel44.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleSmallPanel
        KryptonLabel44.Location = New System.Drawing.Point(53, -1)
        KryptonLabel44.Name = "KryptonLabel44"
        KryptonLabel44.Size = New System.Drawing.Size(151, 26)
        KryptonLabel44.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        KryptonLabel44.TabIndex = 7
        KryptonLabel44.Values.Text = "Uložení nové poznámky"
        KryptonLabel46.Location = New System.Drawing.Point(11, 29)
        KryptonLabel46.Name = "KryptonLabel46"
        KryptonLabel46.Size = New System.Drawing.Size(56, 20)
        KryptonLabel46.TabIndex = 8
        KryptonLabel46.Values.Text = "Skupina:"
        rtBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        rtBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        rtBox.ContextMenuStrip = Me.ContextMenuStrip1
        rtBox.HideSelection = False
        rtBox.Location = New System.Drawing.Point(0, 3)
        rtBox.Name = "rtBox"
        rtBox.ShowSelectionMargin = True
        rtBox.Size = New System.Drawing.Size(838, 475)
        rtBox.TabIndex = 0
        rtBox.Text = ""
        ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HotkeyToolStripMenuItem})
        MenuStrip1.Location = New System.Drawing.Point(348, 7)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New System.Drawing.Size(63, 24)
        MenuStrip1.TabIndex = 15
        MenuStrip1.Text = "MenuStrip1"
        MenuStrip1.Visible = False
        HotkeyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.CutToolStripMenuItem, Me.TiskToolStripMenuItem, Me.VpředToolStripMenuItem})
        HotkeyToolStripMenuItem.Name = "HotkeyToolStripMenuItem"
        HotkeyToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        HotkeyToolStripMenuItem.Text = "hotkey"
        CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        CopyToolStripMenuItem.ShortcutKeyDisplayString = ""
        CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        CopyToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        CopyToolStripMenuItem.Text = "tučné"
        PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        PasteToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        PasteToolStripMenuItem.Text = "kurzíva"
        CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        CutToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        CutToolStripMenuItem.Text = "podtrženo"
        TiskToolStripMenuItem.Name = "TiskToolStripMenuItem"
        TiskToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        TiskToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        TiskToolStripMenuItem.Text = "tisk"
        VpředToolStripMenuItem.Name = "VpředToolStripMenuItem"
        VpředToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        VpředToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        VpředToolStripMenuItem.Text = "vpřed"
        TabManager.Controls.Add(Me.KryptonGroup21)
        TabManager.Controls.Add(Me.KryptonGroup18)
        TabManager.Controls.Add(Me.KryptonGroup17)
        TabManager.Controls.Add(Me.KryptonLabel50)
        TabManager.Image = CType(resources.GetObject("TabManager.Image"), System.Drawing.Image)
        TabManager.Name = "TabManager"
        TabManager.Size = New System.Drawing.Size(860, 626)
        KryptonGroup21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup21.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.FormMainLowProfile
        KryptonGroup21.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderPrimary
        KryptonGroup21.Location = New System.Drawing.Point(8, 45)
        KryptonGroup21.Name = "KryptonGroup21"
        KryptonGroup21.Panel.Controls.Add(Me.KryptonButton34)
        KryptonGroup21.Panel.Controls.Add(Me.KryptonLabel64)
        KryptonGroup21.Size = New System.Drawing.Size(843, 38)
        KryptonGroup21.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup21.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup21.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.RoundedSmallVertical
        KryptonGroup21.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup21.StateCommon.Border.Rounding = 4
        KryptonGroup21.TabIndex = 16
        KryptonButton34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonButton34.Location = New System.Drawing.Point(715, 7)
        KryptonButton34.Name = "KryptonButton34"
        KryptonButton34.Size = New System.Drawing.Size(122, 25)
        KryptonButton34.TabIndex = 14
        KryptonButton34.TabStop = False
        KryptonButton34.Values.Text = "Vytvořit zálohu"
        KryptonLabel64.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        KryptonLabel64.Location = New System.Drawing.Point(3, 3)
        KryptonLabel64.Name = "KryptonLabel64"
        KryptonLabel64.Size = New System.Drawing.Size(464, 29)
        KryptonLabel64.TabIndex = 13
        KryptonLabel64.Values.ExtraText = "Před manipulací s poznámkami raději vytvořte zálohu"
        KryptonLabel64.Values.Text = "Upozornění:"
        KryptonGroup18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup18.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.FormMainLowProfile
        KryptonGroup18.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderPrimary
        KryptonGroup18.Location = New System.Drawing.Point(454, 89)
        KryptonGroup18.Name = "KryptonGroup18"
        KryptonGroup18.Panel.Controls.Add(Me.lbJumList)
        KryptonGroup18.Panel.Controls.Add(Me.KryptonLabel66)
        KryptonGroup18.Panel.Controls.Add(Me.KryptonButton33)
        KryptonGroup18.Panel.Controls.Add(Me.KryptonButton28)
        KryptonGroup18.Panel.Controls.Add(Me.lblJumpNáhled)
        KryptonGroup18.Panel.Controls.Add(Me.numJumlList)
        KryptonGroup18.Panel.Controls.Add(Me.KryptonLabel56)
        KryptonGroup18.Panel.Controls.Add(Me.KryptonLabel55)
        KryptonGroup18.Panel.Controls.Add(Me.KryptonLabel61)
        KryptonGroup18.Size = New System.Drawing.Size(397, 525)
        KryptonGroup18.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup18.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup18.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.RoundedSmallVertical
        KryptonGroup18.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup18.StateCommon.Border.Rounding = 4
        KryptonGroup18.TabIndex = 15
        lbJumList.AllowDrop = True
        lbJumList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        lbJumList.Location = New System.Drawing.Point(10, 64)
        lbJumList.Name = "lbJumList"
        lbJumList.Size = New System.Drawing.Size(200, 375)
        lbJumList.TabIndex = 0
        lbJumList.TabStop = False
        KryptonLabel66.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        KryptonLabel66.Location = New System.Drawing.Point(10, 445)
        KryptonLabel66.Name = "KryptonLabel66"
        KryptonLabel66.Size = New System.Drawing.Size(356, 68)
        KryptonLabel66.TabIndex = 22
        KryptonLabel66.Values.Text = resources.GetString("KryptonLabel66.Values.Text")
        KryptonButton33.Location = New System.Drawing.Point(216, 334)
        KryptonButton33.Name = "KryptonButton33"
        KryptonButton33.Size = New System.Drawing.Size(163, 25)
        KryptonButton33.TabIndex = 21
        KryptonButton33.TabStop = False
        KryptonButton33.Values.Text = "Uvolnění pozice"
        KryptonButton28.Location = New System.Drawing.Point(216, 304)
        KryptonButton28.Name = "KryptonButton28"
        KryptonButton28.Size = New System.Drawing.Size(163, 25)
        KryptonButton28.TabIndex = 20
        KryptonButton28.TabStop = False
        KryptonButton28.Values.Text = "Připojit / Připíchnout"
        lblJumpNáhled.Location = New System.Drawing.Point(216, 121)
        lblJumpNáhled.Name = "lblJumpNáhled"
        lblJumpNáhled.Size = New System.Drawing.Size(157, 132)
        lblJumpNáhled.TabIndex = 19
        lblJumpNáhled.Values.Text = "Náhled položek JumpListu:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6"
        numJumlList.Location = New System.Drawing.Point(268, 90)
        numJumlList.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        numJumlList.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        numJumlList.Name = "numJumlList"
        numJumlList.Size = New System.Drawing.Size(49, 22)
        numJumlList.TabIndex = 18
        numJumlList.TabStop = False
        numJumlList.Value = New Decimal(New Integer() {1, 0, 0, 0})
    End Sub

End Class

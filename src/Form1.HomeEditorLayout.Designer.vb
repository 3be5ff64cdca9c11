Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'POZNÁMKA: Následující postup je vyžadován pro Návrháře Windows Forms
    'Může být upraven pomocí Návrháře Windows Forms.  
    'Neupravovat v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.panAktual.Panel.Controls.Add(Me.KryptonLabel16)
        Me.panAktual.Panel.Controls.Add(Me.KryptonLabel3)
        Me.panAktual.Size = New System.Drawing.Size(846, 118)
        Me.panAktual.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panAktual.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panAktual.StateCommon.Back.ColorStyle = CType(32, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.panAktual.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.panAktual.StateCommon.Border.Rounding = 4
        Me.panAktual.TabIndex = 9
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 65)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'btnStáhnouNovouVerzi
        '
        Me.btnStáhnouNovouVerzi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStáhnouNovouVerzi.Location = New System.Drawing.Point(699, 86)
        Me.btnStáhnouNovouVerzi.Name = "btnStáhnouNovouVerzi"
        Me.btnStáhnouNovouVerzi.Size = New System.Drawing.Size(140, 25)
        Me.btnStáhnouNovouVerzi.TabIndex = 11
        Me.btnStáhnouNovouVerzi.TabStop = False
        Me.btnStáhnouNovouVerzi.Values.Text = "Stáhnout novější verzi"
        Me.btnStáhnouNovouVerzi.Visible = False
        '
        'lblWebVerze
        '
        Me.lblWebVerze.Location = New System.Drawing.Point(207, 64)
        Me.lblWebVerze.Name = "lblWebVerze"
        Me.lblWebVerze.Size = New System.Drawing.Size(72, 20)
        Me.lblWebVerze.TabIndex = 10
        Me.lblWebVerze.Values.Text = "zjišťuje se..."
        '
        'lblPcVerze
        '
        Me.lblPcVerze.Location = New System.Drawing.Point(207, 38)
        Me.lblPcVerze.Name = "lblPcVerze"
        Me.lblPcVerze.Size = New System.Drawing.Size(72, 20)
        Me.lblPcVerze.TabIndex = 9
        Me.lblPcVerze.Values.Text = "zjišťuje se..."
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.Location = New System.Drawing.Point(110, 64)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.Size = New System.Drawing.Size(102, 20)
        Me.KryptonLabel17.TabIndex = 8
        Me.KryptonLabel17.Values.Text = "Nejnovější verze:"
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.Location = New System.Drawing.Point(110, 38)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(101, 20)
        Me.KryptonLabel16.TabIndex = 7
        Me.KryptonLabel16.Values.Text = "Používaná verze: "
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.LabelStyle = CType(1, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel3.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(280, 29)
        Me.KryptonLabel3.TabIndex = 6
        Me.KryptonLabel3.Values.Text = "Kontrola nové verze programu"
        '
        'KryptonGroup2
        '
        Me.KryptonGroup2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup2.GroupBackStyle = CType(62, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroup2.GroupBorderStyle = CType(53, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonGroup2.Location = New System.Drawing.Point(8, 45)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        Me.KryptonGroup2.Size = New System.Drawing.Size(846, 160)
        Me.KryptonGroup2.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup2.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup2.StateCommon.Back.ColorStyle = CType(32, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonGroup2.StateCommon.Back.Image = CType(resources.GetObject("KryptonGroup2.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonGroup2.StateCommon.Back.ImageAlign = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.KryptonGroup2.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonGroup2.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.KryptonGroup2.StateCommon.Border.Rounding = 4
        Me.KryptonGroup2.TabIndex = 8
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = CType(1, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel1.Location = New System.Drawing.Point(10, 10)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(142, 29)
        Me.KryptonLabel1.TabIndex = 5
        Me.KryptonLabel1.Values.Text = "Stav programu"
        '
        'TabEditor
        '
        Me.TabEditor.Controls.Add(Me.KryptonGroup24)
        Me.TabEditor.Controls.Add(Me.KryptonGroup16)
        Me.TabEditor.Controls.Add(Me.KryptonGroup15)
        Me.TabEditor.Controls.Add(Me.KryptonGroup12)
        Me.TabEditor.Controls.Add(Me.KryptonGroup14)
        Me.TabEditor.Controls.Add(Me.panPísmo)
        Me.TabEditor.Controls.Add(Me.KryptonLabel40)
        Me.TabEditor.Controls.Add(Me.KryptonGroup11)
        Me.TabEditor.Controls.Add(Me.KryptonGroup10)
        Me.TabEditor.Controls.Add(Me.MenuStrip1)
        Me.TabEditor.Image = CType(resources.GetObject("TabEditor.Image"), System.Drawing.Image)
        Me.TabEditor.Name = "TabEditor"
        Me.TabEditor.Size = New System.Drawing.Size(860, 626)
        '
        'KryptonGroup24
        '
        Me.KryptonGroup24.GroupBackStyle = CType(62, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroup24.GroupBorderStyle = CType(53, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonGroup24.Location = New System.Drawing.Point(724, 3)
        Me.KryptonGroup24.Name = "KryptonGroup24"
        '
        'KryptonGroup24.Panel
        '
        Me.KryptonGroup24.Panel.Controls.Add(Me.KryptonCheckButton12)
        Me.KryptonGroup24.Panel.Controls.Add(Me.KryptonCheckButton1)
        Me.KryptonGroup24.Size = New System.Drawing.Size(127, 37)
        Me.KryptonGroup24.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup24.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup24.StateCommon.Back.ColorStyle = CType(32, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonGroup24.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.KryptonGroup24.StateCommon.Border.Rounding = 4
        Me.KryptonGroup24.TabIndex = 20
        '
        'KryptonCheckButton12
        '
        Me.KryptonCheckButton12.Location = New System.Drawing.Point(4, 4)
        Me.KryptonCheckButton12.Name = "KryptonCheckButton12"
        Me.KryptonCheckButton12.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton12.TabIndex = 19
        Me.KryptonCheckButton12.Values.Image = CType(resources.GetObject("KryptonCheckButton12.Values.Image"), System.Drawing.Image)
        Me.KryptonCheckButton12.Values.Text = ""
        '
        'KryptonCheckButton1
        '
        Me.KryptonCheckButton1.Location = New System.Drawing.Point(64, 4)
        Me.KryptonCheckButton1.Name = "KryptonCheckButton1"
        Me.KryptonCheckButton1.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton1.TabIndex = 0
        Me.KryptonCheckButton1.TabStop = False
        Me.KryptonCheckButton1.Values.Image = CType(resources.GetObject("KryptonCheckButton1.Values.Image"), System.Drawing.Image)
        Me.KryptonCheckButton1.Values.Text = ""
        '
        'KryptonGroup16
        '
        Me.KryptonGroup16.GroupBackStyle = CType(62, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroup16.GroupBorderStyle = CType(53, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonGroup16.Location = New System.Drawing.Point(214, 45)
        Me.KryptonGroup16.Name = "KryptonGroup16"
        '
        'KryptonGroup16.Panel
        '
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonButton19)
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonButton20)
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonButton17)
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonButton18)
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonLabel43)
        Me.KryptonGroup16.Size = New System.Drawing.Size(123, 81)
        Me.KryptonGroup16.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup16.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup16.StateCommon.Back.ColorStyle = CType(32, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonGroup16.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.KryptonGroup16.StateCommon.Border.Rounding = 4
        Me.KryptonGroup16.TabIndex = 1
        '
        'KryptonButton19
        '
        Me.KryptonButton19.Location = New System.Drawing.Point(61, 49)
        Me.KryptonButton19.Name = "KryptonButton19"
        Me.KryptonButton19.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton19.TabIndex = 3
        Me.KryptonButton19.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonButton19, "Uvolnit")
        Me.KryptonButton19.UseMnemonic = False
        Me.KryptonButton19.Values.Image = CType(resources.GetObject("KryptonButton19.Values.Image"), System.Drawing.Image)
        Me.KryptonButton19.Values.Text = ""
        '
        'KryptonButton20
        '
        Me.KryptonButton20.Location = New System.Drawing.Point(61, 21)
        Me.KryptonButton20.Name = "KryptonButton20"
        Me.KryptonButton20.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton20.TabIndex = 2
        Me.KryptonButton20.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonButton20, "Kopírovat (Ctrl+C)")
        Me.KryptonButton20.Values.Image = CType(resources.GetObject("KryptonButton20.Values.Image"), System.Drawing.Image)
        Me.KryptonButton20.Values.Text = ""
        '
        'KryptonButton17
        '
        Me.KryptonButton17.Location = New System.Drawing.Point(3, 49)
        Me.KryptonButton17.Name = "KryptonButton17"
        Me.KryptonButton17.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton17.TabIndex = 1
        Me.KryptonButton17.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonButton17, "Vyjmout (Ctrl+X)")
        Me.KryptonButton17.Values.Image = CType(resources.GetObject("KryptonButton17.Values.Image"), System.Drawing.Image)
        Me.KryptonButton17.Values.Text = ""
        '
        'KryptonButton18
        '
        Me.KryptonButton18.Location = New System.Drawing.Point(3, 21)
        Me.KryptonButton18.Name = "KryptonButton18"
        Me.KryptonButton18.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton18.TabIndex = 0
        Me.KryptonButton18.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonButton18, "Vložit (Ctrl+V)")
        Me.KryptonButton18.Values.Image = CType(resources.GetObject("KryptonButton18.Values.Image"), System.Drawing.Image)
        Me.KryptonButton18.Values.Text = ""
        '
        'KryptonLabel43
        '
        Me.KryptonLabel43.LabelStyle = CType(6, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel43.Location = New System.Drawing.Point(27, -1)
        Me.KryptonLabel43.Name = "KryptonLabel43"
        Me.KryptonLabel43.Size = New System.Drawing.Size(65, 26)
        Me.KryptonLabel43.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel43.TabIndex = 6
        Me.KryptonLabel43.Values.Text = "Schránka"
        '
        'KryptonGroup15
        '
        Me.KryptonGroup15.GroupBackStyle = CType(62, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroup15.GroupBorderStyle = CType(53, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonGroup15.Location = New System.Drawing.Point(786, 45)
        Me.KryptonGroup15.Name = "KryptonGroup15"
        '
        'KryptonGroup15.Panel
        '
        Me.KryptonGroup15.Panel.Controls.Add(Me.KryptonDropButton4)
        Me.KryptonGroup15.Panel.Controls.Add(Me.KryptonDropButton3)
        Me.KryptonGroup15.Panel.Controls.Add(Me.KryptonLabel42)
        Me.KryptonGroup15.Size = New System.Drawing.Size(65, 81)
        Me.KryptonGroup15.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup15.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup15.StateCommon.Back.ColorStyle = CType(32, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonGroup15.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.KryptonGroup15.StateCommon.Border.Rounding = 4
        Me.KryptonGroup15.TabIndex = 18
        '
        'KryptonDropButton4
        '
        Me.KryptonDropButton4.KryptonContextMenu = Me.cmVložitSymbol
        Me.KryptonDropButton4.Location = New System.Drawing.Point(3, 49)
        Me.KryptonDropButton4.Name = "KryptonDropButton4"
        Me.KryptonDropButton4.Size = New System.Drawing.Size(55, 25)
        Me.KryptonDropButton4.Splitter = False
        Me.KryptonDropButton4.TabIndex = 1
        Me.KryptonDropButton4.TabStop = False
        Me.KryptonDropButton4.Values.Image = CType(resources.GetObject("KryptonDropButton4.Values.Image"), System.Drawing.Image)
        Me.KryptonDropButton4.Values.Text = ""
        '
        'cmVložitSymbol
        '
        Me.cmVložitSymbol.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading3, Me.KryptonContextMenuImageSelect1, Me.KryptonContextMenuHeading4, Me.KryptonContextMenuImageSelect2})
        '
        'KryptonContextMenuHeading3
        '
        Me.KryptonContextMenuHeading3.ExtraText = ""
        Me.KryptonContextMenuHeading3.Text = "Vložit malý symbol"
        '
        'KryptonContextMenuImageSelect1
        '
        Me.KryptonContextMenuImageSelect1.ImageIndexEnd = 34
        Me.KryptonContextMenuImageSelect1.ImageList = Me.ImageList1
        Me.KryptonContextMenuImageSelect1.LineItems = 7
        Me.KryptonContextMenuImageSelect1.Padding = New System.Windows.Forms.Padding(3)
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "001.png")
        Me.ImageList1.Images.SetKeyName(1, "002.png")
        Me.ImageList1.Images.SetKeyName(2, "003.png")
        Me.ImageList1.Images.SetKeyName(3, "004.png")
        Me.ImageList1.Images.SetKeyName(4, "005.png")
        Me.ImageList1.Images.SetKeyName(5, "006.png")
        Me.ImageList1.Images.SetKeyName(6, "007.png")
        Me.ImageList1.Images.SetKeyName(7, "101.png")
        Me.ImageList1.Images.SetKeyName(8, "102.png")
        Me.ImageList1.Images.SetKeyName(9, "103.png")
        Me.ImageList1.Images.SetKeyName(10, "104.png")
        Me.ImageList1.Images.SetKeyName(11, "105.png")
        Me.ImageList1.Images.SetKeyName(12, "106.png")
        Me.ImageList1.Images.SetKeyName(13, "107.png")
        Me.ImageList1.Images.SetKeyName(14, "201.png")
        Me.ImageList1.Images.SetKeyName(15, "202.png")
        Me.ImageList1.Images.SetKeyName(16, "203.png")
        Me.ImageList1.Images.SetKeyName(17, "204.png")
        Me.ImageList1.Images.SetKeyName(18, "205.png")
        Me.ImageList1.Images.SetKeyName(19, "206.png")
        Me.ImageList1.Images.SetKeyName(20, "207.png")
        Me.ImageList1.Images.SetKeyName(21, "301.png")
        Me.ImageList1.Images.SetKeyName(22, "302.png")
        Me.ImageList1.Images.SetKeyName(23, "303.png")
        Me.ImageList1.Images.SetKeyName(24, "304.png")
        Me.ImageList1.Images.SetKeyName(25, "305.png")
        Me.ImageList1.Images.SetKeyName(26, "306.png")
        Me.ImageList1.Images.SetKeyName(27, "307.png")
        Me.ImageList1.Images.SetKeyName(28, "401.png")
        Me.ImageList1.Images.SetKeyName(29, "402.png")
        Me.ImageList1.Images.SetKeyName(30, "403.png")
        Me.ImageList1.Images.SetKeyName(31, "404.png")
        Me.ImageList1.Images.SetKeyName(32, "405.png")
        Me.ImageList1.Images.SetKeyName(33, "406.png")
        Me.ImageList1.Images.SetKeyName(34, "407.png")
        '
        'KryptonContextMenuHeading4
        '
        Me.KryptonContextMenuHeading4.ExtraText = ""
        Me.KryptonContextMenuHeading4.Text = "Vložit velký symbol"
        '
        'KryptonContextMenuImageSelect2
        '
        Me.KryptonContextMenuImageSelect2.ImageIndexEnd = 34
        Me.KryptonContextMenuImageSelect2.ImageList = Me.ImageList2
        Me.KryptonContextMenuImageSelect2.LineItems = 7
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "001.png")
        Me.ImageList2.Images.SetKeyName(1, "002.png")
        Me.ImageList2.Images.SetKeyName(2, "003.png")
        Me.ImageList2.Images.SetKeyName(3, "004.png")
        Me.ImageList2.Images.SetKeyName(4, "005.png")
        Me.ImageList2.Images.SetKeyName(5, "006.png")
        Me.ImageList2.Images.SetKeyName(6, "007.png")
        Me.ImageList2.Images.SetKeyName(7, "101.png")
        Me.ImageList2.Images.SetKeyName(8, "102.png")
        Me.ImageList2.Images.SetKeyName(9, "103.png")
        Me.ImageList2.Images.SetKeyName(10, "104.png")
        Me.ImageList2.Images.SetKeyName(11, "105.png")
        Me.ImageList2.Images.SetKeyName(12, "106.png")
        Me.ImageList2.Images.SetKeyName(13, "107.png")
        Me.ImageList2.Images.SetKeyName(14, "201.png")
        Me.ImageList2.Images.SetKeyName(15, "202.png")
        Me.ImageList2.Images.SetKeyName(16, "203.png")
        Me.ImageList2.Images.SetKeyName(17, "204.png")
        Me.ImageList2.Images.SetKeyName(18, "205.png")
        Me.ImageList2.Images.SetKeyName(19, "206.png")
        Me.ImageList2.Images.SetKeyName(20, "207.png")
        Me.ImageList2.Images.SetKeyName(21, "301.png")
        Me.ImageList2.Images.SetKeyName(22, "302.png")
        Me.ImageList2.Images.SetKeyName(23, "303.png")
        Me.ImageList2.Images.SetKeyName(24, "304.png")
        Me.ImageList2.Images.SetKeyName(25, "305.png")
        Me.ImageList2.Images.SetKeyName(26, "306.png")
        Me.ImageList2.Images.SetKeyName(27, "307.png")
        Me.ImageList2.Images.SetKeyName(28, "401.png")
        Me.ImageList2.Images.SetKeyName(29, "402.png")
        Me.ImageList2.Images.SetKeyName(30, "403.png")
        Me.ImageList2.Images.SetKeyName(31, "404.png")
        Me.ImageList2.Images.SetKeyName(32, "405.png")
        Me.ImageList2.Images.SetKeyName(33, "406.png")
        Me.ImageList2.Images.SetKeyName(34, "407.png")
        '
        'KryptonDropButton3
        '
        Me.KryptonDropButton3.KryptonContextMenu = Me.cmVložitČas
        Me.KryptonDropButton3.Location = New System.Drawing.Point(3, 21)
        Me.KryptonDropButton3.Name = "KryptonDropButton3"
        Me.KryptonDropButton3.Size = New System.Drawing.Size(55, 25)
        Me.KryptonDropButton3.Splitter = False
        Me.KryptonDropButton3.TabIndex = 0
        Me.KryptonDropButton3.TabStop = False
        Me.KryptonDropButton3.Values.Image = CType(resources.GetObject("KryptonDropButton3.Values.Image"), System.Drawing.Image)
        Me.KryptonDropButton3.Values.Text = ""
        '
        'cmVložitČas
        '
        Me.cmVložitČas.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading2, Me.KryptonContextMenuItems2})
        '
        'KryptonContextMenuHeading2
        '
        Me.KryptonContextMenuHeading2.ExtraText = ""
        Me.KryptonContextMenuHeading2.Text = "Vložit"
        '
        'KryptonContextMenuItems2
        '
        Me.KryptonContextMenuItems2.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiVložitDatum, Me.cmiVložitCas, Me.cmiVložitDatumČas, Me.KryptonContextMenuSeparator3, Me.cmiVložitZáhlaví})
        '
        'cmiVložitDatum
        '
        Me.cmiVložitDatum.Text = "Datum"
        '
        'cmiVložitCas
        '
        Me.cmiVložitCas.Text = "Čas"
        '
        'cmiVložitDatumČas
        '
        Me.cmiVložitDatumČas.Text = "Datum a čas"
        '
        'cmiVložitZáhlaví
        '
        Me.cmiVložitZáhlaví.Text = "Záhlaví deníčku"
        '
        'KryptonLabel42
        '
        Me.KryptonLabel42.LabelStyle = CType(6, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel42.Location = New System.Drawing.Point(7, -1)
        Me.KryptonLabel42.Name = "KryptonLabel42"
        Me.KryptonLabel42.Size = New System.Drawing.Size(46, 26)
        Me.KryptonLabel42.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel42.TabIndex = 6
        Me.KryptonLabel42.Values.Text = "Vložit"
        '
        'KryptonGroup12
        '
        Me.KryptonGroup12.GroupBackStyle = CType(62, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroup12.GroupBorderStyle = CType(53, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonGroup12.Location = New System.Drawing.Point(343, 45)
        Me.KryptonGroup12.Name = "KryptonGroup12"
        '
        'KryptonGroup12.Panel
        '
        Me.KryptonGroup12.Panel.Controls.Add(Me.KryptonButton5)
        Me.KryptonGroup12.Panel.Controls.Add(Me.KryptonButton4)
        Me.KryptonGroup12.Panel.Controls.Add(Me.KryptonLabel41)
        Me.KryptonGroup12.Size = New System.Drawing.Size(65, 81)
        Me.KryptonGroup12.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup12.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup12.StateCommon.Back.ColorStyle = CType(32, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonGroup12.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.KryptonGroup12.StateCommon.Border.Rounding = 4
        Me.KryptonGroup12.TabIndex = 15
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Location = New System.Drawing.Point(3, 49)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton5.TabIndex = 1
        Me.KryptonButton5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonButton5, "Vpřed (Ctrl+Shift+Z)")
        Me.KryptonButton5.Values.Image = CType(resources.GetObject("KryptonButton5.Values.Image"), System.Drawing.Image)
        Me.KryptonButton5.Values.Text = ""
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Location = New System.Drawing.Point(3, 21)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton4.TabIndex = 0
        Me.KryptonButton4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonButton4, "Zpět (Ctrl+Z)")
        Me.KryptonButton4.Values.Image = CType(resources.GetObject("KryptonButton4.Values.Image"), System.Drawing.Image)
        Me.KryptonButton4.Values.Text = ""
        '
        'KryptonLabel41
        '
        Me.KryptonLabel41.LabelStyle = CType(6, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel41.Location = New System.Drawing.Point(10, -1)
        Me.KryptonLabel41.Name = "KryptonLabel41"
        Me.KryptonLabel41.Size = New System.Drawing.Size(40, 26)
        Me.KryptonLabel41.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel41.TabIndex = 6
        Me.KryptonLabel41.Values.Text = "Krok"
        '
        'KryptonGroup14
        '
        Me.KryptonGroup14.GroupBackStyle = CType(62, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroup14.GroupBorderStyle = CType(53, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonGroup14.Location = New System.Drawing.Point(715, 45)
        Me.KryptonGroup14.Name = "KryptonGroup14"
        '
        'KryptonGroup14.Panel
        '
        Me.KryptonGroup14.Panel.Controls.Add(Me.KryptonButton12)
        Me.KryptonGroup14.Panel.Controls.Add(Me.KryptonDropButton1)
        Me.KryptonGroup14.Panel.Controls.Add(Me.KryptonLabel39)
        Me.KryptonGroup14.Size = New System.Drawing.Size(65, 81)
        Me.KryptonGroup14.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup14.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup14.StateCommon.Back.ColorStyle = CType(32, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonGroup14.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.KryptonGroup14.StateCommon.Border.Rounding = 4
        Me.KryptonGroup14.TabIndex = 17
        '
        'KryptonButton12
        '
        Me.KryptonButton12.Location = New System.Drawing.Point(3, 49)
        Me.KryptonButton12.Name = "KryptonButton12"
        Me.KryptonButton12.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton12.TabIndex = 1
        Me.KryptonButton12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonButton12, "Tisk (Ctrl+P)")
        Me.KryptonButton12.Values.Image = CType(resources.GetObject("KryptonButton12.Values.Image"), System.Drawing.Image)
        Me.KryptonButton12.Values.Text = ""
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.KryptonContextMenu = Me.cmTisk
        Me.KryptonDropButton1.Location = New System.Drawing.Point(3, 21)
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.Size = New System.Drawing.Size(55, 25)
        Me.KryptonDropButton1.Splitter = False
        Me.KryptonDropButton1.TabIndex = 0
        Me.KryptonDropButton1.TabStop = False
        Me.KryptonDropButton1.Values.Image = CType(resources.GetObject("KryptonDropButton1.Values.Image"), System.Drawing.Image)
        Me.KryptonDropButton1.Values.Text = ""
        '
        'cmTisk
        '
        Me.cmTisk.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading1, Me.KryptonContextMenuItems1})
        '
        'KryptonContextMenuHeading1
        '
        Me.KryptonContextMenuHeading1.ExtraText = ""
        Me.KryptonContextMenuHeading1.Text = "Možnosti tisku"
        '
        'KryptonContextMenuItems1
        '
        Me.KryptonContextMenuItems1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1, Me.KryptonContextMenuItem2})
        '
        'KryptonContextMenuItem1
        '
        Me.KryptonContextMenuItem1.Text = "Vzhled stránky"
        '
        'KryptonContextMenuItem2
        '
        Me.KryptonContextMenuItem2.Text = "Náhled stránky"
        '
        'KryptonLabel39
        '
        Me.KryptonLabel39.LabelStyle = CType(6, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel39.Location = New System.Drawing.Point(12, -1)
        Me.KryptonLabel39.Name = "KryptonLabel39"
        Me.KryptonLabel39.Size = New System.Drawing.Size(36, 26)
        Me.KryptonLabel39.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel39.TabIndex = 6
        Me.KryptonLabel39.Values.Text = "Tisk"
        '
        'panPísmo
        '
        Me.panPísmo.GroupBackStyle = CType(62, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.panPísmo.GroupBorderStyle = CType(53, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.panPísmo.Location = New System.Drawing.Point(414, 45)
        Me.panPísmo.Name = "panPísmo"
        '
        'panPísmo.Panel
        '
        Me.panPísmo.Panel.Controls.Add(Me.KryptonLinkLabel1)
        Me.panPísmo.Panel.Controls.Add(Me.numStyl)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonLabel76)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton11)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonGroup13)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton10)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton9)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton8)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton7)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton6)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton5)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton4)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton3)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonCheckButton2)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonLabel74)
        Me.panPísmo.Panel.Controls.Add(Me.chbPísmoExtended)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonColorButton1)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonNumericUpDown1)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton14)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton15)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton13)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton10)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton11)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton8)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton9)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton6)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonButton7)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonLabel38)
        Me.panPísmo.Panel.Controls.Add(Me.KryptonLabel75)
        Me.panPísmo.Size = New System.Drawing.Size(295, 81)
        Me.panPísmo.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panPísmo.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panPísmo.StateCommon.Back.ColorStyle = CType(32, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.panPísmo.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.panPísmo.StateCommon.Border.Rounding = 4
        Me.panPísmo.TabIndex = 16
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(256, 82)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(32, 20)
        Me.KryptonLinkLabel1.TabIndex = 28
        Me.KryptonLinkLabel1.Values.Text = "Info"
        '
        'numStyl
        '
        Me.numStyl.Location = New System.Drawing.Point(173, 210)
        Me.numStyl.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numStyl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numStyl.Name = "numStyl"
        Me.numStyl.Size = New System.Drawing.Size(50, 22)
        Me.numStyl.TabIndex = 27
        Me.numStyl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KryptonLabel76
        '
        Me.KryptonLabel76.Location = New System.Drawing.Point(5, 210)
        Me.KryptonLabel76.Name = "KryptonLabel76"
        Me.KryptonLabel76.Size = New System.Drawing.Size(169, 20)
        Me.KryptonLabel76.TabIndex = 14
        Me.KryptonLabel76.Values.Text = "Uložit nový styl jako styl číslo"
        '
        'KryptonCheckButton11
        '
        Me.KryptonCheckButton11.Location = New System.Drawing.Point(229, 208)
        Me.KryptonCheckButton11.Name = "KryptonCheckButton11"
        Me.KryptonCheckButton11.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton11.TabIndex = 26
        Me.KryptonCheckButton11.TabStop = False
        Me.KryptonCheckButton11.Values.Text = "Uložit"
        '
        'KryptonGroup13
        '
        Me.KryptonGroup13.Location = New System.Drawing.Point(180, 103)
        Me.KryptonGroup13.Name = "KryptonGroup13"
        '
        'KryptonGroup13.Panel
        '
        Me.KryptonGroup13.Panel.Controls.Add(Me.lblNáhledStylu)
        Me.KryptonGroup13.Size = New System.Drawing.Size(105, 81)
        Me.KryptonGroup13.TabIndex = 24
        '
        'lblNáhledStylu
        '
        Me.lblNáhledStylu.AutoSize = False
        Me.lblNáhledStylu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNáhledStylu.Location = New System.Drawing.Point(0, 0)
        Me.lblNáhledStylu.Name = "lblNáhledStylu"
        Me.lblNáhledStylu.Size = New System.Drawing.Size(103, 79)
        Me.lblNáhledStylu.StateCommon.ShortText.Color1 = System.Drawing.Color.Black
        Me.lblNáhledStylu.StateCommon.ShortText.TextH = CType(0, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.lblNáhledStylu.TabIndex = 22
        Me.lblNáhledStylu.Values.Text = "AaBb3"
        '
        'KryptonCheckButton10
        '
        Me.KryptonCheckButton10.Location = New System.Drawing.Point(119, 159)
        Me.KryptonCheckButton10.Name = "KryptonCheckButton10"
        Me.KryptonCheckButton10.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton10.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton10.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton10.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton10.TabIndex = 21
        Me.KryptonCheckButton10.TabStop = False
        Me.KryptonCheckButton10.Values.Text = "9"
        '
        'KryptonCheckButton9
        '
        Me.KryptonCheckButton9.Location = New System.Drawing.Point(119, 131)
        Me.KryptonCheckButton9.Name = "KryptonCheckButton9"
        Me.KryptonCheckButton9.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton9.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton9.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton9.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton9.TabIndex = 20
        Me.KryptonCheckButton9.TabStop = False
        Me.KryptonCheckButton9.Values.Text = "6"
        '
        'KryptonCheckButton8
        '
        Me.KryptonCheckButton8.Location = New System.Drawing.Point(119, 103)
        Me.KryptonCheckButton8.Name = "KryptonCheckButton8"
        Me.KryptonCheckButton8.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton8.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton8.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton8.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton8.TabIndex = 19
        Me.KryptonCheckButton8.TabStop = False
        Me.KryptonCheckButton8.Values.Text = "3"
        '
        'KryptonCheckButton7
        '
        Me.KryptonCheckButton7.Location = New System.Drawing.Point(61, 159)
        Me.KryptonCheckButton7.Name = "KryptonCheckButton7"
        Me.KryptonCheckButton7.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton7.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton7.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton7.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton7.TabIndex = 18
        Me.KryptonCheckButton7.TabStop = False
        Me.KryptonCheckButton7.Values.Text = "8"
        '
        'KryptonCheckButton6
        '
        Me.KryptonCheckButton6.Location = New System.Drawing.Point(61, 131)
        Me.KryptonCheckButton6.Name = "KryptonCheckButton6"
        Me.KryptonCheckButton6.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton6.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton6.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton6.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton6.TabIndex = 17
        Me.KryptonCheckButton6.TabStop = False
        Me.KryptonCheckButton6.Values.Text = "5"
        '
        'KryptonCheckButton5
        '
        Me.KryptonCheckButton5.Location = New System.Drawing.Point(61, 103)
        Me.KryptonCheckButton5.Name = "KryptonCheckButton5"
        Me.KryptonCheckButton5.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton5.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton5.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton5.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton5.TabIndex = 16
        Me.KryptonCheckButton5.TabStop = False
        Me.KryptonCheckButton5.Values.Text = "2"
        '
        'KryptonCheckButton4
        '
        Me.KryptonCheckButton4.Location = New System.Drawing.Point(3, 159)
        Me.KryptonCheckButton4.Name = "KryptonCheckButton4"
        Me.KryptonCheckButton4.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton4.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton4.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton4.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton4.TabIndex = 15
        Me.KryptonCheckButton4.TabStop = False
        Me.KryptonCheckButton4.Values.Text = "7"
        '
        'KryptonCheckButton3
        '
        Me.KryptonCheckButton3.Location = New System.Drawing.Point(3, 131)
        Me.KryptonCheckButton3.Name = "KryptonCheckButton3"
        Me.KryptonCheckButton3.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton3.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton3.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton3.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton3.TabIndex = 14
        Me.KryptonCheckButton3.TabStop = False
        Me.KryptonCheckButton3.Values.Text = "4"
        '
        'KryptonCheckButton2
        '
        Me.KryptonCheckButton2.Location = New System.Drawing.Point(3, 103)
        Me.KryptonCheckButton2.Name = "KryptonCheckButton2"
        Me.KryptonCheckButton2.Size = New System.Drawing.Size(55, 25)
        Me.KryptonCheckButton2.StateCommon.Back.Image = CType(resources.GetObject("KryptonCheckButton2.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonCheckButton2.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonCheckButton2.TabIndex = 13
        Me.KryptonCheckButton2.TabStop = False
        Me.KryptonCheckButton2.Values.Text = "1"
        '
        'KryptonLabel74
        '
        Me.KryptonLabel74.LabelStyle = CType(6, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel74.Location = New System.Drawing.Point(66, 80)
        Me.KryptonLabel74.Name = "KryptonLabel74"
        Me.KryptonLabel74.Size = New System.Drawing.Size(158, 26)
        Me.KryptonLabel74.StateCommon.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.KryptonLabel74.TabIndex = 12
        Me.KryptonLabel74.Values.Text = "Vlastní styly formátování"
        '
        'chbPísmoExtended
        '
        Me.chbPísmoExtended.Location = New System.Drawing.Point(271, 0)
        Me.chbPísmoExtended.Name = "chbPísmoExtended"
        Me.chbPísmoExtended.Size = New System.Drawing.Size(20, 20)
        Me.chbPísmoExtended.TabIndex = 11
        Me.chbPísmoExtended.TabStop = False
        Me.chbPísmoExtended.Values.Image = CType(resources.GetObject("chbPísmoExtended.Values.Image"), System.Drawing.Image)
        Me.chbPísmoExtended.Values.Text = ""
        '
        'KryptonColorButton1
        '
        Me.KryptonColorButton1.Location = New System.Drawing.Point(177, 49)
        Me.KryptonColorButton1.Name = "KryptonColorButton1"
        Me.KryptonColorButton1.Size = New System.Drawing.Size(55, 25)
        Me.KryptonColorButton1.Splitter = False
        Me.KryptonColorButton1.TabIndex = 7
        Me.KryptonColorButton1.TabStop = False
    End Sub
End Class

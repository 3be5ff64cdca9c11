Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl
        Me.TabHome = New DevExpress.XtraTab.XtraTabPage
        Me.KryptonGroup22 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.KryptonLabel72 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton37 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroup4 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.lblStatSkupin = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.kryptonlabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblStatPozn = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel67 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblStatLastStart = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblStatSumStart = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel32 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel33 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel34 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton36 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel71 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel70 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel68 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel69 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.panAktiv = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnAktivovat = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblStavAktivace = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.panAktual = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnStáhnouNovouVerzi = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblWebVerze = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblPcVerze = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.TabEditor = New DevExpress.XtraTab.XtraTabPage
        Me.KryptonGroup24 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonCheckButton12 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonCheckButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonGroup16 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton19 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton20 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton17 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton18 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel43 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup15 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonDropButton4 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton
        Me.cmVložitSymbol = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu
        Me.KryptonContextMenuHeading3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
        Me.KryptonContextMenuImageSelect1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.KryptonContextMenuHeading4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
        Me.KryptonContextMenuImageSelect2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.KryptonDropButton3 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton
        Me.cmVložitČas = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu
        Me.KryptonContextMenuHeading2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
        Me.KryptonContextMenuItems2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.cmiVložitDatum = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmiVložitCas = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmiVložitDatumČas = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonContextMenuSeparator3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
        Me.cmiVložitZáhlaví = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonLabel42 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup12 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel41 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup14 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton12 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton
        Me.cmTisk = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu
        Me.KryptonContextMenuHeading1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonLabel39 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.panPísmo = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.numStyl = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel76 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonCheckButton11 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroup13 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.lblNáhledStylu = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonCheckButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel74 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.chbPísmoExtended = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonColorButton1 = New ComponentFactory.Krypton.Toolkit.KryptonColorButton
        Me.KryptonNumericUpDown1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonButton14 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton15 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton13 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonButton11 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonButton9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonLabel38 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel75 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel40 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup11 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.chbPřipíchnuté = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btnNeukládat = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnUložit = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnJump1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnJump3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnJump2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnJump5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnJump4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnJump7 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnJump6 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.cbPoznámka = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonLabel36 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel35 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cbSkupina = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonLabel37 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel65 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup10 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonGroup23 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.lblDetailZměněno = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblDetailVelikost = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblDetailZnaky = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel80 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton39 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel77 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel78 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel79 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.panSave = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton16 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton21 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txPozn = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txSkup = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel45 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel44 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel46 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.rtBox = New rtbPrint.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.HotkeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TiskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VpředToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabManager = New DevExpress.XtraTab.XtraTabPage
        Me.KryptonGroup21 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton34 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel64 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup18 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.lbJumList = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.KryptonLabel66 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton33 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton28 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblJumpNáhled = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.numJumlList = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel56 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel55 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel61 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup17 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton99 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonBorderEdge9 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonBorderEdge7 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonBorderEdge4 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonBorderEdge3 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonBorderEdge2 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonLabel47 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.tbPřejmenováníSekce = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonButton27 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton26 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton25 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.tbNováSekce = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonButton24 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.tbNovýNázevPoznámky = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonButton23 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton22 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lbSekce = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.lbManager = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.KryptonLabel54 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel53 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel52 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel51 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel49 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel48 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel50 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.TabBackup = New DevExpress.XtraTab.XtraTabPage
        Me.KryptonGroup19 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonLabel59 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton30 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel57 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton32 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.listZálohy = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.KryptonLabel58 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton31 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroup20 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonLabel60 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel62 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton29 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel63 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.TabSettings = New DevExpress.XtraTab.XtraTabPage
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.panSetZměny = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.btnSetSave = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonComboBox3 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonLabel105 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.chbEfects = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonLabel73 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.numOpacity = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar
        Me.chbOnTop = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.chbHideToSysTray = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonLabel19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.chbInTask = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonLabel21 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel23 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.TabAbout = New DevExpress.XtraTab.XtraTabPage
        Me.PanActZadávání = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.tbActOverKlic = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.tbActOverMail = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnOverKlic = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblActOverKlice = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup8 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel28 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel29 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel31 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup9 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonLabel25 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel30 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroup5 = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.timActZapisovaniAktivace = New System.Windows.Forms.Timer(Me.components)
        Me.bgwActDateDown = New System.ComponentModel.BackgroundWorker
        Me.timKontrolaAktualizace = New System.Windows.Forms.Timer(Me.components)
        Me.timNeaktivováno = New System.Windows.Forms.Timer(Me.components)
        Me.timZápisJumplistu = New System.Windows.Forms.Timer(Me.components)
        Me.niNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.cmRightClick = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu
        Me.KryptonContextMenuItems4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonContextMenuItem4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonContextMenuItem5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonContextMenuItems3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chSetRez = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.chSetZarovnání = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.TabHome.SuspendLayout()
        CType(Me.KryptonGroup22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup22.Panel.SuspendLayout()
        Me.KryptonGroup22.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup4.Panel.SuspendLayout()
        Me.KryptonGroup4.SuspendLayout()
        CType(Me.KryptonGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup3.Panel.SuspendLayout()
        Me.KryptonGroup3.SuspendLayout()
        CType(Me.panAktiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAktiv.Panel.SuspendLayout()
        Me.panAktiv.SuspendLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panAktual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAktual.Panel.SuspendLayout()
        Me.panAktual.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup2.SuspendLayout()
        Me.TabEditor.SuspendLayout()
        CType(Me.KryptonGroup24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup24.Panel.SuspendLayout()
        Me.KryptonGroup24.SuspendLayout()
        CType(Me.KryptonGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup16.Panel.SuspendLayout()
        Me.KryptonGroup16.SuspendLayout()
        CType(Me.KryptonGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup15.Panel.SuspendLayout()
        Me.KryptonGroup15.SuspendLayout()
        CType(Me.KryptonGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup12.Panel.SuspendLayout()
        Me.KryptonGroup12.SuspendLayout()
        CType(Me.KryptonGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup14.Panel.SuspendLayout()
        Me.KryptonGroup14.SuspendLayout()
        CType(Me.panPísmo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panPísmo.Panel.SuspendLayout()
        Me.panPísmo.SuspendLayout()
        CType(Me.KryptonGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup13.Panel.SuspendLayout()
        Me.KryptonGroup13.SuspendLayout()
        CType(Me.KryptonGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup11.Panel.SuspendLayout()
        Me.KryptonGroup11.SuspendLayout()
        CType(Me.cbPoznámka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup10.Panel.SuspendLayout()
        Me.KryptonGroup10.SuspendLayout()
        CType(Me.KryptonGroup23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup23.Panel.SuspendLayout()
        Me.KryptonGroup23.SuspendLayout()
        CType(Me.panSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panSave.Panel.SuspendLayout()
        Me.panSave.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabManager.SuspendLayout()
        CType(Me.KryptonGroup21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup21.Panel.SuspendLayout()
        Me.KryptonGroup21.SuspendLayout()
        CType(Me.KryptonGroup18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup18.Panel.SuspendLayout()
        Me.KryptonGroup18.SuspendLayout()
        CType(Me.KryptonGroup17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup17.Panel.SuspendLayout()
        Me.KryptonGroup17.SuspendLayout()
        Me.TabBackup.SuspendLayout()
        CType(Me.KryptonGroup19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup19.Panel.SuspendLayout()
        Me.KryptonGroup19.SuspendLayout()
        CType(Me.KryptonGroup20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup20.Panel.SuspendLayout()
        Me.KryptonGroup20.SuspendLayout()
        Me.TabSettings.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panSetZměny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panSetZměny.Panel.SuspendLayout()
        Me.panSetZměny.SuspendLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.Panel.SuspendLayout()
        Me.KryptonGroup1.SuspendLayout()
        CType(Me.KryptonComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAbout.SuspendLayout()
        CType(Me.PanActZadávání, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanActZadávání.Panel.SuspendLayout()
        Me.PanActZadávání.SuspendLayout()
        CType(Me.KryptonGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup8.Panel.SuspendLayout()
        Me.KryptonGroup8.SuspendLayout()
        CType(Me.KryptonGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup9.Panel.SuspendLayout()
        Me.KryptonGroup9.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup5.Panel.SuspendLayout()
        Me.KryptonGroup5.SuspendLayout()
        CType(Me.chSetRez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chSetZarovnání, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.XtraTabControl2)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(915, 634)
        Me.KryptonPanel1.TabIndex = 1
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl2.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.XtraTabControl2.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.LookAndFeel.SkinName = "The Asphalt World"
        Me.XtraTabControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl2.MultiLine = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.PaintStyleName = "Skin"
        Me.XtraTabControl2.SelectedTabPage = Me.TabHome
        Me.XtraTabControl2.Size = New System.Drawing.Size(915, 634)
        Me.XtraTabControl2.TabIndex = 1
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabHome, Me.TabEditor, Me.TabManager, Me.TabBackup, Me.TabSettings, Me.TabAbout})
        '
        'TabHome
        '
        Me.TabHome.Controls.Add(Me.KryptonGroup22)
        Me.TabHome.Controls.Add(Me.KryptonGroup4)
        Me.TabHome.Controls.Add(Me.KryptonGroup3)
        Me.TabHome.Controls.Add(Me.panAktiv)
        Me.TabHome.Controls.Add(Me.panAktual)
        Me.TabHome.Controls.Add(Me.KryptonGroup2)
        Me.TabHome.Controls.Add(Me.KryptonLabel1)
        Me.TabHome.Image = CType(resources.GetObject("TabHome.Image"), System.Drawing.Image)
        Me.TabHome.Name = "TabHome"
        Me.TabHome.Size = New System.Drawing.Size(860, 626)
        Me.TabHome.TooltipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'KryptonGroup22
        '
        Me.KryptonGroup22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup22.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        Me.KryptonGroup22.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        Me.KryptonGroup22.Location = New System.Drawing.Point(701, 459)
        Me.KryptonGroup22.Name = "KryptonGroup22"
        '
        'KryptonGroup22.Panel
        '
        Me.KryptonGroup22.Panel.Controls.Add(Me.PictureBox8)
        Me.KryptonGroup22.Panel.Controls.Add(Me.KryptonLabel72)
        Me.KryptonGroup22.Panel.Controls.Add(Me.KryptonButton37)
        Me.KryptonGroup22.Size = New System.Drawing.Size(153, 161)
        Me.KryptonGroup22.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup22.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup22.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OverallLinear45
        Me.KryptonGroup22.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup22.StateCommon.Border.Rounding = 4
        Me.KryptonGroup22.TabIndex = 16
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(44, 46)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(61, 65)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 14
        Me.PictureBox8.TabStop = False
        '
        'KryptonLabel72
        '
        Me.KryptonLabel72.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel72.Location = New System.Drawing.Point(12, 3)
        Me.KryptonLabel72.Name = "KryptonLabel72"
        Me.KryptonLabel72.Size = New System.Drawing.Size(124, 29)
        Me.KryptonLabel72.TabIndex = 13
        Me.KryptonLabel72.Values.Text = "Řešení potíží"
        '
        'KryptonButton37
        '
        Me.KryptonButton37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton37.Location = New System.Drawing.Point(4, 129)
        Me.KryptonButton37.Name = "KryptonButton37"
        Me.KryptonButton37.Size = New System.Drawing.Size(140, 25)
        Me.KryptonButton37.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonButton37.TabIndex = 12
        Me.KryptonButton37.TabStop = False
        Me.KryptonButton37.Values.Text = "Nahlásit problém"
        '
        'KryptonGroup4
        '
        Me.KryptonGroup4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup4.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        Me.KryptonGroup4.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        Me.KryptonGroup4.Location = New System.Drawing.Point(8, 459)
        Me.KryptonGroup4.Name = "KryptonGroup4"
        '
        'KryptonGroup4.Panel
        '
        Me.KryptonGroup4.Panel.Controls.Add(Me.lblStatSkupin)
        Me.KryptonGroup4.Panel.Controls.Add(Me.kryptonlabel)
        Me.KryptonGroup4.Panel.Controls.Add(Me.lblStatPozn)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel67)
        Me.KryptonGroup4.Panel.Controls.Add(Me.lblStatLastStart)
        Me.KryptonGroup4.Panel.Controls.Add(Me.lblStatSumStart)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel32)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel33)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel34)
        Me.KryptonGroup4.Size = New System.Drawing.Size(687, 161)
        Me.KryptonGroup4.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup4.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup4.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OverallLinear45
        Me.KryptonGroup4.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup4.StateCommon.Border.Rounding = 4
        Me.KryptonGroup4.TabIndex = 11
        '
        'lblStatSkupin
        '
        Me.lblStatSkupin.Location = New System.Drawing.Point(190, 90)
        Me.lblStatSkupin.Name = "lblStatSkupin"
        Me.lblStatSkupin.Size = New System.Drawing.Size(26, 20)
        Me.lblStatSkupin.TabIndex = 16
        Me.lblStatSkupin.Values.Text = "-?-"
        '
        'kryptonlabel
        '
        Me.kryptonlabel.Location = New System.Drawing.Point(10, 90)
        Me.kryptonlabel.Name = "kryptonlabel"
        Me.kryptonlabel.Size = New System.Drawing.Size(83, 20)
        Me.kryptonlabel.TabIndex = 15
        Me.kryptonlabel.Values.Text = "Počet skupin:"
        '
        'lblStatPozn
        '
        Me.lblStatPozn.Location = New System.Drawing.Point(190, 116)
        Me.lblStatPozn.Name = "lblStatPozn"
        Me.lblStatPozn.Size = New System.Drawing.Size(26, 20)
        Me.lblStatPozn.TabIndex = 14
        Me.lblStatPozn.Values.Text = "-?-"
        '
        'KryptonLabel67
        '
        Me.KryptonLabel67.Location = New System.Drawing.Point(10, 116)
        Me.KryptonLabel67.Name = "KryptonLabel67"
        Me.KryptonLabel67.Size = New System.Drawing.Size(104, 20)
        Me.KryptonLabel67.TabIndex = 13
        Me.KryptonLabel67.Values.Text = "Počet poznámek:"
        '
        'lblStatLastStart
        '
        Me.lblStatLastStart.Location = New System.Drawing.Point(190, 64)
        Me.lblStatLastStart.Name = "lblStatLastStart"
        Me.lblStatLastStart.Size = New System.Drawing.Size(26, 20)
        Me.lblStatLastStart.TabIndex = 12
        Me.lblStatLastStart.Values.Text = "-?-"
        '
        'lblStatSumStart
        '
        Me.lblStatSumStart.Location = New System.Drawing.Point(190, 38)
        Me.lblStatSumStart.Name = "lblStatSumStart"
        Me.lblStatSumStart.Size = New System.Drawing.Size(26, 20)
        Me.lblStatSumStart.TabIndex = 11
        Me.lblStatSumStart.Values.Text = "-?-"
        '
        'KryptonLabel32
        '
        Me.KryptonLabel32.Location = New System.Drawing.Point(10, 64)
        Me.KryptonLabel32.Name = "KryptonLabel32"
        Me.KryptonLabel32.Size = New System.Drawing.Size(166, 20)
        Me.KryptonLabel32.TabIndex = 10
        Me.KryptonLabel32.Values.Text = "Poslední spuštění programu:"
        '
        'KryptonLabel33
        '
        Me.KryptonLabel33.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel33.Name = "KryptonLabel33"
        Me.KryptonLabel33.Size = New System.Drawing.Size(150, 20)
        Me.KryptonLabel33.TabIndex = 9
        Me.KryptonLabel33.Values.Text = "Počet spuštění programu:"
        '
        'KryptonLabel34
        '
        Me.KryptonLabel34.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel34.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel34.Name = "KryptonLabel34"
        Me.KryptonLabel34.Size = New System.Drawing.Size(276, 29)
        Me.KryptonLabel34.TabIndex = 8
        Me.KryptonLabel34.Values.Text = "Statistika používání programu"
        '
        'KryptonGroup3
        '
        Me.KryptonGroup3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup3.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        Me.KryptonGroup3.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        Me.KryptonGroup3.Location = New System.Drawing.Point(154, 10)
        Me.KryptonGroup3.Name = "KryptonGroup3"
        '
        'KryptonGroup3.Panel
        '
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonButton36)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel71)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel70)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel68)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel69)
        Me.KryptonGroup3.Size = New System.Drawing.Size(552, 29)
        Me.KryptonGroup3.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup3.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup3.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OverallLinear45
        Me.KryptonGroup3.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup3.StateCommon.Border.Rounding = 4
        Me.KryptonGroup3.TabIndex = 13
        Me.KryptonGroup3.Visible = False
        '
        'KryptonButton36
        '
        Me.KryptonButton36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton36.Location = New System.Drawing.Point(403, -7)
        Me.KryptonButton36.Name = "KryptonButton36"
        Me.KryptonButton36.Size = New System.Drawing.Size(142, 29)
        Me.KryptonButton36.TabIndex = 12
        Me.KryptonButton36.Values.Text = "Provést"
        '
        'KryptonLabel71
        '
        Me.KryptonLabel71.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel71.Location = New System.Drawing.Point(11, -160)
        Me.KryptonLabel71.Name = "KryptonLabel71"
        Me.KryptonLabel71.Size = New System.Drawing.Size(486, 84)
        Me.KryptonLabel71.TabIndex = 14
        Me.KryptonLabel71.Values.Text = resources.GetString("KryptonLabel71.Values.Text")
        '
        'KryptonLabel70
        '
        Me.KryptonLabel70.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel70.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel70.Name = "KryptonLabel70"
        Me.KryptonLabel70.Size = New System.Drawing.Size(184, 29)
        Me.KryptonLabel70.TabIndex = 13
        Me.KryptonLabel70.Values.Text = "Testovací betaverze"
        '
        'KryptonLabel68
        '
        Me.KryptonLabel68.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel68.Location = New System.Drawing.Point(11, -36)
        Me.KryptonLabel68.Name = "KryptonLabel68"
        Me.KryptonLabel68.Size = New System.Drawing.Size(388, 52)
        Me.KryptonLabel68.TabIndex = 9
        Me.KryptonLabel68.Values.Text = "Neaktivovaný program má pár uzamknutých funkcí a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "při spuštění je spuštěna časov" & _
            "á prodleva (""nelze asi 15 sec pracovat"")." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Simulací aktivace se program chová, jako aktivovan" & _
            "ý než ho uzavřete."
        '
        'KryptonLabel69
        '
        Me.KryptonLabel69.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel69.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel69.Location = New System.Drawing.Point(3, -70)
        Me.KryptonLabel69.Name = "KryptonLabel69"
        Me.KryptonLabel69.Size = New System.Drawing.Size(172, 29)
        Me.KryptonLabel69.TabIndex = 6
        Me.KryptonLabel69.Values.Text = "Simulovat aktivaci"
        '
        'panAktiv
        '
        Me.panAktiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panAktiv.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        Me.panAktiv.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        Me.panAktiv.Location = New System.Drawing.Point(8, 335)
        Me.panAktiv.Name = "panAktiv"
        '
        'panAktiv.Panel
        '
        Me.panAktiv.Panel.Controls.Add(Me.ProgressBar1)
        Me.panAktiv.Panel.Controls.Add(Me.PictureBox2)
        Me.panAktiv.Panel.Controls.Add(Me.btnAktivovat)
        Me.panAktiv.Panel.Controls.Add(Me.lblStavAktivace)
        Me.panAktiv.Panel.Controls.Add(Me.KryptonLabel2)
        Me.panAktiv.Size = New System.Drawing.Size(846, 118)
        Me.panAktiv.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panAktiv.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panAktiv.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OverallLinear45
        Me.panAktiv.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.panAktiv.StateCommon.Border.Rounding = 4
        Me.panAktiv.TabIndex = 10
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.EditValue = "0"
        Me.ProgressBar1.Location = New System.Drawing.Point(110, 85)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Properties.LookAndFeel.SkinName = "The Asphalt World"
        Me.ProgressBar1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ProgressBar1.Size = New System.Drawing.Size(567, 18)
        Me.ProgressBar1.TabIndex = 15
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(20, 38)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 65)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'btnAktivovat
        '
        Me.btnAktivovat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAktivovat.Location = New System.Drawing.Point(699, 86)
        Me.btnAktivovat.Name = "btnAktivovat"
        Me.btnAktivovat.Size = New System.Drawing.Size(140, 25)
        Me.btnAktivovat.TabIndex = 12
        Me.btnAktivovat.TabStop = False
        Me.btnAktivovat.Values.Text = "Aktivace online"
        '
        'lblStavAktivace
        '
        Me.lblStavAktivace.Location = New System.Drawing.Point(110, 38)
        Me.lblStavAktivace.Name = "lblStavAktivace"
        Me.lblStavAktivace.Size = New System.Drawing.Size(543, 36)
        Me.lblStavAktivace.TabIndex = 9
        Me.lblStavAktivace.Values.Text = "Program ještě nebyl aktivován. Časová prodleva aktivována, některé funkce mohou b" & _
            "ýt uzamčeny." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aktivace je zdarma a proběhne online."
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(257, 29)
        Me.KryptonLabel2.TabIndex = 6
        Me.KryptonLabel2.Values.Text = "Kontrola aktivace programu"
        '
        'panAktual
        '
        Me.panAktual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panAktual.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        Me.panAktual.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        Me.panAktual.Location = New System.Drawing.Point(8, 211)
        Me.panAktual.Name = "panAktual"
        '
        'panAktual.Panel
        '
        Me.panAktual.Panel.Controls.Add(Me.PictureBox1)
        Me.panAktual.Panel.Controls.Add(Me.btnStáhnouNovouVerzi)
        Me.panAktual.Panel.Controls.Add(Me.lblWebVerze)
        Me.panAktual.Panel.Controls.Add(Me.lblPcVerze)
        Me.panAktual.Panel.Controls.Add(Me.KryptonLabel17)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class

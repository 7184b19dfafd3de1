<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 91.0R)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.raldaTroMenuButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.raldaTroKontextMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuItems4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.cmiRychlýPřehled = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPročištěníGrafu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiSvátky = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuSeparator1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.KryptonContextMenuItems5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.cmiMožnostiOkna = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiAktualizace = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiAktivace = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiOProgramu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiZavřítProgram = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.HbtnAktualizace = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HbtnAktivace = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.panNeaktivováno = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.bgSlot5 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot5 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup6 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pan03 = New System.Windows.Forms.Panel()
        Me.pan01 = New System.Windows.Forms.Panel()
        Me.pan04 = New System.Windows.Forms.Panel()
        Me.pan05 = New System.Windows.Forms.Panel()
        Me.pan07 = New System.Windows.Forms.Panel()
        Me.pan02 = New System.Windows.Forms.Panel()
        Me.pan06 = New System.Windows.Forms.Panel()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup5 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup10 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup9 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.lblPosledníHodnota = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.panProcento = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lbMonitorovanéSložky = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup8 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup7 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lbDatumScannu = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ListOfDrivers = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lbDrive = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.KryptonPalette1 = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.bgwAktualizaceAktivac = New System.ComponentModel.BackgroundWorker()
        Me.HbtnAktualNelze = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.niNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.HbtnNeaktivováno = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.timNeaktivováno = New System.Windows.Forms.Timer(Me.components)
        Me.timGetSize = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.panNeaktivováno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panNeaktivováno.SuspendLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.Panel.SuspendLayout()
        Me.KryptonGroup1.SuspendLayout()
        CType(Me.bgSlot5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot5.Panel.SuspendLayout()
        Me.bgSlot5.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup2.Panel.SuspendLayout()
        Me.KryptonGroup2.SuspendLayout()
        CType(Me.panProcento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDatumScannu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListOfDrivers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'raldaTroMenuButton
        '
        Me.raldaTroMenuButton.AllowInheritExtraText = False
        Me.raldaTroMenuButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.raldaTroMenuButton.Image = CType(resources.GetObject("raldaTroMenuButton.Image"), System.Drawing.Image)
        Me.raldaTroMenuButton.KryptonContextMenu = Me.raldaTroKontextMenu
        Me.raldaTroMenuButton.UniqueName = "B2F38DC7D0CA48D1C49FBD3417C79BC5"
        '
        'raldaTroKontextMenu
        '
        Me.raldaTroKontextMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading2, Me.KryptonContextMenuItems4, Me.KryptonContextMenuSeparator1, Me.KryptonContextMenuItems5})
        '
        'KryptonContextMenuHeading2
        '
        Me.KryptonContextMenuHeading2.ExtraText = ""
        Me.KryptonContextMenuHeading2.Text = "Možnosti programu"
        '
        'KryptonContextMenuItems4
        '
        Me.KryptonContextMenuItems4.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiRychlýPřehled, Me.cmiPročištěníGrafu, Me.cmiSvátky, Me.KryptonContextMenuItem1})
        '
        'cmiRychlýPřehled
        '
        Me.cmiRychlýPřehled.Text = "Rychlý přehled"
        '
        'cmiPročištěníGrafu
        '
        Me.cmiPročištěníGrafu.Text = "Pročištění grafu"
        '
        'cmiSvátky
        '
        Me.cmiSvátky.Text = "Svátky a narozeniny"
        Me.cmiSvátky.Visible = False
        '
        'KryptonContextMenuItem1
        '
        Me.KryptonContextMenuItem1.Text = "Možnosti programu"
        '
        'KryptonContextMenuItems5
        '
        Me.KryptonContextMenuItems5.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiMožnostiOkna, Me.cmiAktualizace, Me.cmiAktivace, Me.cmiOProgramu, Me.cmiZavřítProgram})
        '
        'cmiMožnostiOkna
        '
        Me.cmiMožnostiOkna.Text = "Možnosti okna"
        '
        'cmiAktualizace
        '
        Me.cmiAktualizace.Text = "Aktualizace"
        '
        'cmiAktivace
        '
        Me.cmiAktivace.Text = "Aktivace"
        '
        'cmiOProgramu
        '
        Me.cmiOProgramu.Text = "O programu"
        '
        'cmiZavřítProgram
        '
        Me.cmiZavřítProgram.Text = "Zavřít program"
        '
        'HbtnAktualizace
        '
        Me.HbtnAktualizace.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.HbtnAktualizace.Image = CType(resources.GetObject("HbtnAktualizace.Image"), System.Drawing.Image)
        Me.HbtnAktualizace.Style = CType(15, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.HbtnAktualizace.Text = "Aktualizace"
        Me.HbtnAktualizace.UniqueName = "30DE5F4614F446CF7C84C09335C43385"
        Me.HbtnAktualizace.Visible = False
        '
        'HbtnAktivace
        '
        Me.HbtnAktivace.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.HbtnAktivace.Image = CType(resources.GetObject("HbtnAktivace.Image"), System.Drawing.Image)
        Me.HbtnAktivace.Style = CType(15, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.HbtnAktivace.Text = "Aktivace"
        Me.HbtnAktivace.UniqueName = "C20B53B22CAA4611159B6E964BCBB173"
        Me.HbtnAktivace.Visible = False
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.bgSlot5)
        Me.KryptonPanel1.Controls.Add(Me.panNeaktivováno)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(884, 512)
        Me.KryptonPanel1.TabIndex = 1
        '
        'panNeaktivováno
        '
        Me.panNeaktivováno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.panNeaktivováno.Controls.Add(Me.KryptonGroup1)
        Me.panNeaktivováno.Location = New System.Drawing.Point(1, 226)
        Me.panNeaktivováno.Name = "panNeaktivováno"
        Me.panNeaktivováno.PanelBackStyle = CType(34, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.panNeaktivováno.Size = New System.Drawing.Size(884, 285)
        Me.panNeaktivováno.StateCommon.Color1 = System.Drawing.Color.WhiteSmoke
        Me.panNeaktivováno.TabIndex = 8
        Me.panNeaktivováno.Visible = False
        '
        'KryptonGroup1
        '
        Me.KryptonGroup1.Location = New System.Drawing.Point(330, 96)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        '
        'KryptonGroup1.Panel
        '
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel11)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonButton3)
        Me.KryptonGroup1.Size = New System.Drawing.Size(279, 99)
        Me.KryptonGroup1.TabIndex = 2
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel11.LabelStyle = CType(2, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel11.Location = New System.Drawing.Point(16, 15)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(245, 36)
        Me.KryptonLabel11.TabIndex = 0
        Me.KryptonLabel11.Values.Text = "Program je neaktivován." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Počkejte prosím na odstranění tohoto prvku."
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton3.Location = New System.Drawing.Point(15, 57)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(246, 25)
        Me.KryptonButton3.TabIndex = 8
        Me.KryptonButton3.TabStop = False
        Me.KryptonButton3.Values.Text = "Zdarma aktivovat"
        '
        'bgSlot5
        '
        Me.bgSlot5.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup4, Me.hbtnSlot5, Me.ButtonSpecHeaderGroup6})
        Me.bgSlot5.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot5.Location = New System.Drawing.Point(0, 0)
        Me.bgSlot5.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot5.Name = "bgSlot5"
        '
        'bgSlot5.Panel
        '
        Me.bgSlot5.Panel.AutoScroll = True
        Me.bgSlot5.Panel.Controls.Add(Me.KryptonLabel5)
        Me.bgSlot5.Panel.Controls.Add(Me.pan03)
        Me.bgSlot5.Panel.Controls.Add(Me.pan01)
        Me.bgSlot5.Panel.Controls.Add(Me.pan04)
        Me.bgSlot5.Panel.Controls.Add(Me.pan05)
        Me.bgSlot5.Panel.Controls.Add(Me.pan07)
        Me.bgSlot5.Panel.Controls.Add(Me.pan02)
        Me.bgSlot5.Panel.Controls.Add(Me.pan06)
        Me.bgSlot5.Size = New System.Drawing.Size(884, 167)
        Me.bgSlot5.TabIndex = 5
        Me.bgSlot5.ValuesPrimary.Heading = "Rychlý přehled"
        Me.bgSlot5.ValuesPrimary.Image = CType(resources.GetObject("bgSlot5.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot5.ValuesSecondary.Description = "Zobrazené jednotky lze změnit v možnostech programu"
        Me.bgSlot5.ValuesSecondary.Heading = "Zde na první pohled vidíte, jak využitá jsou vaše disková uložiště"
        '
        'ButtonSpecHeaderGroup4
        '
        Me.ButtonSpecHeaderGroup4.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.ButtonSpecHeaderGroup4.Image = CType(resources.GetObject("ButtonSpecHeaderGroup4.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup4.UniqueName = "804125304DEB4171678D0269417FEF1E"
        '
        'hbtnSlot5
        '
        Me.hbtnSlot5.Type = CType(22, ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle)
        Me.hbtnSlot5.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        Me.hbtnSlot5.Visible = False
        '
        'ButtonSpecHeaderGroup6
        '
        Me.ButtonSpecHeaderGroup6.Image = CType(resources.GetObject("ButtonSpecHeaderGroup6.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup6.UniqueName = "0A53979CCEAC468D2CBD932C23F795C5"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.AutoSize = False
        Me.KryptonLabel5.LabelStyle = CType(2, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel5.Location = New System.Drawing.Point(787, 32)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(84, 52)
        Me.KryptonLabel5.StateCommon.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonLabel5.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonLabel5.TabIndex = 24
        Me.KryptonLabel5.Values.Text = "Kapacita" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Volné místo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Využito"
        '
        'pan03
        '
        Me.pan03.BackColor = System.Drawing.Color.White
        Me.pan03.Location = New System.Drawing.Point(225, 5)
        Me.pan03.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.pan03.Name = "pan03"
        Me.pan03.Size = New System.Drawing.Size(102, 102)
        Me.pan03.TabIndex = 0
        '
        'pan01
        '
        Me.pan01.BackColor = System.Drawing.Color.White
        Me.pan01.Location = New System.Drawing.Point(5, 5)
        Me.pan01.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.pan01.Name = "pan01"
        Me.pan01.Size = New System.Drawing.Size(102, 102)
        Me.pan01.TabIndex = 20
        '
        'pan04
        '
        Me.pan04.BackColor = System.Drawing.Color.White
        Me.pan04.Location = New System.Drawing.Point(335, 5)
        Me.pan04.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.pan04.Name = "pan04"
        Me.pan04.Size = New System.Drawing.Size(102, 102)
        Me.pan04.TabIndex = 21
        '
        'pan05
        '
        Me.pan05.BackColor = System.Drawing.Color.White
        Me.pan05.Location = New System.Drawing.Point(445, 5)
        Me.pan05.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.pan05.Name = "pan05"
        Me.pan05.Size = New System.Drawing.Size(102, 102)
        Me.pan05.TabIndex = 1
        '
        'pan07
        '
        Me.pan07.BackColor = System.Drawing.Color.White
        Me.pan07.Location = New System.Drawing.Point(665, 5)
        Me.pan07.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.pan07.Name = "pan07"
        Me.pan07.Size = New System.Drawing.Size(102, 102)
        Me.pan07.TabIndex = 22
        '
        'pan02
        '
        Me.pan02.BackColor = System.Drawing.Color.White
        Me.pan02.Location = New System.Drawing.Point(115, 5)
        Me.pan02.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.pan02.Name = "pan02"
        Me.pan02.Size = New System.Drawing.Size(102, 102)
        Me.pan02.TabIndex = 9
        '
        'pan06
        '
        Me.pan06.BackColor = System.Drawing.Color.White
        Me.pan06.Location = New System.Drawing.Point(555, 5)
        Me.pan06.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.pan06.Name = "pan06"
        Me.pan06.Size = New System.Drawing.Size(102, 102)
        Me.pan06.TabIndex = 18
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonHeaderGroup2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup3, Me.ButtonSpecHeaderGroup5, Me.ButtonSpecHeaderGroup10, Me.ButtonSpecHeaderGroup9})
        Me.KryptonHeaderGroup2.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(0, 170)
        Me.KryptonHeaderGroup2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.AutoScroll = True
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.lblPosledníHodnota)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonGroup2)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonButton2)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonButton1)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonButton6)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.lbMonitorovanéSložky)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.Chart2)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(884, 342)
        Me.KryptonHeaderGroup2.TabIndex = 7
        Me.KryptonHeaderGroup2.ValuesPrimary.Description = "Zobrazit historii"
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Historie velikosti složek"
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup2.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup2.ValuesSecondary.Description = "Skenování složky s velkým počtem souborů může trvat velmi dlouho."
        Me.KryptonHeaderGroup2.ValuesSecondary.Heading = "Sledujte, jak se mění velikost vybraných složek"
        Me.KryptonHeaderGroup2.Visible = False
        '
        'ButtonSpecHeaderGroup3
        '
        Me.ButtonSpecHeaderGroup3.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.ButtonSpecHeaderGroup3.Image = CType(resources.GetObject("ButtonSpecHeaderGroup3.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup3.UniqueName = "804125304DEB4171678D0269417FEF1E"
        '
        'ButtonSpecHeaderGroup5
        '
        Me.ButtonSpecHeaderGroup5.Type = CType(22, ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle)
        Me.ButtonSpecHeaderGroup5.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        Me.ButtonSpecHeaderGroup5.Visible = False
        '
        'ButtonSpecHeaderGroup10
        '
        Me.ButtonSpecHeaderGroup10.Image = CType(resources.GetObject("ButtonSpecHeaderGroup10.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup10.UniqueName = "E65A995B133549D933A6115A481E5651"
        '
        'ButtonSpecHeaderGroup9
        '
        Me.ButtonSpecHeaderGroup9.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.ButtonSpecHeaderGroup9.Image = CType(resources.GetObject("ButtonSpecHeaderGroup9.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup9.UniqueName = "D3C8092DA2C445F227865E9820B59150"
        '
        'lblPosledníHodnota
        '
        Me.lblPosledníHodnota.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPosledníHodnota.Location = New System.Drawing.Point(648, 257)
        Me.lblPosledníHodnota.Name = "lblPosledníHodnota"
        Me.lblPosledníHodnota.Size = New System.Drawing.Size(141, 20)
        Me.lblPosledníHodnota.TabIndex = 24
        Me.lblPosledníHodnota.Values.Text = "Poslední hodnota grafu:"
        Me.lblPosledníHodnota.Visible = False
        '
        'KryptonGroup2
        '
        Me.KryptonGroup2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup2.Location = New System.Drawing.Point(63, 261)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        '
        'KryptonGroup2.Panel
        '
        Me.KryptonGroup2.Panel.Controls.Add(Me.panProcento)
        Me.KryptonGroup2.Size = New System.Drawing.Size(94, 16)
        Me.KryptonGroup2.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KryptonGroup2.StateCommon.Border.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonGroup2.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right)), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup2.TabIndex = 23
        '
        'panProcento
        '
        Me.panProcento.Location = New System.Drawing.Point(0, 0)
        Me.panProcento.Name = "panProcento"
        Me.panProcento.Size = New System.Drawing.Size(44, 16)
        Me.panProcento.StateCommon.Color1 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.panProcento.TabIndex = 2
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel7.AutoSize = False
        Me.KryptonLabel7.Location = New System.Drawing.Point(169, 257)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(684, 20)
        Me.KryptonLabel7.TabIndex = 9
        Me.KryptonLabel7.Values.Text = "_"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton2.Location = New System.Drawing.Point(207, 8)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(95, 25)
        Me.KryptonButton2.TabIndex = 2
        Me.KryptonButton2.Values.Text = "Odebrat složku"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel4.Location = New System.Drawing.Point(5, 260)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(52, 20)
        Me.KryptonLabel4.TabIndex = 18
        Me.KryptonLabel4.Values.Text = "Průběh:"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton1.Location = New System.Drawing.Point(111, 8)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(95, 25)
        Me.KryptonButton1.TabIndex = 1
        Me.KryptonButton1.Values.Text = "Přidat složku"
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Location = New System.Drawing.Point(5, 8)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(103, 25)
        Me.KryptonButton6.TabIndex = 0
        Me.KryptonButton6.Values.Text = "Spustit kontrolu"
        '
        'lbMonitorovanéSložky
        '
        Me.lbMonitorovanéSložky.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbMonitorovanéSložky.Location = New System.Drawing.Point(5, 39)
        Me.lbMonitorovanéSložky.Name = "lbMonitorovanéSložky"
        Me.lbMonitorovanéSložky.Size = New System.Drawing.Size(297, 212)
        Me.lbMonitorovanéSložky.Sorted = True
        Me.lbMonitorovanéSložky.TabIndex = 3
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        ChartArea1.Area3DStyle.PointDepth = 25
        ChartArea1.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Me.Chart2.Location = New System.Drawing.Point(308, 1)
        Me.Chart2.Name = "Chart2"
        Series1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Series1.BorderColor = System.Drawing.Color.Green
        Series1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series1.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Series1.Name = "Series1"
        Series1.YValuesPerPoint = 2
        Me.Chart2.Series.Add(Series1)
        Me.Chart2.Size = New System.Drawing.Size(572, 269)
        Me.Chart2.TabIndex = 4
        Me.Chart2.Text = "Chart2"
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonHeaderGroup1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup1, Me.ButtonSpecHeaderGroup2, Me.ButtonSpecHeaderGroup8, Me.ButtonSpecHeaderGroup7})
        Me.KryptonHeaderGroup1.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(0, 170)
        Me.KryptonHeaderGroup1.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.Chart1)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.Label1)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.lbDatumScannu)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.ListOfDrivers)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.lbDrive)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(884, 342)
        Me.KryptonHeaderGroup1.TabIndex = 6
        Me.KryptonHeaderGroup1.ValuesPrimary.Description = "Zobrazit historii"
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Historie obsazení disků daty"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup1.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Grafické zobrazení změn v obsazení disků daty"
        '
        'ButtonSpecHeaderGroup1
        '
        Me.ButtonSpecHeaderGroup1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.ButtonSpecHeaderGroup1.Image = CType(resources.GetObject("ButtonSpecHeaderGroup1.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup1.UniqueName = "804125304DEB4171678D0269417FEF1E"
        '
        'ButtonSpecHeaderGroup2
        '
        Me.ButtonSpecHeaderGroup2.Type = CType(22, ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle)
        Me.ButtonSpecHeaderGroup2.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        Me.ButtonSpecHeaderGroup2.Visible = False
        '
        'ButtonSpecHeaderGroup8
        '
        Me.ButtonSpecHeaderGroup8.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.ButtonSpecHeaderGroup8.Image = CType(resources.GetObject("ButtonSpecHeaderGroup8.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup8.UniqueName = "3635200E38AC442F41AB6D491CD0092F"
        '
        'ButtonSpecHeaderGroup7
        '
        Me.ButtonSpecHeaderGroup7.Image = CType(resources.GetObject("ButtonSpecHeaderGroup7.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup7.UniqueName = "6DE89471278149B0F998E264EB57323F"
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        ChartArea2.Area3DStyle.PointDepth = 25
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Series3.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Series3.BorderColor = System.Drawing.Color.Green
        Series3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Series3.Name = "Series1"
        Series3.YValuesPerPoint = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Name = "Series2"
        Series4.Points.Add(DataPoint5)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Size = New System.Drawing.Size(742, 280)
        Me.Chart1.TabIndex = 23
        Me.Chart1.Text = "Chart1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(840, 317)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(750, 150)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(94, 20)
        Me.KryptonLabel3.TabIndex = 10
        Me.KryptonLabel3.Values.Text = "Číselný přehled"
        '
        'lbDatumScannu
        '
        Me.lbDatumScannu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lbDatumScannu.DropDownWidth = 200
        Me.lbDatumScannu.Location = New System.Drawing.Point(750, 170)
        Me.lbDatumScannu.Name = "lbDatumScannu"
        Me.lbDatumScannu.Size = New System.Drawing.Size(121, 21)
        Me.lbDatumScannu.TabIndex = 2
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(750, 93)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(106, 20)
        Me.KryptonLabel2.TabIndex = 7
        Me.KryptonLabel2.Values.Text = "Všechny jednotky"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(750, 36)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(113, 20)
        Me.KryptonLabel1.TabIndex = 6
        Me.KryptonLabel1.Values.Text = "Přístupné jednotky"
        '
        'ListOfDrivers
        '
        Me.ListOfDrivers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListOfDrivers.DropDownWidth = 121
        Me.ListOfDrivers.Items.AddRange(New Object() {"C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.ListOfDrivers.Location = New System.Drawing.Point(750, 113)
        Me.ListOfDrivers.Name = "ListOfDrivers"
        Me.ListOfDrivers.Size = New System.Drawing.Size(121, 21)
        Me.ListOfDrivers.TabIndex = 1
        '
        'lbDrive
        '
        Me.lbDrive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lbDrive.DropDownWidth = 121
        Me.lbDrive.Location = New System.Drawing.Point(750, 56)
        Me.lbDrive.Name = "lbDrive"
        Me.lbDrive.Size = New System.Drawing.Size(121, 21)
        Me.lbDrive.TabIndex = 0
        '
        'KryptonManager1
        '
        Me.KryptonManager1.GlobalPalette = Me.KryptonPalette1
        Me.KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Custom
        Me.KryptonManager1.GlobalStrings.No = "Ne"
        Me.KryptonManager1.GlobalStrings.Yes = "Ano"
        '
        'KryptonPalette1
        '
        Me.KryptonPalette1.ButtonStyles.ButtonCustom1.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KryptonPalette1.ButtonStyles.ButtonCustom2.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KryptonPalette1.ButtonStyles.ButtonCustom3.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'HbtnAktualNelze
        '
        Me.HbtnAktualNelze.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.HbtnAktualNelze.Image = CType(resources.GetObject("HbtnAktualNelze.Image"), System.Drawing.Image)
        Me.HbtnAktualNelze.Style = CType(16, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.HbtnAktualNelze.Text = "Aktualizace"
        Me.HbtnAktualNelze.UniqueName = "28A6118D53E747157692099DBF170230"
        Me.HbtnAktualNelze.Visible = False
        '
        'niNotify
        '
        Me.niNotify.Icon = CType(resources.GetObject("niNotify.Icon"), System.Drawing.Icon)
        Me.niNotify.Text = "Gold__DriveSpace_5"
        '
        'HbtnNeaktivováno
        '
        Me.HbtnNeaktivováno.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.HbtnNeaktivováno.Image = CType(resources.GetObject("HbtnNeaktivováno.Image"), System.Drawing.Image)
        Me.HbtnNeaktivováno.Style = CType(16, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.HbtnNeaktivováno.Text = "Neaktivováno, počkejte prosím... 20"
        Me.HbtnNeaktivováno.UniqueName = "4892C02E081D4EC508AB9EB7CC079D33"
        Me.HbtnNeaktivováno.Visible = False
        '
        'timNeaktivováno
        '
        Me.timNeaktivováno.Interval = 1000
        '
        'timGetSize
        '
        Me.timGetSize.Enabled = True
        Me.timGetSize.Interval = 1500
        '
        'ButtonSpecAny1
        '
        Me.ButtonSpecAny1.Image = CType(resources.GetObject("ButtonSpecAny1.Image"), System.Drawing.Image)
        Me.ButtonSpecAny1.UniqueName = "E9AB89AF315143A65CA2A28B3752715B"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.raldaTroMenuButton, Me.HbtnNeaktivováno, Me.HbtnAktivace, Me.HbtnAktualizace, Me.HbtnAktualNelze, Me.ButtonSpecAny1})
        Me.ClientSize = New System.Drawing.Size(884, 512)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 772)
        Me.MinimumSize = New System.Drawing.Size(900, 550)
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.Text = "Gold! DriveSpace 5"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        CType(Me.panNeaktivováno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panNeaktivováno.ResumeLayout(False)
        Me.KryptonGroup1.Panel.ResumeLayout(False)
        Me.KryptonGroup1.Panel.PerformLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.ResumeLayout(False)
        Me.bgSlot5.Panel.ResumeLayout(False)
        CType(Me.bgSlot5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot5.ResumeLayout(False)
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup2.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        Me.KryptonGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup2.ResumeLayout(False)
        CType(Me.panProcento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbDatumScannu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListOfDrivers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbDrive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HbtnAktivace As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonPalette1 As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents KryptonContextMenuItems1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents bgwAktualizaceAktivac As System.ComponentModel.BackgroundWorker
    Friend WithEvents HbtnAktualNelze As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents HbtnAktualizace As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Private WithEvents raldaTroMenuButton As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents niNotify As System.Windows.Forms.NotifyIcon
    Friend WithEvents HbtnNeaktivováno As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents timNeaktivováno As System.Windows.Forms.Timer
    Friend WithEvents raldaTroKontextMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuHeading2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmiRychlýPřehled As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPročištěníGrafu As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiSvátky As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuSeparator1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents KryptonContextMenuItems5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmiMožnostiOkna As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiAktualizace As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiAktivace As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiOProgramu As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiZavřítProgram As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup1 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup2 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Private WithEvents bgSlot5 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup4 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnSlot5 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents timGetSize As System.Windows.Forms.Timer
    Friend WithEvents pan03 As System.Windows.Forms.Panel
    Friend WithEvents pan05 As System.Windows.Forms.Panel
    Friend WithEvents pan02 As System.Windows.Forms.Panel
    Friend WithEvents pan06 As System.Windows.Forms.Panel
    Friend WithEvents pan01 As System.Windows.Forms.Panel
    Friend WithEvents pan04 As System.Windows.Forms.Panel
    Friend WithEvents pan07 As System.Windows.Forms.Panel
    Friend WithEvents lbDrive As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ListOfDrivers As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lbDatumScannu As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents KryptonHeaderGroup2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup3 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup5 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lbMonitorovanéSložky As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents KryptonButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents KryptonCheckBox1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonGroup2 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents panProcento As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ButtonSpecAny1 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents lblPosledníHodnota As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ButtonSpecHeaderGroup6 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents panNeaktivováno As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonContextMenuItem1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ButtonSpecHeaderGroup10 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup9 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup8 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup7 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

End Class

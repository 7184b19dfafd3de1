<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form2))
        Me.myGoldHeadico = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.bgSlot1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup5 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.tempTrans1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tbP8 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tbP7 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tbP6 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tbP5 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tbP4 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tbP3 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tbP2 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tbP1 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.bgSlot2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HbtnAktualizovat = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.bgSlot3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HbtnAktivaceOnline = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.panProcento = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.bgSlot4 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HbtnUložit = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.chbtnScannIfFormClosing = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.bgSlot5 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot5 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.bgSlot1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot1.Panel.SuspendLayout()
        Me.bgSlot1.SuspendLayout()
        CType(Me.bgSlot2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot2.SuspendLayout()
        CType(Me.bgSlot3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot3.Panel.SuspendLayout()
        Me.bgSlot3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup2.Panel.SuspendLayout()
        Me.KryptonGroup2.SuspendLayout()
        CType(Me.panProcento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgSlot4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot4.Panel.SuspendLayout()
        Me.bgSlot4.SuspendLayout()
        CType(Me.bgSlot5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot5.SuspendLayout()
        Me.SuspendLayout()
        '
        'myGoldHeadico
        '
        Me.myGoldHeadico.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.myGoldHeadico.Image = CType(resources.GetObject("myGoldHeadico.Image"), System.Drawing.Image)
        Me.myGoldHeadico.UniqueName = "C7DEF0ABD7BC400794AD84381453E9D4"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(865, 512)
        Me.KryptonPanel1.StateCommon.Image = CType(resources.GetObject("KryptonPanel1.StateCommon.Image"), System.Drawing.Image)
        Me.KryptonPanel1.StateCommon.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretch
        Me.KryptonPanel1.TabIndex = 2
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot1)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot2)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot3)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot4)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot5)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(865, 512)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'bgSlot1
        '
        Me.bgSlot1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup5, Me.tempTrans1, Me.hbtnSlot1})
        Me.bgSlot1.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot1.Location = New System.Drawing.Point(0, 1)
        Me.bgSlot1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 3)
        Me.bgSlot1.MaximumSize = New System.Drawing.Size(864, 118)
        Me.bgSlot1.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot1.Name = "bgSlot1"
        '
        'bgSlot1.Panel
        '
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonLabel2)
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonLabel1)
        Me.bgSlot1.Panel.Controls.Add(Me.tbP8)
        Me.bgSlot1.Panel.Controls.Add(Me.tbP7)
        Me.bgSlot1.Panel.Controls.Add(Me.tbP6)
        Me.bgSlot1.Panel.Controls.Add(Me.tbP5)
        Me.bgSlot1.Panel.Controls.Add(Me.tbP4)
        Me.bgSlot1.Panel.Controls.Add(Me.tbP3)
        Me.bgSlot1.Panel.Controls.Add(Me.tbP2)
        Me.bgSlot1.Panel.Controls.Add(Me.tbP1)
        Me.bgSlot1.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot1.TabIndex = 0
        Me.bgSlot1.ValuesPrimary.Heading = "Jednotky rychlého přehledu"
        Me.bgSlot1.ValuesPrimary.Image = CType(resources.GetObject("bgSlot1.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot1.ValuesSecondary.Heading = "Jaké diskové jednotky chcete mít v rychlém přehledu?"
        '
        'ButtonSpecHeaderGroup5
        '
        Me.ButtonSpecHeaderGroup5.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.LowProfile
        Me.ButtonSpecHeaderGroup5.Text = "Uložit"
        Me.ButtonSpecHeaderGroup5.UniqueName = "BEF003B49342474F03AC6F858DE00BDC"
        '
        'tempTrans1
        '
        Me.tempTrans1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.tempTrans1.Image = CType(resources.GetObject("tempTrans1.Image"), System.Drawing.Image)
        Me.tempTrans1.UniqueName = "8555BCC6878C418B44B33C4AB1AEC896"
        '
        'hbtnSlot1
        '
        Me.hbtnSlot1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        Me.hbtnSlot1.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SeparatorLine
        Me.KryptonLabel2.Location = New System.Drawing.Point(11, 32)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(243, 20)
        Me.KryptonLabel2.TabIndex = 9
        Me.KryptonLabel2.Values.Text = "Stejná písmena ve více polích jsou povolena"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(11, 12)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(398, 20)
        Me.KryptonLabel1.TabIndex = 8
        Me.KryptonLabel1.Values.Text = "Zadejte až 8 písmen jednotek, které chcete zobrazit v rychlém přehledu"
        '
        'tbP8
        '
        Me.tbP8.Location = New System.Drawing.Point(744, 12)
        Me.tbP8.Mask = "A"
        Me.tbP8.Name = "tbP8"
        Me.tbP8.Size = New System.Drawing.Size(36, 20)
        Me.tbP8.TabIndex = 7
        Me.tbP8.Visible = False
        '
        'tbP7
        '
        Me.tbP7.Location = New System.Drawing.Point(702, 12)
        Me.tbP7.Mask = "A"
        Me.tbP7.Name = "tbP7"
        Me.tbP7.Size = New System.Drawing.Size(36, 20)
        Me.tbP7.TabIndex = 6
        '
        'tbP6
        '
        Me.tbP6.Location = New System.Drawing.Point(660, 12)
        Me.tbP6.Mask = "A"
        Me.tbP6.Name = "tbP6"
        Me.tbP6.Size = New System.Drawing.Size(36, 20)
        Me.tbP6.TabIndex = 5
        '
        'tbP5
        '
        Me.tbP5.Location = New System.Drawing.Point(618, 12)
        Me.tbP5.Mask = "A"
        Me.tbP5.Name = "tbP5"
        Me.tbP5.Size = New System.Drawing.Size(36, 20)
        Me.tbP5.TabIndex = 4
        '
        'tbP4
        '
        Me.tbP4.Location = New System.Drawing.Point(576, 12)
        Me.tbP4.Mask = "A"
        Me.tbP4.Name = "tbP4"
        Me.tbP4.Size = New System.Drawing.Size(36, 20)
        Me.tbP4.TabIndex = 3
        '
        'tbP3
        '
        Me.tbP3.Location = New System.Drawing.Point(534, 12)
        Me.tbP3.Mask = "A"
        Me.tbP3.Name = "tbP3"
        Me.tbP3.Size = New System.Drawing.Size(36, 20)
        Me.tbP3.TabIndex = 2
        '
        'tbP2
        '
        Me.tbP2.Location = New System.Drawing.Point(492, 12)
        Me.tbP2.Mask = "A"
        Me.tbP2.Name = "tbP2"
        Me.tbP2.Size = New System.Drawing.Size(36, 20)
        Me.tbP2.TabIndex = 1
        '
        'tbP1
        '
        Me.tbP1.Location = New System.Drawing.Point(450, 12)
        Me.tbP1.Mask = "A"
        Me.tbP1.Name = "tbP1"
        Me.tbP1.Size = New System.Drawing.Size(36, 20)
        Me.tbP1.TabIndex = 0
        '
        'bgSlot2
        '
        Me.bgSlot2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.HbtnAktualizovat, Me.ButtonSpecHeaderGroup1, Me.hbtnSlot2})
        Me.bgSlot2.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot2.Location = New System.Drawing.Point(0, 36)
        Me.bgSlot2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot2.MaximumSize = New System.Drawing.Size(864, 146)
        Me.bgSlot2.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot2.Name = "bgSlot2"
        Me.bgSlot2.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot2.TabIndex = 1
        Me.bgSlot2.ValuesPrimary.Heading = "Smazání dat"
        Me.bgSlot2.ValuesPrimary.Image = CType(resources.GetObject("bgSlot2.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot2.ValuesSecondary.Description = "FreeSlot"
        Me.bgSlot2.ValuesSecondary.Heading = "FreeSlot"
        Me.bgSlot2.Visible = False
        '
        'HbtnAktualizovat
        '
        Me.HbtnAktualizovat.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.LowProfile
        Me.HbtnAktualizovat.Text = "Aktualizovat"
        Me.HbtnAktualizovat.UniqueName = "78AFBFDC5148427FC78EB5F79966D4D9"
        Me.HbtnAktualizovat.Visible = False
        '
        'ButtonSpecHeaderGroup1
        '
        Me.ButtonSpecHeaderGroup1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.ButtonSpecHeaderGroup1.Image = CType(resources.GetObject("ButtonSpecHeaderGroup1.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup1.UniqueName = "2DF07041B560409720BF4C649EA786FA"
        '
        'hbtnSlot2
        '
        Me.hbtnSlot2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        Me.hbtnSlot2.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'bgSlot3
        '
        Me.bgSlot3.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.HbtnAktivaceOnline, Me.ButtonSpecHeaderGroup2, Me.hbtnSlot3})
        Me.bgSlot3.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot3.Location = New System.Drawing.Point(0, 71)
        Me.bgSlot3.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot3.MaximumSize = New System.Drawing.Size(864, 192)
        Me.bgSlot3.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot3.Name = "bgSlot3"
        '
        'bgSlot3.Panel
        '
        Me.bgSlot3.Panel.Controls.Add(Me.KryptonLabel3)
        Me.bgSlot3.Panel.Controls.Add(Me.PictureBox1)
        Me.bgSlot3.Panel.Controls.Add(Me.KryptonGroup2)
        Me.bgSlot3.Panel.Controls.Add(Me.KryptonButton1)
        Me.bgSlot3.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot3.TabIndex = 2
        Me.bgSlot3.ValuesPrimary.Heading = "Pročištění grafu"
        Me.bgSlot3.ValuesPrimary.Image = CType(resources.GetObject("bgSlot3.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot3.ValuesSecondary.Heading = "Pročištění zpřehlední graf"
        '
        'HbtnAktivaceOnline
        '
        Me.HbtnAktivaceOnline.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.LowProfile
        Me.HbtnAktivaceOnline.Text = "Aktivovat program online"
        Me.HbtnAktivaceOnline.UniqueName = "41A181305DD94898A8AB2B56E9B1F57B"
        Me.HbtnAktivaceOnline.Visible = False
        '
        'ButtonSpecHeaderGroup2
        '
        Me.ButtonSpecHeaderGroup2.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.ButtonSpecHeaderGroup2.Image = CType(resources.GetObject("ButtonSpecHeaderGroup2.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup2.UniqueName = "F85C9798A2D742773381D7E5C9A11B05"
        '
        'hbtnSlot3
        '
        Me.hbtnSlot3.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.True
        Me.hbtnSlot3.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        Me.hbtnSlot3.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(11, 10)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(314, 68)
        Me.KryptonLabel3.TabIndex = 26
        Me.KryptonLabel3.Values.Text = "Funkce pročištění grafu odstraní z grafů stejné hodnoty." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "V grafu se poté nevyskytují stejné hodnoty vedle sebe." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Neplatí pro grafy historie složek."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(379, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(444, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'KryptonGroup2
        '
        Me.KryptonGroup2.Location = New System.Drawing.Point(11, 98)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        '
        'KryptonGroup2.Panel
        '
        Me.KryptonGroup2.Panel.Controls.Add(Me.panProcento)
        Me.KryptonGroup2.Size = New System.Drawing.Size(194, 16)
        Me.KryptonGroup2.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KryptonGroup2.StateCommon.Border.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonGroup2.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right)), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup2.TabIndex = 24
        '
        'panProcento
        '
        Me.panProcento.Location = New System.Drawing.Point(0, 0)
        Me.panProcento.Name = "panProcento"
        Me.panProcento.Size = New System.Drawing.Size(0, 16)
        Me.panProcento.StateCommon.Color1 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.panProcento.TabIndex = 2
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(211, 93)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(114, 25)
        Me.KryptonButton1.TabIndex = 1
        Me.KryptonButton1.Values.Text = "Spuštit pročištění"
        '
        'bgSlot4
        '
        Me.bgSlot4.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.HbtnUložit, Me.ButtonSpecHeaderGroup3, Me.hbtnSlot4})
        Me.bgSlot4.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot4.Location = New System.Drawing.Point(0, 106)
        Me.bgSlot4.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot4.MaximumSize = New System.Drawing.Size(864, 96)
        Me.bgSlot4.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot4.Name = "bgSlot4"
        '
        'bgSlot4.Panel
        '
        Me.bgSlot4.Panel.Controls.Add(Me.KryptonLabel4)
        Me.bgSlot4.Panel.Controls.Add(Me.chbtnScannIfFormClosing)
        Me.bgSlot4.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot4.TabIndex = 3
        Me.bgSlot4.ValuesPrimary.Heading = "Možnosti programu"
        Me.bgSlot4.ValuesPrimary.Image = CType(resources.GetObject("bgSlot4.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot4.ValuesSecondary.Heading = "Upřesněte chování programu"
        '
        'HbtnUložit
        '
        Me.HbtnUložit.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.LowProfile
        Me.HbtnUložit.Text = "Uložit změny"
        Me.HbtnUložit.UniqueName = "E376096D0A3543229E943D645B4B0B90"
        '
        'ButtonSpecHeaderGroup3
        '
        Me.ButtonSpecHeaderGroup3.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.ButtonSpecHeaderGroup3.Image = CType(resources.GetObject("ButtonSpecHeaderGroup3.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup3.UniqueName = "9CDDFB889A9B404AC68D807F7382F970"
        '
        'hbtnSlot4
        '
        Me.hbtnSlot4.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        Me.hbtnSlot4.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(11, 10)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(92, 20)
        Me.KryptonLabel4.TabIndex = 1
        Me.KryptonLabel4.Values.Text = "Historie složek:"
        '
        'chbtnScannIfFormClosing
        '
        Me.chbtnScannIfFormClosing.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chbtnScannIfFormClosing.Location = New System.Drawing.Point(167, 10)
        Me.chbtnScannIfFormClosing.Name = "chbtnScannIfFormClosing"
        Me.chbtnScannIfFormClosing.Size = New System.Drawing.Size(281, 20)
        Me.chbtnScannIfFormClosing.TabIndex = 0
        Me.chbtnScannIfFormClosing.Text = "Spustit kontrolu při každém uzavření programu"
        Me.chbtnScannIfFormClosing.Values.Text = "Spustit kontrolu při každém uzavření programu"
        '
        'bgSlot5
        '
        Me.bgSlot5.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup4, Me.hbtnSlot5})
        Me.bgSlot5.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot5.Location = New System.Drawing.Point(0, 141)
        Me.bgSlot5.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot5.MaximumSize = New System.Drawing.Size(864, 225)
        Me.bgSlot5.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot5.Name = "bgSlot5"
        Me.bgSlot5.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot5.TabIndex = 4
        Me.bgSlot5.ValuesPrimary.Heading = "FreeSlot"
        Me.bgSlot5.ValuesPrimary.Image = CType(resources.GetObject("bgSlot5.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot5.ValuesSecondary.Description = "FreeSlot"
        Me.bgSlot5.ValuesSecondary.Heading = "FreeSlot"
        Me.bgSlot5.Visible = False
        '
        'ButtonSpecHeaderGroup4
        '
        Me.ButtonSpecHeaderGroup4.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.ButtonSpecHeaderGroup4.Image = CType(resources.GetObject("ButtonSpecHeaderGroup4.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup4.UniqueName = "804125304DEB4171678D0269417FEF1E"
        '
        'hbtnSlot5
        '
        Me.hbtnSlot5.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        Me.hbtnSlot5.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.myGoldHeadico})
        Me.ClientSize = New System.Drawing.Size(865, 512)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 550)
        Me.MinimumSize = New System.Drawing.Size(881, 550)
        Me.Name = "form2"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gold! DriveSpace 5: Možnosti programu"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.bgSlot1.Panel.ResumeLayout(False)
        Me.bgSlot1.Panel.PerformLayout()
        CType(Me.bgSlot1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot1.ResumeLayout(False)
        CType(Me.bgSlot2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot2.ResumeLayout(False)
        Me.bgSlot3.Panel.ResumeLayout(False)
        Me.bgSlot3.Panel.PerformLayout()
        CType(Me.bgSlot3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup2.ResumeLayout(False)
        CType(Me.panProcento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot4.Panel.ResumeLayout(False)
        Me.bgSlot4.Panel.PerformLayout()
        CType(Me.bgSlot4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot4.ResumeLayout(False)
        CType(Me.bgSlot5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents myGoldHeadico As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents bgSlot1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents tempTrans1 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnSlot1 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents bgSlot2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HbtnAktualizovat As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup1 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnSlot2 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents bgSlot3 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HbtnAktivaceOnline As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup2 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnSlot3 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Private WithEvents bgSlot4 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HbtnUložit As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup3 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnSlot4 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Private WithEvents bgSlot5 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup4 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnSlot5 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents tbP8 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents tbP7 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents tbP6 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents tbP5 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents tbP4 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents tbP3 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents tbP2 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents tbP1 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ButtonSpecHeaderGroup5 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroup2 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents panProcento As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents chbtnScannIfFormClosing As ComponentFactory.Krypton.Toolkit.KryptonCheckBox

End Class

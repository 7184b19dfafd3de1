<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgramForm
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
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.bgSlot1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HbtnAktivaceOnline = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.lblAktivováno = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.gbOnlineAktivace = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblOnlineAktivace = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.gbOfflineAktivace = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblAktivačníKlíč = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tbAktivačníKlíč = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.btnAktivovat = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.bgSlot2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.hbtnSlot2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.lblNainstalovanáVerze = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblNejnovějšíVerze = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.bgSlot3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HbtnUložit = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.lblNeprůhlednost = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudNeprůhlednost = New System.Windows.Forms.NumericUpDown()
        Me.chbVždyNavrchu = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chbNaHlavnímPanelu = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chbDoOznamovacíOblasti = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblGrafickýStyl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cbGrafickýStyl = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.bgSlot4 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.hbtnSlot4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.lblNázevProgramu = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblVerzeProgramu = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.bgSlot1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot1.Panel.SuspendLayout()
        Me.bgSlot1.SuspendLayout()
        CType(Me.gbOnlineAktivace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOnlineAktivace.Panel.SuspendLayout()
        Me.gbOnlineAktivace.SuspendLayout()
        CType(Me.gbOfflineAktivace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOfflineAktivace.Panel.SuspendLayout()
        Me.gbOfflineAktivace.SuspendLayout()
        CType(Me.bgSlot2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot2.Panel.SuspendLayout()
        Me.bgSlot2.SuspendLayout()
        CType(Me.bgSlot3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot3.Panel.SuspendLayout()
        Me.bgSlot3.SuspendLayout()
        CType(Me.nudNeprůhlednost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbGrafickýStyl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgSlot4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot4.Panel.SuspendLayout()
        Me.bgSlot4.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(865, 512)
        Me.KryptonPanel1.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot1)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot2)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot3)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot4)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(865, 512)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'bgSlot1
        '
        Me.bgSlot1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.HbtnAktivaceOnline, Me.hbtnSlot1})
        Me.bgSlot1.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 3)
        Me.bgSlot1.MaximumSize = New System.Drawing.Size(840, 200)
        Me.bgSlot1.MinimumSize = New System.Drawing.Size(840, 32)
        Me.bgSlot1.Name = "bgSlot1"
        '
        'bgSlot1.Panel
        '
        Me.bgSlot1.Panel.Controls.Add(Me.lblAktivováno)
        Me.bgSlot1.Panel.Controls.Add(Me.gbOnlineAktivace)
        Me.bgSlot1.Panel.Controls.Add(Me.gbOfflineAktivace)
        Me.bgSlot1.Size = New System.Drawing.Size(840, 32)
        Me.bgSlot1.TabIndex = 0
        Me.bgSlot1.ValuesPrimary.Heading = "Aktivace"
        Me.bgSlot1.ValuesSecondary.Heading = "Stav aktivace programu"
        '
        'HbtnAktivaceOnline
        '
        Me.HbtnAktivaceOnline.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.LowProfile
        Me.HbtnAktivaceOnline.Text = "Aktivovat program online"
        Me.HbtnAktivaceOnline.Visible = False
        '
        'hbtnSlot1
        '
        Me.hbtnSlot1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        '
        'lblAktivováno
        '
        Me.lblAktivováno.Location = New System.Drawing.Point(11, 10)
        Me.lblAktivováno.Name = "lblAktivováno"
        Me.lblAktivováno.TabIndex = 0
        Me.lblAktivováno.Values.Text = "Program je aktivován"
        Me.lblAktivováno.Visible = False
        '
        'gbOnlineAktivace
        '
        Me.gbOnlineAktivace.Location = New System.Drawing.Point(11, 36)
        Me.gbOnlineAktivace.Name = "gbOnlineAktivace"
        '
        'gbOnlineAktivace.Panel
        '
        Me.gbOnlineAktivace.Panel.Controls.Add(Me.lblOnlineAktivace)
        Me.gbOnlineAktivace.Size = New System.Drawing.Size(380, 100)
        Me.gbOnlineAktivace.TabIndex = 1
        '
        'lblOnlineAktivace
        '
        Me.lblOnlineAktivace.Location = New System.Drawing.Point(10, 10)
        Me.lblOnlineAktivace.Name = "lblOnlineAktivace"
        Me.lblOnlineAktivace.TabIndex = 0
        Me.lblOnlineAktivace.Values.Text = "Online aktivace:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tlačítko Aktivovat program online v záhlaví" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "otevře aktivační stránku programu."
        '
        'gbOfflineAktivace
        '
        Me.gbOfflineAktivace.Location = New System.Drawing.Point(400, 36)
        Me.gbOfflineAktivace.Name = "gbOfflineAktivace"
        '
        'gbOfflineAktivace.Panel
        '
        Me.gbOfflineAktivace.Panel.Controls.Add(Me.lblAktivačníKlíč)
        Me.gbOfflineAktivace.Panel.Controls.Add(Me.tbAktivačníKlíč)
        Me.gbOfflineAktivace.Panel.Controls.Add(Me.btnAktivovat)
        Me.gbOfflineAktivace.Size = New System.Drawing.Size(420, 100)
        Me.gbOfflineAktivace.TabIndex = 2
        '
        'lblAktivačníKlíč
        '
        Me.lblAktivačníKlíč.Location = New System.Drawing.Point(10, 10)
        Me.lblAktivačníKlíč.Name = "lblAktivačníKlíč"
        Me.lblAktivačníKlíč.TabIndex = 0
        Me.lblAktivačníKlíč.Values.Text = "Offline aktivace, aktivační klíč:"
        '
        'tbAktivačníKlíč
        '
        Me.tbAktivačníKlíč.Location = New System.Drawing.Point(10, 36)
        Me.tbAktivačníKlíč.Name = "tbAktivačníKlíč"
        Me.tbAktivačníKlíč.Size = New System.Drawing.Size(250, 20)
        Me.tbAktivačníKlíč.TabIndex = 1
        '
        'btnAktivovat
        '
        Me.btnAktivovat.Location = New System.Drawing.Point(270, 33)
        Me.btnAktivovat.Name = "btnAktivovat"
        Me.btnAktivovat.Size = New System.Drawing.Size(120, 25)
        Me.btnAktivovat.TabIndex = 2
        Me.btnAktivovat.Values.Text = "Aktivovat"
        '
        'bgSlot2
        '
        Me.bgSlot2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.hbtnSlot2})
        Me.bgSlot2.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot2.MaximumSize = New System.Drawing.Size(840, 110)
        Me.bgSlot2.MinimumSize = New System.Drawing.Size(840, 32)
        Me.bgSlot2.Name = "bgSlot2"
        '
        'bgSlot2.Panel
        '
        Me.bgSlot2.Panel.Controls.Add(Me.lblNainstalovanáVerze)
        Me.bgSlot2.Panel.Controls.Add(Me.lblNejnovějšíVerze)
        Me.bgSlot2.Size = New System.Drawing.Size(840, 32)
        Me.bgSlot2.TabIndex = 1
        Me.bgSlot2.ValuesPrimary.Heading = "Aktualizace"
        Me.bgSlot2.ValuesSecondary.Heading = "Verze programu"
        '
        'hbtnSlot2
        '
        Me.hbtnSlot2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        '
        'lblNainstalovanáVerze
        '
        Me.lblNainstalovanáVerze.Location = New System.Drawing.Point(11, 10)
        Me.lblNainstalovanáVerze.Name = "lblNainstalovanáVerze"
        Me.lblNainstalovanáVerze.TabIndex = 0
        Me.lblNainstalovanáVerze.Values.Text = "Nainstalovaná verze:"
        '
        'lblNejnovějšíVerze
        '
        Me.lblNejnovějšíVerze.Location = New System.Drawing.Point(11, 32)
        Me.lblNejnovějšíVerze.Name = "lblNejnovějšíVerze"
        Me.lblNejnovějšíVerze.TabIndex = 1
        Me.lblNejnovějšíVerze.Values.Text = "Nejnovější verze: nezjištěno"
        '
        'bgSlot3
        '
        Me.bgSlot3.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.HbtnUložit, Me.hbtnSlot3})
        Me.bgSlot3.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot3.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot3.MaximumSize = New System.Drawing.Size(840, 200)
        Me.bgSlot3.MinimumSize = New System.Drawing.Size(840, 32)
        Me.bgSlot3.Name = "bgSlot3"
        '
        'bgSlot3.Panel
        '
        Me.bgSlot3.Panel.Controls.Add(Me.lblNeprůhlednost)
        Me.bgSlot3.Panel.Controls.Add(Me.nudNeprůhlednost)
        Me.bgSlot3.Panel.Controls.Add(Me.chbVždyNavrchu)
        Me.bgSlot3.Panel.Controls.Add(Me.chbNaHlavnímPanelu)
        Me.bgSlot3.Panel.Controls.Add(Me.chbDoOznamovacíOblasti)
        Me.bgSlot3.Panel.Controls.Add(Me.lblGrafickýStyl)
        Me.bgSlot3.Panel.Controls.Add(Me.cbGrafickýStyl)
        Me.bgSlot3.Size = New System.Drawing.Size(840, 32)
        Me.bgSlot3.TabIndex = 2
        Me.bgSlot3.ValuesPrimary.Heading = "Možnosti okna"
        Me.bgSlot3.ValuesSecondary.Heading = "Vzhled a chování hlavního okna od příštího spuštění"
        '
        'HbtnUložit
        '
        Me.HbtnUložit.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.LowProfile
        Me.HbtnUložit.Text = "Uložit"
        '
        'hbtnSlot3
        '
        Me.hbtnSlot3.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        '
        'lblNeprůhlednost
        '
        Me.lblNeprůhlednost.Location = New System.Drawing.Point(11, 10)
        Me.lblNeprůhlednost.Name = "lblNeprůhlednost"
        Me.lblNeprůhlednost.TabIndex = 0
        Me.lblNeprůhlednost.Values.Text = "Neprůhlednost okna (%):"
        '
        'nudNeprůhlednost
        '
        Me.nudNeprůhlednost.Location = New System.Drawing.Point(200, 8)
        Me.nudNeprůhlednost.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudNeprůhlednost.Name = "nudNeprůhlednost"
        Me.nudNeprůhlednost.Size = New System.Drawing.Size(60, 20)
        Me.nudNeprůhlednost.TabIndex = 1
        Me.nudNeprůhlednost.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'chbVždyNavrchu
        '
        Me.chbVždyNavrchu.Location = New System.Drawing.Point(11, 36)
        Me.chbVždyNavrchu.Name = "chbVždyNavrchu"
        Me.chbVždyNavrchu.TabIndex = 2
        Me.chbVždyNavrchu.Values.Text = "Okno vždy navrchu"
        '
        'chbNaHlavnímPanelu
        '
        Me.chbNaHlavnímPanelu.Location = New System.Drawing.Point(11, 60)
        Me.chbNaHlavnímPanelu.Name = "chbNaHlavnímPanelu"
        Me.chbNaHlavnímPanelu.TabIndex = 3
        Me.chbNaHlavnímPanelu.Values.Text = "Zobrazit okno na hlavním panelu"
        '
        'chbDoOznamovacíOblasti
        '
        Me.chbDoOznamovacíOblasti.Location = New System.Drawing.Point(11, 84)
        Me.chbDoOznamovacíOblasti.Name = "chbDoOznamovacíOblasti"
        Me.chbDoOznamovacíOblasti.TabIndex = 4
        Me.chbDoOznamovacíOblasti.Values.Text = "Při minimalizaci skrýt okno do oznamovací oblasti"
        '
        'lblGrafickýStyl
        '
        Me.lblGrafickýStyl.Location = New System.Drawing.Point(11, 112)
        Me.lblGrafickýStyl.Name = "lblGrafickýStyl"
        Me.lblGrafickýStyl.TabIndex = 5
        Me.lblGrafickýStyl.Values.Text = "Grafický styl:"
        '
        'cbGrafickýStyl
        '
        Me.cbGrafickýStyl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrafickýStyl.Items.AddRange(New Object() {"2007 Blue", "2007 Silver", "2007 Black", "2010 Blue", "2010 Silver", "2010 Black", "2003 Office", "SparkleBlue", "System"})
        Me.cbGrafickýStyl.Location = New System.Drawing.Point(200, 110)
        Me.cbGrafickýStyl.Name = "cbGrafickýStyl"
        Me.cbGrafickýStyl.Size = New System.Drawing.Size(121, 21)
        Me.cbGrafickýStyl.TabIndex = 6
        '
        'bgSlot4
        '
        Me.bgSlot4.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.hbtnSlot4})
        Me.bgSlot4.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot4.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot4.MaximumSize = New System.Drawing.Size(840, 110)
        Me.bgSlot4.MinimumSize = New System.Drawing.Size(840, 32)
        Me.bgSlot4.Name = "bgSlot4"
        '
        'bgSlot4.Panel
        '
        Me.bgSlot4.Panel.Controls.Add(Me.lblNázevProgramu)
        Me.bgSlot4.Panel.Controls.Add(Me.lblVerzeProgramu)
        Me.bgSlot4.Size = New System.Drawing.Size(840, 32)
        Me.bgSlot4.TabIndex = 3
        Me.bgSlot4.ValuesPrimary.Heading = "O programu"
        Me.bgSlot4.ValuesSecondary.Heading = "Informace o programu"
        '
        'hbtnSlot4
        '
        Me.hbtnSlot4.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDownDouble
        '
        'lblNázevProgramu
        '
        Me.lblNázevProgramu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNázevProgramu.Location = New System.Drawing.Point(11, 10)
        Me.lblNázevProgramu.Name = "lblNázevProgramu"
        Me.lblNázevProgramu.TabIndex = 0
        '
        'lblVerzeProgramu
        '
        Me.lblVerzeProgramu.Location = New System.Drawing.Point(11, 32)
        Me.lblVerzeProgramu.Name = "lblVerzeProgramu"
        Me.lblVerzeProgramu.TabIndex = 1
        '
        'ProgramForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(865, 512)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 550)
        Me.MinimumSize = New System.Drawing.Size(881, 550)
        Me.Name = "ProgramForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gold! DriveSpace 5: Program"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.bgSlot1.Panel.ResumeLayout(False)
        Me.bgSlot1.Panel.PerformLayout()
        CType(Me.bgSlot1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot1.ResumeLayout(False)
        Me.gbOnlineAktivace.Panel.ResumeLayout(False)
        Me.gbOnlineAktivace.Panel.PerformLayout()
        CType(Me.gbOnlineAktivace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOnlineAktivace.ResumeLayout(False)
        Me.gbOfflineAktivace.Panel.ResumeLayout(False)
        Me.gbOfflineAktivace.Panel.PerformLayout()
        CType(Me.gbOfflineAktivace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOfflineAktivace.ResumeLayout(False)
        Me.bgSlot2.Panel.ResumeLayout(False)
        Me.bgSlot2.Panel.PerformLayout()
        CType(Me.bgSlot2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot2.ResumeLayout(False)
        Me.bgSlot3.Panel.ResumeLayout(False)
        Me.bgSlot3.Panel.PerformLayout()
        CType(Me.bgSlot3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot3.ResumeLayout(False)
        CType(Me.nudNeprůhlednost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbGrafickýStyl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot4.Panel.ResumeLayout(False)
        Me.bgSlot4.Panel.PerformLayout()
        CType(Me.bgSlot4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents bgSlot1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HbtnAktivaceOnline As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnSlot1 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents lblAktivováno As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents gbOnlineAktivace As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents lblOnlineAktivace As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents gbOfflineAktivace As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents lblAktivačníKlíč As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents tbAktivačníKlíč As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents btnAktivovat As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents bgSlot2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents hbtnSlot2 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents lblNainstalovanáVerze As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblNejnovějšíVerze As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents bgSlot3 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HbtnUložit As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnSlot3 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents lblNeprůhlednost As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents nudNeprůhlednost As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbVždyNavrchu As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chbNaHlavnímPanelu As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chbDoOznamovacíOblasti As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents lblGrafickýStyl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cbGrafickýStyl As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents bgSlot4 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents hbtnSlot4 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents lblNázevProgramu As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVerzeProgramu As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class

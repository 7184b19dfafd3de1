Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' Program window: activation, update, window options and about. Form1 sets InternCommand to the
''' section that opens expanded. The window options are kept in set.ini [General], where Form1_Load
''' reads them at the next start.
''' </summary>
Public Class ProgramForm
    Dim ini As New workIni.IniReader(My.Application.Info.DirectoryPath & "\set.ini")

    Private Sub ProgramForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' At most one slot opens expanded: the one whose heading matches InternCommand exactly.
        ' Any other value, empty included, leaves all four collapsed.
        RozbalitSlot(bgSlot1, hbtnSlot1, Form1.InternCommand = "Aktivace")
        RozbalitSlot(bgSlot2, hbtnSlot2, Form1.InternCommand = "Aktualizace")
        RozbalitSlot(bgSlot3, hbtnSlot3, Form1.InternCommand = "Možnosti okna")
        RozbalitSlot(bgSlot4, hbtnSlot4, Form1.InternCommand = "O programu")

        lblNainstalovanáVerze.Text = "Nainstalovaná verze: " & Form1.pcverze
        lblNázevProgramu.Text = Form1.Text
        lblVerzeProgramu.Text = "Verze " & Form1.pcverze

        ' Clamped because a NumericUpDown throws on a value outside Minimum to Maximum. With a
        ' Maximum of 100, a stored 250 shows 100. A missing or non-numeric Opac reads as 100
        ' before clamping.
        nudNeprůhlednost.Value = Math.Max(nudNeprůhlednost.Minimum, Math.Min(nudNeprůhlednost.Maximum, ini.ReadInteger("General", "Opac", 100)))
        chbVždyNavrchu.Checked = ini.ReadBoolean("General", "OnTop", False)
        chbNaHlavnímPanelu.Checked = ini.ReadBoolean("General", "OnTask", True)
        chbDoOznamovacíOblasti.Checked = ini.ReadBoolean("General", "HideToSysTray", False)
        cbGrafickýStyl.SelectedItem = ini.ReadString("General", "GrStyle", "2010 Blue")
    End Sub

    Private Sub RozbalitSlot(ByVal slot As KryptonHeaderGroup, ByVal tlačítko As ButtonSpecHeaderGroup, ByVal rozbalit As Boolean)
        ' The designer's MaximumSize and MinimumSize serve as the expanded and collapsed sizes.
        ' The arrow style records which state the slot is in, and hbtnSlot_Click reads it back.
        slot.Size = If(rozbalit, slot.MaximumSize, slot.MinimumSize)
        tlačítko.Type = If(rozbalit, PaletteButtonSpecStyle.DropUpDouble, PaletteButtonSpecStyle.DropDownDouble)
    End Sub

    Private Sub hbtnSlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot1.Click, hbtnSlot2.Click, hbtnSlot3.Click, hbtnSlot4.Click
        Dim tlačítka As ButtonSpecHeaderGroup() = {hbtnSlot1, hbtnSlot2, hbtnSlot3, hbtnSlot4}
        ' The button's index picks the slot at the same index, so both arrays must keep one order.
        ' A DropDownDouble arrow marks a collapsed slot, so the click expands it; otherwise it
        ' collapses.
        Dim i As Integer = Array.IndexOf(tlačítka, sender)
        RozbalitSlot({bgSlot1, bgSlot2, bgSlot3, bgSlot4}(i), tlačítka(i), tlačítka(i).Type = PaletteButtonSpecStyle.DropDownDouble)
    End Sub

    Private Sub HbtnAktivaceOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktivaceOnline.Click
        Try
            ' A failure to open the page is caught and dropped, so the click may do nothing
            ' visible.
            Process.Start(Form1.actPointPage)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Stores the typed key and lets Form1.KontrolaAktivace judge it.</summary>
    Private Sub btnAktivovat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAktivovat.Click
        ' Written to disk at once, before Form1.KontrolaAktivace runs. An empty box is stored as
        ' an empty value.
        ini.Write("Activate", "Key", tbAktivačníKlíč.Text)
        Form1.KontrolaAktivace()
        If Form1.aktivováno Then
            lblAktivováno.Visible = True
            KryptonMessageBox.Show("Program je aktivován", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            KryptonMessageBox.Show("Neplatný aktivační klíč", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub HbtnUložit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnUložit.Click
        ' Stored as text: the opacity as a number and the check boxes as True or False, which
        ' ReadInteger and ReadBoolean parse back in ProgramForm_Load.
        ini.Write("General", "Opac", nudNeprůhlednost.Value)
        ini.Write("General", "OnTop", chbVždyNavrchu.Checked)
        ini.Write("General", "OnTask", chbNaHlavnímPanelu.Checked)
        ini.Write("General", "HideToSysTray", chbDoOznamovacíOblasti.Checked)
        ini.Write("General", "GrStyle", cbGrafickýStyl.Text)
        KryptonMessageBox.Show("Uloženo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class

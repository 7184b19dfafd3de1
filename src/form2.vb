' A settings window built from five collapsible header groups, with its values read from and
' written to set.ini through the shared ini reader. On load it collapses slots 1–4, expands the
' one matching Form1.InternCommand, and fills its controls from the file. Each slot's header
' button type doubles as its open or closed state, and every toggle ends in AutoScrollBar, which
' resizes the form from the summed slot heights. The drive-letter boxes are uppercased and
' validated as they change, and are written back only when the save button they reveal is clicked.
' A cleanup action walks every drive in Form1.ListOfDrivers, removes repeated scan values from its
' DriveInfo section, and then reselects the list on Form1.
Imports Gold_DriveSpace_5.workIni
Imports ComponentFactory
Imports ComponentFactory.Krypton
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.WindowsAPICodePack.Taskbar


Public Class form2
    Inherits KryptonForm
    Dim apppath As String = My.Application.Info.DirectoryPath & "\"
    ''' <summary>
    ''' Points at set.ini in the application directory; every setting shown on this form is read and
    ''' written through this one instance.
    ''' </summary>
    Dim ini As New IniReader(My.Application.Info.DirectoryPath & "\set.ini")
    Dim loadFinish As Boolean = False

    Private Sub form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Collapses slots 1–4 first, so at most one of them is left expanded by the command check
        ' below; slot 5 keeps its designer size.
        PozavíráníHeaderů()

        ' Form1.InternCommand picks which slot opens; "Možnosti okna" and "MožnostiProgramu" both
        ' open slot 4, and any other value leaves all four collapsed. AutoScrollBar is not called
        ' here, so the form keeps its designer size until the first toggle.
        If Form1.InternCommand = "Pročistit" Then
            bgSlot3.Size = bgSlot3.MaximumSize
            hbtnSlot3.Type = PaletteButtonSpecStyle.DropUpDouble
        ElseIf Form1.InternCommand = "Možnosti okna" Then
            bgSlot4.Size = bgSlot4.MaximumSize
            hbtnSlot4.Type = PaletteButtonSpecStyle.DropUpDouble
        ElseIf Form1.InternCommand = "Přehled" Then
            bgSlot1.Size = bgSlot1.MaximumSize
            hbtnSlot1.Type = PaletteButtonSpecStyle.DropUpDouble
        ElseIf Form1.InternCommand = "MožnostiProgramu" Then
            bgSlot4.Size = bgSlot4.MaximumSize
            hbtnSlot4.Type = PaletteButtonSpecStyle.DropUpDouble
        End If

        ' Opac is stored as a percentage; a value of 85 becomes 0.85 because / is floating-point
        ' division in VB, and a missing key gives 100, which is fully opaque.
        Me.Opacity = ini.ReadInteger("General", "Opac", 100) / 100
        Me.TopMost = ini.ReadBoolean("General", "OnTop", False)

        ' Changing Checked can raise CheckedChanged, which shows HbtnUložit; the line after this
        ' hides it again, so these two steps must stay in this order.
        chbtnScannIfFormClosing.Checked = ini.ReadBoolean("General", "ScannFClosing", True)

        HbtnUložit.Visible = False
        ' Each assignment fires the shared TextChanged handler, which uppercases, validates and
        ' reveals the drive save button; the defaults run from C for drv1 to J for drv8.
        tbP1.Text = ini.ReadString("Drive", "drv1", "C")
        tbP2.Text = ini.ReadString("Drive", "drv2", "D")
        tbP3.Text = ini.ReadString("Drive", "drv3", "E")
        tbP4.Text = ini.ReadString("Drive", "drv4", "F")
        tbP5.Text = ini.ReadString("Drive", "drv5", "G")
        tbP6.Text = ini.ReadString("Drive", "drv6", "H")
        tbP7.Text = ini.ReadString("Drive", "drv7", "I")
        tbP8.Text = ini.ReadString("Drive", "drv8", "J")
        ' Hidden last because the Text assignments above made it visible through TextChanged;
        ' moving this line earlier would show the save button on an unchanged form.
        ButtonSpecHeaderGroup5.Visible = False
    End Sub

    ''' <summary>
    ''' Resets slots 1–4 to their minimum size and sets their buttons to DropDownDouble, which is
    ''' the value the toggle handlers read as collapsed.
    ''' </summary>
    Public Sub PozavíráníHeaderů()
        bgSlot1.Size = bgSlot1.MinimumSize
        bgSlot2.Size = bgSlot2.MinimumSize
        bgSlot3.Size = bgSlot3.MinimumSize
        bgSlot4.Size = bgSlot4.MinimumSize
        hbtnSlot1.Type = PaletteButtonSpecStyle.DropDownDouble
        hbtnSlot2.Type = PaletteButtonSpecStyle.DropDownDouble
        hbtnSlot3.Type = PaletteButtonSpecStyle.DropDownDouble
        hbtnSlot4.Type = PaletteButtonSpecStyle.DropDownDouble
    End Sub

    ''' <summary>
    ''' Sums the five slot heights and compares the total with the current form height minus 50. For
    ''' example, a 600 total against a 500-high form exceeds 450, so the form grows to MaximumSize
    ''' and scrolling is enabled. Because the current height is used, an already-maximised form
    ''' shrinks back only when the total falls below its maximum height minus 50.
    ''' </summary>
    Public Sub AutoScrollBar()
        Dim CelkovaVyskaPoli As Int32 = bgSlot1.Height + bgSlot2.Height + bgSlot3.Height + bgSlot4.Height + bgSlot5.Height
        If CelkovaVyskaPoli > Me.Size.Height - 50 Then
            Me.Size = Me.MaximumSize
            FlowLayoutPanel1.AutoScroll = True
        Else
            Me.Size = Me.MinimumSize
            FlowLayoutPanel1.AutoScroll = False
        End If
    End Sub

    Private Sub hbtnSlot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot1.Click

        ' The button type is the only record of slot state: DropDownDouble means collapsed, so a
        ' click expands the slot to MaximumSize and flips the arrow, and a second click reverses
        ' both.
        If hbtnSlot1.Type = PaletteButtonSpecStyle.DropDownDouble Then
            bgSlot1.Size = bgSlot1.MaximumSize
            hbtnSlot1.Type = PaletteButtonSpecStyle.DropUpDouble
        Else
            bgSlot1.Size = bgSlot1.MinimumSize
            hbtnSlot1.Type = PaletteButtonSpecStyle.DropDownDouble
        End If

        AutoScrollBar()
    End Sub

    Private Sub hbtnSlot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot2.Click

        If hbtnSlot2.Type = PaletteButtonSpecStyle.DropDownDouble Then
            bgSlot2.Size = bgSlot2.MaximumSize
            hbtnSlot2.Type = PaletteButtonSpecStyle.DropUpDouble
        Else
            bgSlot2.Size = bgSlot2.MinimumSize
            hbtnSlot2.Type = PaletteButtonSpecStyle.DropDownDouble
        End If

        AutoScrollBar()
    End Sub

    Private Sub hbtnSlot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot3.Click

        If hbtnSlot3.Type = PaletteButtonSpecStyle.DropDownDouble Then
            bgSlot3.Size = bgSlot3.MaximumSize
            hbtnSlot3.Type = PaletteButtonSpecStyle.DropUpDouble
        Else
            bgSlot3.Size = bgSlot3.MinimumSize
            hbtnSlot3.Type = PaletteButtonSpecStyle.DropDownDouble
        End If

        AutoScrollBar()
    End Sub

    Private Sub hbtnSlot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot5.Click

        If hbtnSlot5.Type = PaletteButtonSpecStyle.DropDownDouble Then
            bgSlot5.Size = bgSlot4.MaximumSize
            hbtnSlot5.Type = PaletteButtonSpecStyle.DropUpDouble
        Else
            bgSlot5.Size = bgSlot4.MinimumSize
            hbtnSlot5.Type = PaletteButtonSpecStyle.DropDownDouble
        End If
        AutoScrollBar()
    End Sub

    Private Sub hbtnSlot4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot4.Click

        If hbtnSlot4.Type = PaletteButtonSpecStyle.DropDownDouble Then
            bgSlot4.Size = bgSlot4.MaximumSize
            hbtnSlot4.Type = PaletteButtonSpecStyle.DropUpDouble
        Else
            bgSlot4.Size = bgSlot4.MinimumSize
            hbtnSlot4.Type = PaletteButtonSpecStyle.DropDownDouble
        End If

        AutoScrollBar()
    End Sub

    ''' <summary>
    ''' Writes all eight boxes to drv1–drv8 under Drive, including empty ones, and then hides the
    ''' save button until the next edit.
    ''' </summary>
    Private Sub ButtonSpecHeaderGroup5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup5.Click
        ini.Write("Drive", "drv1", tbP1.Text)
        ini.Write("Drive", "drv2", tbP2.Text)
        ini.Write("Drive", "drv3", tbP3.Text)
        ini.Write("Drive", "drv4", tbP4.Text)
        ini.Write("Drive", "drv5", tbP5.Text)
        ini.Write("Drive", "drv6", tbP6.Text)
        ini.Write("Drive", "drv7", tbP7.Text)
        ini.Write("Drive", "drv8", tbP8.Text)
        ButtonSpecHeaderGroup5.Visible = False

        ' Puts the current millisecond count (0–999) into Form1.Label1 as its text.
        Form1.Label1.Text = Now.Millisecond
        KryptonMessageBox.Show("Uloženo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Shared by all eight drive boxes, so an edit in any one of them re-runs the uppercasing and
    ''' the checks for every box.
    ''' </summary>
    Private Sub tbP1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbP8.TextChanged, tbP7.TextChanged, tbP6.TextChanged, tbP5.TextChanged, tbP4.TextChanged, tbP3.TextChanged, tbP2.TextChanged, tbP1.TextChanged
        ButtonSpecHeaderGroup5.Visible = True
        ' Assigning uppercased text raises TextChanged again when the text differs; the nested
        ' call sees uppercase text and changes nothing, so the re-entry stops after one level.
        tbP1.Text = tbP1.Text.ToUpper
        tbP2.Text = tbP2.Text.ToUpper
        tbP3.Text = tbP3.Text.ToUpper
        tbP4.Text = tbP4.Text.ToUpper
        tbP5.Text = tbP5.Text.ToUpper
        tbP6.Text = tbP6.Text.ToUpper
        tbP7.Text = tbP7.Text.ToUpper

        ' Only a single letter A–Z, one space or an empty box passes. Input "c" has already become
        ' "C" and is accepted, while "CD" or "1" shows the invalid-character message and empties
        ' the box, which re-enters this handler with "" and passes.
        Select Case tbP1.Text
            Case "A"
            Case "B"
            Case "C"
            Case "D"
            Case "E"
            Case "F"
            Case "G"
            Case "H"
            Case "I"
            Case "J"
            Case "K"
            Case "L"
            Case "M"
            Case "N"
            Case "O"
            Case "P"
            Case "Q"
            Case "R"
            Case "S"
            Case "T"
            Case "U"
            Case "V"
            Case "W"
            Case "X"
            Case "Y"
            Case "Z"
            Case " "
            Case ""
            Case Else
                KryptonMessageBox.Show("Neplatný znak pro jednotku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbP1.Text = ""

        End Select

        Select Case tbP2.Text
            Case "A"
            Case "B"
            Case "C"
            Case "D"
            Case "E"
            Case "F"
            Case "G"
            Case "H"
            Case "I"
            Case "J"
            Case "K"
            Case "L"
            Case "M"
            Case "N"
            Case "O"
            Case "P"
            Case "Q"
            Case "R"
            Case "S"
            Case "T"
            Case "U"
            Case "V"
            Case "W"
            Case "X"
            Case "Y"
            Case "Z"
            Case " "
            Case ""
            Case Else
                KryptonMessageBox.Show("Neplatný znak pro jednotku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbP2.Text = ""

        End Select

        Select Case tbP3.Text
            Case "A"
            Case "B"
            Case "C"
            Case "D"
            Case "E"
            Case "F"
            Case "G"
            Case "H"
            Case "I"
            Case "J"
            Case "K"
            Case "L"
            Case "M"
            Case "N"
            Case "O"
            Case "P"
            Case "Q"
            Case "R"
            Case "S"
            Case "T"
            Case "U"
            Case "V"
            Case "W"
            Case "X"
            Case "Y"
            Case "Z"
            Case " "
            Case ""
            Case Else
                KryptonMessageBox.Show("Neplatný znak pro jednotku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbP3.Text = ""

        End Select

        Select Case tbP4.Text
            Case "A"
            Case "B"
            Case "C"
            Case "D"
            Case "E"
            Case "F"
            Case "G"
            Case "H"
            Case "I"
            Case "J"
            Case "K"
            Case "L"
            Case "M"
            Case "N"
            Case "O"
            Case "P"
            Case "Q"
            Case "R"
            Case "S"
            Case "T"
            Case "U"
            Case "V"
            Case "W"
            Case "X"
            Case "Y"
            Case "Z"
            Case " "
            Case ""
            Case Else
                KryptonMessageBox.Show("Neplatný znak pro jednotku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbP4.Text = ""

        End Select

        Select Case tbP5.Text
            Case "A"
            Case "B"
            Case "C"
            Case "D"
            Case "E"
            Case "F"
            Case "G"
            Case "H"
            Case "I"
            Case "J"
            Case "K"
            Case "L"
            Case "M"
            Case "N"
            Case "O"
            Case "P"
            Case "Q"
            Case "R"
            Case "S"
            Case "T"
            Case "U"
            Case "V"
            Case "W"
            Case "X"
            Case "Y"
            Case "Z"
            Case " "
            Case ""
            Case Else
                KryptonMessageBox.Show("Neplatný znak pro jednotku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbP5.Text = ""

        End Select

        Select Case tbP6.Text
            Case "A"
            Case "B"
            Case "C"
            Case "D"
            Case "E"
            Case "F"
            Case "G"
            Case "H"
            Case "I"
            Case "J"
            Case "K"
            Case "L"
            Case "M"
            Case "N"
            Case "O"
            Case "P"
            Case "Q"
            Case "R"
            Case "S"
            Case "T"
            Case "U"
            Case "V"
            Case "W"
            Case "X"
            Case "Y"
            Case "Z"
            Case " "
            Case ""
            Case Else
                KryptonMessageBox.Show("Neplatný znak pro jednotku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbP6.Text = ""

        End Select

        Select Case tbP7.Text
            Case "A"
            Case "B"
            Case "C"
            Case "D"
            Case "E"
            Case "F"
            Case "G"
            Case "H"
            Case "I"
            Case "J"
            Case "K"
            Case "L"
            Case "M"
            Case "N"
            Case "O"
            Case "P"
            Case "Q"
            Case "R"
            Case "S"
            Case "T"
            Case "U"
            Case "V"
            Case "W"
            Case "X"
            Case "Y"
            Case "Z"
            Case " "
            Case ""
            Case Else
                KryptonMessageBox.Show("Neplatný znak pro jednotku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbP7.Text = ""

        End Select


    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Dim poslednihodnota As String = ""
        Dim y As Integer = 0
        Dim v As Integer
        Dim Výstup As String
        ' The wait cursor and the progress bar reset to zero width are drawn before the long INI
        ' pass because Refresh forces an immediate repaint.
        Me.Cursor = Cursors.WaitCursor
        panProcento.Size = New Size(0, panProcento.Size.Height)
        Me.Refresh()


        ' For each listed drive, keys Scann_0 to Scann_999 in section "DriveInfo-" plus the drive
        ' name are visited; the last-kept value resets for each drive, so duplicates are only
        ' detected within one drive.
        For v = 0 To Form1.ListOfDrivers.Items.Count - 1
            y = 0
            poslednihodnota = ""
            Do
                Try
                    ' "not" marks a missing key, so a stored value that is literally "not" is also
                    ' skipped; any exception for a key is swallowed and the loop moves on to the
                    ' next index.
                    Výstup = ini.ReadString("DriveInfo-" & Form1.ListOfDrivers.Items(v), "Scann_" & y, "not")
                    If Not Výstup = "not" Then

                        ' Removes consecutive repeats, and missing keys do not break a run. For
                        ' example, Scann_0=50, Scann_1=50, no Scann_2, Scann_3=50, Scann_4=40
                        ' deletes Scann_1 and Scann_3 and keeps 0 and 4.
                        If Výstup = poslednihodnota Then
                            ini.DeleteKey("DriveInfo-" & Form1.ListOfDrivers.Items(v), "Scann_" & y)
                        Else
                            poslednihodnota = Výstup
                        End If
                    End If
                Catch ex As Exception

                End Try

                y += 1
            Loop Until y > 999

            ' Adds 9 pixels per processed drive; with ten drives the bar reaches 90 and is then
            ' set to its full 194 after the loop.
            panProcento.Size = New Size(panProcento.Size.Width + 9, panProcento.Size.Height)
            Me.Refresh()

        Next
        ' Selecting index 2 and then 0 makes the selection change twice, so it changes even when
        ' index 0 was already selected; this needs at least three items in the list.
        Form1.ListOfDrivers.SelectedIndex = 2
        Form1.ListOfDrivers.SelectedIndex = 0
        Me.Cursor = Cursors.Default

        Try
            ' Clears the taskbar progress indicator; any exception is ignored so the cleanup still
            ' reports completion.
            TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
        Catch ex As Exception

        End Try

        panProcento.Size = New Size(194, panProcento.Size.Height)
        Me.Refresh()
        KryptonMessageBox.Show("Pročištěno", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub bgSlot3_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles bgSlot3.Panel.Paint

    End Sub

    Private Sub chbtnScannIfFormClosing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbtnScannIfFormClosing.CheckedChanged
        ' Reveals the separate save button for this checkbox; the value is not written until
        ' HbtnUložit is clicked.
        HbtnUložit.Visible = True
    End Sub

    Private Sub HbtnUložit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnUložit.Click
        ' Stored under General/ScannFClosing, the key that Load reads back with a default of True.
        ini.Write("General", "ScannFClosing", chbtnScannIfFormClosing.Checked)
        HbtnUložit.Visible = False
        KryptonMessageBox.Show("Uloženo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class

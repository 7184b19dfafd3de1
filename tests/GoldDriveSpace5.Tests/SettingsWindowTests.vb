Imports Gold_DriveSpace_5
Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' These tests open form2 from four different main-window commands. They then check what the
''' settings window writes to the settings file and how the main window reacts afterwards.
''' </summary>
Public Class SettingsWindowTests

    <Fact>
    Public Sub DriveLetters_AreUpperCased_OtherCharactersRefused_AndSavingRebuildsTheOverview()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   InWindow(Of form2)(Sub() main.cmiRychlýPřehled.PerformClick(),
                                      Sub(settings)
                                          ' Drive slot 1 starts as C. A lower-case letter is
                                          ' turned upper-case as it is typed, and no message box
                                          ' appears.
                                          Assert.Equal("C", settings.tbP1.Text)
                                          settings.tbP1.Text = "x"
                                          Assert.Equal("X", settings.tbP1.Text)
                                          ' A digit is refused through a modal box, so its answer
                                          ' is queued before the text is set. The field is then
                                          ' emptied, and Trim allows for a leftover space.
                                          Ui.Answer(DialogResult.OK)
                                          settings.tbP2.Text = "5"
                                          Assert.Equal("Neplatný znak pro jednotku", Ui.Messages.Single())
                                          Assert.Equal("", settings.tbP2.Text.Trim())
                                          Ui.Answer(DialogResult.OK)
                                          ' The "Uloženo" box is the second message in this test,
                                          ' so it is read with Last rather than Single.
                                          settings.ButtonSpecHeaderGroup5.PerformClick()
                                          Assert.Equal("Uloženo", Ui.Messages.Last())
                                      End Sub)
                   Assert.Equal("X", SetIni().ReadString("Drive", "drv1", ""))
                   ' The "-" default shows that a blank was written for drv2 rather than the key
                   ' being left out. drv8 keeps J, which the test never touched.
                   Assert.Equal("", SetIni().ReadString("Drive", "drv2", "-").Trim())
                   Assert.Equal("J", SetIni().ReadString("Drive", "drv8", ""))
                   ' After saving, the overview in pan01 is rebuilt and holds a single
                   ' DetailControl, labelled for X as unavailable.
                   Assert.Equal("X nedostupná", main.pan01.Controls.OfType(Of DetailControl).Single().lblJednotka.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChartCleanup_DropsRepeatedValuesFromEachDrivesHistory_AndRedrawsTheChart()
        Ui.Run(Sub()
                   ' Scann_4 is missing and this start claims Scann_6: neither breaks a run of equal values.
                   Dim main As Form1 = StartMain(Ini("[DriveInfo-C]", "Scann_0=50", "Scann_1=50", "Scann_2=60", "Scann_3=60", "Scann_5=60", "Scann_7=50",
                                                     "[DriveInfo-D]", "Scann_0=50", "Scann_1=50",
                                                     "[DriveDateScann]", "Scann_0=a", "Scann_1=b", "Scann_2=c", "Scann_3=d", "Scann_4=e", "Scann_5=f"))
                   InWindow(Of form2)(Sub() main.cmiPročištěníGrafu.PerformClick(),
                                      Sub(settings)
                                          Ui.Answer(DialogResult.OK)
                                          ' KryptonButton1 runs the cleanup and reports it in one
                                          ' modal box, which is answered with OK.
                                          settings.KryptonButton1.PerformClick()
                                          Assert.Equal("Pročištěno", Ui.Messages.Single())
                                      End Sub)
                   ' kept lists which of Scann_0 to Scann_7 still exist for a drive, using "-" as
                   ' the marker for a missing key.
                   Dim kept As Func(Of String, String()) = Function(drive) Enumerable.Range(0, 8).Where(Function(i) SetIni().ReadString("DriveInfo-" & drive, "Scann_" & i, "-") <> "-").Select(Function(i) "Scann_" & i).ToArray()
                   ' For C, the stored values were 50, 50, 60, 60, 60, 50. Each value equal to the
                   ' one kept before it is dropped, so Scann_1, Scann_3 and Scann_5 go and 0, 2
                   ' and 7 remain. For D, 50 and 50 leave only Scann_0.
                   Assert.Equal({"Scann_0", "Scann_2", "Scann_7"}, kept("C"))
                   Assert.Equal({"Scann_0"}, kept("D"))
                   Assert.Equal("C", main.ListOfDrivers.SelectedItem)
                   ' The chart is redrawn for the selected drive C from the three values left, in
                   ' key order: 50, 60, 50.
                   Assert.Equal({50.0, 60.0, 50.0}, main.Chart1.Series(0).Points.Select(Function(p) p.YValues(0)))
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckOnEveryClose_IsSavedFromTheCheckbox()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   InWindow(Of form2)(Sub() main.KryptonContextMenuItem1.PerformClick(),
                                      Sub(settings)
                                          ' The check-on-close box starts checked, and the header
                                          ' save button starts hidden.
                                          Assert.True(settings.chbtnScannIfFormClosing.Checked)
                                          Assert.False(settings.HbtnUložit.Visible)
                                          settings.chbtnScannIfFormClosing.Checked = False
                                          Ui.Answer(DialogResult.OK)
                                          settings.HbtnUložit.PerformClick()
                                          Assert.Equal("Uloženo", Ui.Messages.Single())
                                      End Sub)
                   ' Because the ReadBoolean default is True, only an explicitly saved False
                   ' passes.
                   Assert.False(SetIni().ReadBoolean("General", "ScannFClosing", True))
                   ' Reopening the section shows that the saved False is loaded back into the
                   ' checkbox.
                   InWindow(Of form2)(Sub() main.KryptonContextMenuItem1.PerformClick(),
                                      Sub(settings) Assert.False(settings.chbtnScannIfFormClosing.Checked))
               End Sub)
    End Sub

    <Fact>
    Public Sub Sections_OpenAtTheCommand_AndHeaderButtonsExpandAndCollapseThem()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   InWindow(Of form2)(Sub() main.cmiPročištěníGrafu.PerformClick(),
                                      Sub(settings)
                                          ' The cleanup command opens form2 with slot 3 expanded
                                          ' to its maximum height and slot 1 collapsed to its
                                          ' minimum.
                                          Assert.Equal(settings.bgSlot3.MaximumSize.Height, settings.bgSlot3.Height)
                                          Assert.Equal(settings.bgSlot1.MinimumSize.Height, settings.bgSlot1.Height)
                                          settings.hbtnSlot1.PerformClick()
                                          Assert.Equal(settings.bgSlot1.MaximumSize.Height, settings.bgSlot1.Height)
                                          ' A header button toggles both its slot's height and its
                                          ' own arrow style. An expanded slot shows DropUpDouble,
                                          ' and a collapsed one shows DropDownDouble.
                                          Assert.Equal(PaletteButtonSpecStyle.DropUpDouble, settings.hbtnSlot1.Type)
                                          ' 118 + 32 + 192 + 32 + 32 stays under the window's height, so no scroll bar.
                                          Assert.False(settings.FlowLayoutPanel1.AutoScroll)
                                          ' Collapsing slot 3 again returns it to its minimum
                                          ' height.
                                          settings.hbtnSlot3.PerformClick()
                                          Assert.Equal(settings.bgSlot3.MinimumSize.Height, settings.bgSlot3.Height)
                                          Assert.Equal(PaletteButtonSpecStyle.DropDownDouble, settings.hbtnSlot3.Type)
                                      End Sub)
               End Sub)
    End Sub

End Class

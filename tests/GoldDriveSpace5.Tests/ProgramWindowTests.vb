Imports Gold_DriveSpace_5
Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' Each test runs inside Ui.Run, so the program's forms are created and driven on the one
''' message-loop thread that Ui owns. Anything thrown there is rethrown as the test's failure, and
''' that includes a modal window nobody answered.
''' </summary>
Public Class ProgramWindowTests

    <Fact>
    Public Sub Activation_ShowsTheProgramUnactivated_AndRefusesAWrongOrEmptyKey()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   InWindow(Of ProgramForm)(Sub() main.cmiAktivace.PerformClick(),
                                            Sub(window)
                                                ' Before any key is tried, the activation section
                                                ' must show the unactivated state: the activated
                                                ' label is hidden, the online button is shown and
                                                ' the offline group is enabled.
                                                Assert.False(window.lblAktivováno.Visible)
                                                Assert.True(window.HbtnAktivaceOnline.Visible)
                                                Assert.True(window.gbOfflineAktivace.Enabled)
                                                window.HbtnAktivaceOnline.PerformClick()
                                                ' A well-formed but wrong key and an empty key take
                                                ' the same refusal path. Each is still written to
                                                ' Activate/Key in the settings, yet the main
                                                ' window's flag stays False.
                                                For Each key As String In {"1234-5678-9012-3456", ""}
                                                    window.tbAktivačníKlíč.Text = key
                                                    ' The reply is queued before the click because the
                                                    ' refusal box is modal and holds PerformClick until
                                                    ' Ui's timer answers it. With no queued reply, the
                                                    ' timer closes the box itself and records an
                                                    ' unexpected-window failure.
                                                    Ui.Answer(DialogResult.OK)
                                                    window.btnAktivovat.PerformClick()
                                                    Assert.Equal("Neplatný aktivační klíč", Ui.Messages.Last())
                                                    ' The "-" default only comes back when nothing was
                                                    ' written, so this proves that even the empty key is
                                                    ' stored rather than skipped.
                                                    Assert.Equal(key, SetIni().ReadString("Activate", "Key", "-"))
                                                    Assert.False(main.aktivováno)
                                                Next
                                                Assert.False(window.lblAktivováno.Visible)
                                            End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub KontrolaAktivace_RefusesKeysWithoutTheProgramsCode()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   ' The default key divides evenly but carries 1111; 00 divides by zero; "ab" is no number.
                   For Each key As String In {"0100-1000-0000-1111", "0012-3456-7890", "ab-cd"}
                       SetIni().Write("Activate", "Key", key)
                       ' The flag is forced True first, so a False afterwards can only come from
                       ' KontrolaAktivace rejecting the stored key. The key is passed as the
                       ' assertion message so a failure names the key that slipped through.
                       main.aktivováno = True
                       main.KontrolaAktivace()
                       Assert.False(main.aktivováno, key)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Update_ShowsTheInstalledAndTheNewestVersion()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   InWindow(Of ProgramForm)(Sub() main.cmiAktualizace.PerformClick(),
                                            Sub(window)
                                                ' The update command opens the program window with
                                                ' slot 2 fully expanded, at its maximum height.
                                                Assert.Equal(window.bgSlot2.MaximumSize.Height, window.bgSlot2.Height)
                                                Assert.Equal("Nainstalovaná verze: 5.3", window.lblNainstalovanáVerze.Text)
                                                Assert.Equal("Nejnovější verze: 5.4", window.lblNejnovějšíVerze.Text)
                                            End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub WindowOptions_AreSaved_AndTheMainWindowUsesThemAtItsNextStart()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   InWindow(Of ProgramForm)(Sub() main.cmiMožnostiOkna.PerformClick(),
                                            Sub(window)
                                                ' These are the values before anything is saved:
                                                ' fully opaque at 100, with the 2010 Blue style.
                                                Assert.Equal(100D, window.nudNeprůhlednost.Value)
                                                Assert.Equal("2010 Blue", window.cbGrafickýStyl.Text)
                                                window.nudNeprůhlednost.Value = 70
                                                window.chbVždyNavrchu.Checked = True
                                                window.chbNaHlavnímPanelu.Checked = False
                                                window.chbDoOznamovacíOblasti.Checked = True
                                                window.cbGrafickýStyl.SelectedItem = "2007 Silver"
                                                ' Saving shows exactly one modal box. Its answer
                                                ' must be queued first, and Single then proves no
                                                ' other box appeared.
                                                Ui.Answer(DialogResult.OK)
                                                window.HbtnUložit.PerformClick()
                                                Assert.Equal("Uloženo", Ui.Messages.Single())
                                            End Sub)
                   ' Only the tray option is read back from the settings file here. The other four
                   ' are checked through their effect on a newly started main window.
                   Assert.True(SetIni().ReadBoolean("General", "HideToSysTray", False))

                   ' Unlike the first start, this one is passed Nothing, and the asserts below
                   ' rely on it picking up what the first window saved.
                   main = StartMain(Nothing)
                   ' The spinner value 70 becomes an Opacity of 0.7. Because Opacity is a Double,
                   ' it is compared to 2 decimal places.
                   Assert.Equal(0.7, main.Opacity, 2)
                   Assert.True(main.TopMost)
                   Assert.False(main.ShowInTaskbar)
                   ' The combo text "2007 Silver" has to map to the Office2007Silver palette mode.
                   Assert.Equal(PaletteMode.Office2007Silver, main.KryptonPalette1.BasePaletteMode)
                   ' Reopening the options checks the round trip. All five values are compared as
                   ' one string array, so a mismatch shows every value at once.
                   InWindow(Of ProgramForm)(Sub() main.cmiMožnostiOkna.PerformClick(),
                                            Sub(window) Assert.Equal({"70", "True", "False", "True", "2007 Silver"},
                                                                     {window.nudNeprůhlednost.Value.ToString(), window.chbVždyNavrchu.Checked.ToString(), window.chbNaHlavnímPanelu.Checked.ToString(),
                                                                      window.chbDoOznamovacíOblasti.Checked.ToString(), window.cbGrafickýStyl.Text}))
               End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheProgramsNameAndVersion()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   InWindow(Of ProgramForm)(Sub() main.cmiOProgramu.PerformClick(),
                                            Sub(window)
                                                ' The About section reports the same 5.3 that the
                                                ' update section shows as the installed version.
                                                Assert.Equal("Gold! DriveSpace 5", window.lblNázevProgramu.Text)
                                                Assert.Equal("Verze 5.3", window.lblVerzeProgramu.Text)
                                            End Sub)
               End Sub)
    End Sub

End Class

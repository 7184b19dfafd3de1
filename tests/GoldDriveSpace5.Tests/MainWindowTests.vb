Imports System.IO
Imports Gold_DriveSpace_5
Imports Microsoft.WindowsAPICodePack.Taskbar

''' <summary>
''' Each test runs through Ui.Run and starts the main window with StartMain on its own ini text.
''' Ui.Answer gives the result for the next message box, so it comes before the action that shows
''' one.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Start_TakesTheWindowFromSetIni_ResetsAPlaceOffTheScreen_AndClosingSavesIt()
        Ui.Run(Sub()
                   ' Answered ahead, because the off-screen LocX of -500 makes the window show a
                   ' message box while it starts.
                   Ui.Answer(DialogResult.OK)
                   Dim main As Form1 = StartMain(Ini("[General]", "LocX=-500", "LocY=100", "Opac=85", "OnTop=True", "OnTask=False", "GrStyle=2010 Black"))
                   Assert.StartsWith("Pravděpodobně došlo k chybnému umístění okna", Ui.Messages.Single())
                   ' Opac is a percent, so 85 becomes an Opacity of 0.85, checked to two decimals;
                   ' GrStyle 2010 Black picks the Office2010Black palette mode.
                   Assert.Equal(0.85, main.Opacity, 2)
                   Assert.True(main.TopMost)
                   Assert.False(main.ShowInTaskbar)
                   Assert.Equal(ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black, main.KryptonPalette1.BasePaletteMode)

                   ' My.Application makes this same default instance its main form.
                   GetType(Gold_DriveSpace_5.My.MyApplication).GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Gold_DriveSpace_5.My.MyProject.Application, Nothing)
                   Assert.Same(main, Gold_DriveSpace_5.My.MyProject.Application.ApplicationContext.MainForm)

                   ' An unactivated window refuses to close while its countdown runs, so the
                   ' countdown is ended first.
                   EndCountdown(main)
                   main.Location = New Point(120, 80)
                   Ui.WaitFor(Function() main.Location.X > 0)
                   Dim place As Point = main.Location
                   Dim size As Size = main.Size
                   main.Close()
                   Assert.True(main.IsDisposed)
                   ' The -1 defaults would fail these checks if closing had not written the keys,
                   ' since the window's X is above zero.
                   Assert.Equal(place.X, SetIni().ReadInteger("General", "LocX", -1))
                   Assert.Equal(place.Y, SetIni().ReadInteger("General", "LocY", -1))
                   Assert.Equal(size.Width, SetIni().ReadInteger("General", "SizX", -1))
                   Assert.Equal(size.Height, SetIni().ReadInteger("General", "SizY", -1))
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheck_ShowsTheNewerVersionFound_AndOffersItsDownload()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   Assert.True(main.HbtnAktualizace.Visible)
                   Assert.False(main.HbtnAktualNelze.Visible)
                   Assert.Equal("Nejnovější verze: 5.4", Forms.ProgramForm.lblNejnovějšíVerze.Text)

                   Ui.Answer(DialogResult.Yes)
                   main.HbtnAktualizace.PerformClick()
                   Assert.Equal("Novější verze je k dispozici. Chcete ji stáhnout?", Ui.Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheck_ThatFails_ShowsTheOtherButton_WhichOffersTheWeb()
        Ui.Run(Sub()
                   ' With updateServer False, the proxy points at a free port where nothing
                   ' listens. The check fails, the other button shows and the label reads 0.01.
                   Dim main As Form1 = StartMain(updateServer:=False)
                   Assert.True(main.HbtnAktualNelze.Visible)
                   Assert.False(main.HbtnAktualizace.Visible)
                   Assert.Equal("Nejnovější verze: 0.01", Forms.ProgramForm.lblNejnovějšíVerze.Text)

                   Ui.Answer(DialogResult.Yes)
                   main.HbtnAktualNelze.PerformClick()
                   Assert.StartsWith("Nepodařilo se zkontrolovat aktualizaci.", Ui.Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub Unactivated_CountsDown61Seconds_RefusingToClose_ThenOffersActivation()
        Ui.Run(Sub()
                   Dim ticks As Integer = 0
                   ' The tick handler is added in prepare, before Show, so no tick goes uncounted.
                   Dim main As Form1 = StartMain(prepare:=Sub(f) AddHandler f.timNeaktivováno.Tick, Sub() ticks += 1)
                   Assert.False(main.aktivováno)
                   Assert.Equal(1000, main.timNeaktivováno.Interval)
                   Ui.WaitFor(Function() main.HbtnNeaktivováno.Visible AndAlso main.panNeaktivováno.Visible)

                   Ui.Answer(DialogResult.OK)
                   ' Closing during the countdown shows one message and leaves the window visible.
                   main.Close()
                   Assert.Equal("Program je neaktivován, počkejte prosím", Ui.Messages.Single())
                   Assert.True(main.Visible)

                   ' EndCountdown cuts the interval to 1 ms, yet the total stays 61 ticks. After
                   ' that, both countdown controls hide and the activation button shows.
                   EndCountdown(main)
                   Assert.Equal(61, ticks)
                   Assert.False(main.HbtnNeaktivováno.Visible)
                   Assert.False(main.panNeaktivováno.Visible)
                   ' The activation button opens the program window with its first section open.
                   InWindow(Of ProgramForm)(Sub() main.HbtnAktivace.PerformClick(),
                                            Sub(window) Assert.Equal(ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropUpDouble, window.hbtnSlot1.Type))
               End Sub)
    End Sub

    <Fact>
    Public Sub QuickOverview_ShowsEachDrive_InGigabytesRoundedToTenths()
        Ui.Run(Sub()
                   ' drv1=/ puts the root file system in the first panel of the quick overview.
                   Dim main As Form1 = StartMain(Ini("[Drive]", "drv1=/"))
                   Dim root As DetailControl = main.pan01.Controls.OfType(Of DetailControl).Single()
                   Dim info As New ProcessStartInfo("df", "-B1 --output=size,used /") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                   ' df -B1 prints a header line and then the byte counts, so the second line
                   ' split on spaces gives size, then used.
                   Dim bytes As Long() = Process.Start(info).StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)(1).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(n) CLng(n)).ToArray()
                   Dim gigabytes As Func(Of String, Double) = Function(text) CDbl(text.Replace(" GB", ""))
                   Assert.Equal("/", root.lblJednotka.Text)
                   ' GB here means 2^30 bytes. Rounding to tenths can be off by 0.05, and 0.06
                   ' allows for that; used space gets 0.2, leaving room for change between the two
                   ' reads.
                   Assert.InRange(gigabytes(root.lblKapacita.Text), bytes(0) / 1073741824 - 0.06, bytes(0) / 1073741824 + 0.06)
                   Assert.InRange(gigabytes(root.lblVyužito.Text), bytes(1) / 1073741824 - 0.2, bytes(1) / 1073741824 + 0.2)
                   ' Capacity minus free minus used combines three figures, each rounded to
                   ' tenths, so the result may be up to 0.15 off.
                   Assert.InRange(gigabytes(root.lblKapacita.Text) - gigabytes(root.lblVolnéMísto.Text) - gigabytes(root.lblVyužito.Text), -0.15, 0.15)
                   Assert.Equal("D nedostupná", main.pan02.Controls.OfType(Of DetailControl).Single().lblJednotka.Text)
                   Assert.Equal("Hotovo", main.KryptonLabel7.Text)
                   Assert.Equal(94, main.panProcento.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub DriveUsage_IsRecordedForEveryReadableDrive_UnderTheNextFreeScan()
        Ui.Run(Sub()
                   ' Linux has no drive letters: "/" stands for a readable one among the letters.
                   Dim main As Form1 = StartMain(prepare:=Sub(f) f.ListOfDrivers.Items.Add("/"))
                   ' The first start records the root's used percent under Scann_0 in the
                   ' DriveInfo-/ section, and the time under DriveDateScann.
                   Dim used As Integer = SetIni().ReadInteger("DriveInfo-/", "Scann_0", -1)
                   Dim drive As New DriveInfo("/")
                   ' The lower bound is the used share floored, less one to allow for rounding and
                   ' for the disk changing between the reads.
                   Assert.InRange(used, Int(100 * (drive.TotalSize - drive.TotalFreeSpace) / drive.TotalSize) - 1, 100)
                   Assert.InRange(CDate(SetIni().ReadString("DriveDateScann", "Scann_0", "")), Now.AddMinutes(-1), Now)
                   Assert.Equal({"/"}, main.lbDrive.Items.Cast(Of String)())
                   Assert.Equal("1: " & SetIni().ReadString("DriveDateScann", "Scann_0", "") & " >  " & used & "%", main.lbDatumScannu.Items(0))

                   ' Nothing keeps set.ini, so the second start takes the next free scan, Scann_1,
                   ' and the chart then has two points.
                   main = StartMain(Nothing, prepare:=Sub(f) f.ListOfDrivers.Items.Add("/"))
                   Assert.NotEqual("not", SetIni().ReadString("DriveInfo-/", "Scann_1", "not"))
                   Assert.Equal(2, main.Chart1.Series(0).Points.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub DriveHistory_DrawsTheChosenDrive_AndListsItsScans()
        Ui.Run(Sub()
                   ' This start claims Scann_3, the first without a date, and E has no reading for it.
                   Dim main As Form1 = StartMain(Ini("[DriveInfo-E]", "Scann_0=40", "Scann_1=x", "Scann_2=45", "Scann_4=55", "[DriveInfo-P]", "Scann_0=70",
                                                     "[DriveDateScann]", "Scann_0=1.1.2026", "Scann_1=2.1.2026", "Scann_2=3.1.2026"))
                   ' Choosing E draws its readings. Scann_1 holds x, which is not a number, so it
                   ' is dropped from both chart and list. Scann_3 has no E reading, and Scann_4
                   ' has one but no date.
                   main.ListOfDrivers.SelectedItem = "E"
                   Assert.Equal({40.0, 45.0, 55.0}, main.Chart1.Series(0).Points.Select(Function(p) p.YValues(0)))
                   ' Entries are numbered by their place among the kept readings, not by scan
                   ' number, and the dateless Scann_4 shows nezjištěno.
                   Assert.Equal({"1: 1.1.2026 >  40%", "2: 3.1.2026 >  45%", "3: nezjištěno >  55%"}, main.lbDatumScannu.Items.Cast(Of String)())
                   Assert.Equal("Hotovo", main.KryptonLabel7.Text)
                   main.ListOfDrivers.SelectedItem = "P"
                   Assert.Equal({70.0}, main.Chart1.Series(0).Points.Select(Function(p) p.YValues(0)))
               End Sub)
    End Sub

    <Fact>
    Public Sub FolderHistory_AddsMeasuresChartsAndRemovesAFolder()
        Ui.Run(Sub()
                   ' 2621440 bytes is 2.5 times 1048576, so 2.5 MB. The history already holds 1.25
                   ' for this folder under key 0.
                   Dim folder As String = NewFolder(2621440)
                   Dim main As Form1 = StartMain(fsizeIniText:=Ini("[Scan]", "0=0", "[" & folder & "]", "0=1.25"))
                   ' This caption button shows the monitored folder list, and
                   ' ButtonSpecHeaderGroup10 hides it again at the end.
                   main.ButtonSpecHeaderGroup7.PerformClick()
                   Assert.True(main.lbMonitorovanéSložky.Visible)

                   Dim added As String = NewFolder(1048576)
                   AddFolder(main, added)
                   Assert.Contains(added, main.lbMonitorovanéSložky.Items.Cast(Of String)())

                   ' Measuring writes each folder's size in MB under key 1, after the 0 already in
                   ' [Scan]; the 1048576-byte folder is written as 1.
                   main.KryptonButton6.PerformClick()
                   Assert.Equal("2.5", FSizeIni().ReadString(folder, "1", "-"))
                   Assert.Equal("1", FSizeIni().ReadString(added, "1", "-"))
                   Assert.Equal("Kontrola dokončena", main.KryptonLabel7.Text)

                   main.lbMonitorovanéSložky.SelectedItem = folder
                   ' Selecting the folder charts its history in key order, and its last point also
                   ' fills the label.
                   Assert.Equal({1.25, 2.5}, main.Chart2.Series(0).Points.Select(Function(p) p.YValues(0)))
                   Assert.Equal("Poslední hodnota grafu: 2.5 MB", main.lblPosledníHodnota.Text)

                   Ui.Answer(DialogResult.OK)
                   ' With the folder selected, removing it shows one message, deletes its section
                   ' from FSize.ini and leaves only the added folder listed.
                   main.KryptonButton2.PerformClick()
                   Assert.Equal("Odebráno", Ui.Messages.Single())
                   Assert.DoesNotContain(folder, FSizeIni().GetSectionNames())
                   Assert.Equal({added}, main.lbMonitorovanéSložky.Items.Cast(Of String)())

                   main.ButtonSpecHeaderGroup10.PerformClick()
                   Assert.False(main.lbMonitorovanéSložky.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub FolderHistory_TellsWhatCannotBeDone_AndAFailingFolderLeavesTheOthers()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   main.ButtonSpecHeaderGroup7.PerformClick()
                   ' Each answer precedes the click whose message box it closes: measuring with no
                   ' folder, then removing with none selected.
                   Ui.Answer(DialogResult.OK)
                   main.KryptonButton6.PerformClick()
                   Ui.Answer(DialogResult.OK)
                   main.KryptonButton2.PerformClick()
                   ' An empty path cancels the dialog and brings the third message. Adding the
                   ' same folder a second time brings the fourth, and the list still holds it
                   ' once.
                   AddFolder(main, "", told:=True)
                   Dim folder As String = NewFolder(1048576)
                   AddFolder(main, folder)
                   AddFolder(main, folder, told:=True)
                   Assert.Equal({"Kontrolu nelze spustit; nejsou zadány žádné složky", "Nejprve vyberte složku, kterou chcete odebrat",
                                 "Složka nepřidána ", "Tato složka je již přidána "}, Ui.Messages)
                   Assert.Equal({folder}, main.lbMonitorovanéSložky.Items.Cast(Of String)())

                   ' A section for a path that does not exist is written straight into FSize.ini,
                   ' beside the good folder.
                   FSizeIni().Write("/nonexistent-gds", "cr", 1)
                   Ui.Messages.Clear()
                   Ui.Answer(DialogResult.OK)
                   main.KryptonButton6.PerformClick()
                   ' The failing folder brings one message naming it, yet the good folder is still
                   ' measured, written as 1 under key 0.
                   Assert.StartsWith("Problém s řádkem /nonexistent-gds", Ui.Messages.Single())
                   Assert.Equal("1", FSizeIni().ReadString(folder, "0", "-"))

                   ' A subfolder that this user cannot read is left out, and the rest is still measured.
                   Dim partly As String = NewFolder(1048576)
                   Directory.CreateDirectory(Path.Combine(partly, "locked"))
                   File.WriteAllBytes(Path.Combine(partly, "locked", "data.bin"), New Byte(99) {})
                   ' chmod 700 keeps the locked folder unreadable to anyone but the user who
                   ' created it, the one running the test.
                   Process.Start("chmod", "700 " & Path.Combine(partly, "locked")).WaitForExit()
                   ' seteuid switches the effective user to another id that cannot read the locked
                   ' folder. It returns 0 only when the test runs with the rights to switch, as
                   ' root.
                   Assert.Equal(0, seteuid(65534))
                   Try
                       ' Only sub/data.bin counts, 1048576 bytes; the 100 bytes in the locked
                       ' folder are left out.
                       Assert.Equal(1048576L, main.GetFolderSize(partly))
                   Finally
                       ' Returns to effective user 0, so the later steps and tests keep their
                       ' rights.
                       seteuid(0)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Closing_MeasuresTheFoldersUnseen_UnlessTurnedOff()
        Ui.Run(Sub()
                   Dim folder As String = NewFolder(1048576)
                   ' cr=1 gives the folder a section, and with 0 already in [Scan] the next
                   ' measurement goes under key 1, as in the earlier folder test.
                   Dim folders As String = Ini("[Scan]", "0=0", "[" & folder & "]", "cr=1")
                   Dim main As Form1 = StartMain(fsizeIniText:=folders)
                   EndCountdown(main)
                   ' Closing after the countdown measures the folder without showing a window,
                   ' writing 1 under key 1.
                   main.Close()
                   Assert.True(main.IsDisposed)
                   Assert.Equal("1", FSizeIni().ReadString(folder, "1", "-"))

                   ' The second start rewrites FSize.ini from the same text, so key 1 is gone
                   ' again, and ScannFClosing=False leaves it unwritten on closing.
                   main = StartMain(Ini("[General]", "ScannFClosing=False"), folders)
                   EndCountdown(main)
                   main.Close()
                   Assert.True(main.IsDisposed)
                   Assert.Equal("-", FSizeIni().ReadString(folder, "1", "-"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Minimized_HidesToTheTray_AndAClickOrDoubleClickBringsItBack()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain(Ini("[General]", "HideToSysTray=True"))
                   ' The two ways back are NotifyIcon's click and double-click, raised through its
                   ' non-public On methods.
                   For Each bringBack As Action In {Sub() Raise(main.niNotify, "OnClick", EventArgs.Empty),
                                                    Sub() Raise(main.niNotify, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))}
                       ' With HideToSysTray, minimizing hides the window, shows the tray icon and
                       ' drops the taskbar entry; coming back undoes all three and restores the
                       ' Normal state.
                       main.WindowState = FormWindowState.Minimized
                       Ui.WaitFor(Function() Not main.Visible)
                       Assert.True(main.niNotify.Visible)
                       Assert.False(main.ShowInTaskbar)
                       bringBack()
                       Ui.WaitFor(Function() main.Visible AndAlso main.WindowState = FormWindowState.Normal)
                       Assert.False(main.niNotify.Visible)
                       Assert.True(main.ShowInTaskbar)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub MenuAndCaptionButtons_OpenTheirWindowsAtTheirSections_AndClose()
        Ui.Run(Sub()
                   Dim main As Form1 = StartMain()
                   ' Each menu item opens form2 at the section given, counted from 1. A slot is
                   ' open when IsOpen holds for its button; with no open slot FindIndex gives -1,
                   ' and the sum is 0.
                   For Each choice In {(main.cmiRychlýPřehled, 1), (main.cmiPročištěníGrafu, 3), (main.KryptonContextMenuItem1, 4)}
                       InWindow(Of form2)(Sub() choice.Item1.PerformClick(),
                                          Sub(settings) Assert.Equal(choice.Item2, Array.FindIndex({settings.hbtnSlot1, settings.hbtnSlot2, settings.hbtnSlot3, settings.hbtnSlot4}, AddressOf IsOpen) + 1))
                   Next
                   For Each choice In {(main.cmiAktivace, 1), (main.cmiAktualizace, 2), (main.cmiMožnostiOkna, 3), (main.cmiOProgramu, 4)}
                       InWindow(Of ProgramForm)(Sub() choice.Item1.PerformClick(),
                                                Sub(window) Assert.Equal(choice.Item2, Array.FindIndex({window.hbtnSlot1, window.hbtnSlot2, window.hbtnSlot3, window.hbtnSlot4}, AddressOf IsOpen) + 1))
                   Next
                   Ui.Answer(DialogResult.OK)
                   ' This caption button answers with a message about rounding the overview to
                   ' tenths of a GB.
                   main.ButtonSpecHeaderGroup6.PerformClick()
                   Assert.Equal("Hodnoty v rychlém přehledu jsou zaokrouhlovány na desetiny GB", Ui.Messages.Last())
                   ' The online help goes to a browser, and this machine has none.
                   Assert.Throws(Of ComponentModel.Win32Exception)(Sub() main.ButtonSpecAny1.PerformClick())
                   ' The countdown is running, so closing from the menu is refused with the
                   ' waiting message and the window stays undisposed.
                   Ui.WaitFor(Function() main.HbtnNeaktivováno.Visible)
                   Ui.Answer(DialogResult.OK)
                   main.cmiZavřítProgram.PerformClick()
                   Assert.Equal("Program je neaktivován, počkejte prosím", Ui.Messages.Last())
                   Assert.False(main.IsDisposed)
                   EndCountdown(main)
                   main.cmiZavřítProgram.PerformClick()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub JumpList_HoldsTheTasks_TheWeb_AndTheFavouriteNoteWhenItsFileExists()
        Ui.Run(Sub()
                   ' GetTempFileName creates the file, so the favourite note exists for the first
                   ' jump list.
                   Dim note As String = Path.GetTempFileName()
                   Dim main As Form1 = StartMain(Ini("[JumpList]", "Item1Name=Nákup", "Item1Path=" & note))
                   main.zápisJumplistu()
                   ' zápisJumplistu rebuilds the list with the favourite note first, then the
                   ' tasks, then the web; the note's path goes in quotes as its argument.
                   Assert.Equal({"Nejoblíbenější poznámka", "Úkoly", "Online"}, main.MYjumplist.Categories.Select(Function(c) c.Name))
                   Assert.Equal("Nákup", main.MYjumplist.Categories(0).Items.Single().Title)
                   Assert.Equal(Chr(34) & note & Chr(34), main.MYjumplist.Categories(0).Items.Single().Arguments)
                   Assert.Equal({"actme", "backup", "manager"}, main.MYjumplist.Categories(1).Items.Select(Function(l) l.Arguments))

                   File.Delete(note)
                   ' With the note's file gone, the favourite category is left out and the other
                   ' two keep their order.
                   main.zápisJumplistu()
                   Assert.Equal({"Úkoly", "Online"}, main.MYjumplist.Categories.Select(Function(c) c.Name))
               End Sub)
    End Sub

    ''' <summary>
    ''' Declared from the C library to change the process's effective user id; it returns 0 on
    ''' success and -1 on failure.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function seteuid(ByVal euid As UInteger) As Integer
    End Function

    ''' <summary>
    ''' A slot counts as open when its button's type is DropUpDouble, as the activation test expects
    ''' of the program window's first slot.
    ''' </summary>
    Private Shared Function IsOpen(ByVal button As ComponentFactory.Krypton.Toolkit.ButtonSpec) As Boolean
        Return button.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropUpDouble
    End Function

    ''' <summary>
    ''' "Přidat složku": the folder dialog opens at the path and the user presses OK, or with no
    ''' path the user cancels it.
    ''' </summary>
    Private Shared Sub AddFolder(ByVal main As Form1, ByVal path As String, Optional ByVal told As Boolean = False)
        ' The dialog opens at this path. The handler is set before the click, because the modal
        ' dialog blocks the click until it closes.
        main.FolderBrowserDialog1.SelectedPath = path
        Ui.WhenShown(Sub(dialog)
                         ' With a path, the dialog's own OK button is found among all its nested
                         ' controls and pressed; with none, setting DialogResult to Cancel closes
                         ' it.
                         If path <> "" Then Descendants(dialog).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick() Else dialog.DialogResult = DialogResult.Cancel
                     End Sub)
        ' told answers the message box that follows the dialog.
        If told Then Ui.Answer(DialogResult.OK)
        main.KryptonButton1.PerformClick()
    End Sub

    Private Shared Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        ' Works depth first, by recursion: each control comes before its children.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    Private Shared Sub Raise(ByVal source As Object, ByVal method As String, ByVal e As EventArgs)
        ' Calls the non-public method of that name on the object, the one that raises its event,
        ' since the event cannot be raised from outside.
        source.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(source, {e})
    End Sub
End Class

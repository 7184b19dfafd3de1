' A disk-usage monitor that records the used percentage of chosen drives and the total size of
' user-picked folders into two INI files, one value per scan, and charts those histories. When the
' form is shown, a background worker downloads a version file and decodes the stored activation
' key. Its completion handler, on the UI thread, then shows the update buttons and, when not
' activated, starts a countdown that blocks closing. The drive scan in ShowDetails claims a
' timestamp slot in set.ini and stores one percentage per drive under it. The folder scan writes
' each monitored folder's size under a key reserved in FSize.ini at startup.
Imports System.IO
Imports Microsoft.VisualBasic.FileSystem
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.WindowsAPICodePack.Dialogs
Imports Microsoft.WindowsAPICodePack
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports System.Runtime.InteropServices




Public Class Form1
    Public apppath As String = My.Application.Info.DirectoryPath & "\"
    ''' <summary>
    ''' Settings store for window geometry, theme, activation key, jump list and drive history;
    ''' drive scans are keyed Scann_N, with dates under DriveDateScann and percentages under
    ''' DriveInfo-&lt;letter&gt;.
    ''' </summary>
    Public ini As New workIni.IniReader(My.Application.Info.DirectoryPath & "\set.ini")
    ''' <summary>
    ''' Folder store: each section other than Scan is a monitored folder path holding sizes in MB
    ''' under numeric keys; the Scan section records which numeric keys are already taken.
    ''' </summary>
    Public iniFolder As New workIni.IniReader(My.Application.Info.DirectoryPath & "\FSize.ini")
    ''' <summary>
    ''' Parsed as a Version and compared with the downloaded text; the online value must be strictly
    ''' greater for the update button to appear.
    ''' </summary>
    Public pcverze As String = "5.3"
    Public actPointPage As String = "http://www.blueboard.cz/dcounter.php?hid=YOUR_COUNTER_ID&down=true&url=http://www.software-web.example/aktivace/GDS_53"
    Dim ATWL As String = "gds53.html"
    ''' <summary>
    ''' The four characters the decoded activation key must equal, unless they equal 9999.
    ''' </summary>
    Public oznaceniprogramu As String = "6453"
    Public netverze As String
    ''' <summary>
    ''' Starts True and is overwritten by KontrolaAktivace on the worker thread before the
    ''' completion handler reads it.
    ''' </summary>
    Public aktivováno As Boolean = True
    Public MYjumplist As JumpList
    Dim CommandInputArg As String = ""
    Public nwebbrowser As New System.Windows.Forms.WebBrowser
    Dim setGraphicsEffects As Boolean = True
    Public InternCommand As String
    ''' <summary>
    ''' Countdown in timer ticks; the banner lasts 61 ticks, because the value 0 is still shown
    ''' before the counter drops below zero.
    ''' </summary>
    Dim neaktivovanéZdržení As Integer = 60
    ''' <summary>
    ''' DriveInfo of the drive being measured; inside ShowDetails a local String named drive shadows
    ''' it, so that method reaches this field through Me.drive.
    ''' </summary>
    Dim drive As IO.DriveInfo
    ''' <summary>
    ''' Assigned one drive letter immediately before each DetailControl is constructed in
    ''' ShowDetails; keep that ordering if the control reads it.
    ''' </summary>
    Public LoadDrivers As String
    Dim tempsize As Long
    Dim temppath As String
    Public abort As Boolean
    ''' <summary>
    ''' Per-directory results of the last GetFolderSize call: column 0 is the directory path and
    ''' column 1 its size in MB, stored as text.
    ''' </summary>
    Dim SložkaVelikost(99999, 1) As String
    Dim openfolder As String = ""
    ''' <summary>
    ''' Numeric key in FSize.ini under which this session's folder sizes are written; stays -1 if
    ''' keys 0 to 999 were all taken, which disables the folder chart.
    ''' </summary>
    Dim savekontrola As Integer = -1
    ''' <summary>
    ''' Set when a folder scan completes, so closing the form does not run another one.
    ''' </summary>
    Dim kontrolaSložekHotova As Boolean = False

    Private Sub Form1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

        ' Hides to the notification icon only when minimized and HideToSysTray is on; the icon's
        ' click handlers undo all three steps.
        If (Me.WindowState = FormWindowState.Minimized) And CBool(ini.ReadString("General", "HideToSysTray", "False")) Then
            niNotify.Visible = True
            Me.Hide()
            Me.ShowInTaskbar = False
        End If

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The countdown button is visible only while the not-activated delay runs, so closing is
        ' refused until it ends.
        If HbtnNeaktivováno.Visible = True Then
            KryptonMessageBox.Show("Program je neaktivován, počkejte prosím", Me.Text, MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
            e.Cancel = True
            Exit Sub
        Else
            ' Geometry is saved only for a normal, unsnapped window; a size equal to the working
            ' area, a minimized or maximized state, or exactly half the working-area width leaves
            ' the stored values unchanged.
            If (Me.Size.Width = My.Computer.Screen.WorkingArea.Width) And (Me.Size.Height = My.Computer.Screen.WorkingArea.Height) Then
            ElseIf (Me.WindowState = FormWindowState.Maximized) Or (Me.WindowState = FormWindowState.Minimized) Then
            ElseIf Me.Size.Width = My.Computer.Screen.WorkingArea.Width / 2 Then
            Else
                ini.Write("General", "LocX", Me.Location.X)
                ini.Write("General", "LocY", Me.Location.Y)
                ini.Write("General", "SizX", Me.Size.Width)
                ini.Write("General", "SizY", Me.Size.Height)
            End If
        End If

        ' With ScannFClosing on and no scan done yet, the folder scan runs synchronously while the
        ' form is invisible; the HideScann command suppresses that scan's message boxes.
        If (kontrolaSložekHotova = False) And (ini.ReadBoolean("General", "ScannFClosing", True) = True) Then
            Me.Opacity = 0
            InternCommand = "HideScann"
            KryptonButton6_Click_1(Nothing, Nothing)
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(ini.ReadInteger("General", "LocX", 150), ini.ReadInteger("General", "LocY", 150))

        ' A stored position left of or above the screen, or beyond the working area's width or
        ' height, is reset to the top-left corner.
        If (Me.Location.X < 0) Or (Me.Location.X > My.Computer.Screen.WorkingArea.Width) Or (Me.Location.Y < 0) Or (Me.Location.Y > My.Computer.Screen.WorkingArea.Height) Then
            KryptonMessageBox.Show("Pravděpodobně došlo k chybnému umístění okna. Jeho pozice byla resetována", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Location = New Point(0, 0)
        End If

        Me.Size = New Size(ini.ReadInteger("General", "SizX", Me.Size.Width), ini.ReadInteger("General", "SizY", Me.Size.Height))
        ' Opac is stored as a percentage, so 85 gives an opacity of 0.85.
        Me.Opacity = ini.ReadInteger("General", "Opac", 100) / 100
        Me.TopMost = ini.ReadBoolean("General", "OnTop", False)
        Me.ShowInTaskbar = ini.ReadBoolean("General", "OnTask", True)
        setGraphicsEffects = ini.ReadBoolean("General", "GrEff", False)

        ' An unrecognised GrStyle value leaves the palette mode set by the designer.
        Select Case ini.ReadString("General", "GrStyle", "2010 Blue")
            Case "2007 Blue"
                KryptonPalette1.BasePaletteMode = PaletteMode.Office2007Blue
            Case "2007 Silver"
                KryptonPalette1.BasePaletteMode = PaletteMode.Office2007Silver
            Case "2007 Black"
                KryptonPalette1.BasePaletteMode = PaletteMode.Office2007Black
            Case "2010 Blue"
                KryptonPalette1.BasePaletteMode = PaletteMode.Office2010Blue
            Case "2010 Silver"
                KryptonPalette1.BasePaletteMode = PaletteMode.Office2010Silver
            Case "2010 Black"
                KryptonPalette1.BasePaletteMode = PaletteMode.Office2010Black
            Case "2003 Office"
                KryptonPalette1.BasePaletteMode = PaletteMode.ProfessionalSystem
            Case "SparkleBlue"
                KryptonPalette1.BasePaletteMode = PaletteMode.SparkleBlue
            Case "System"
                KryptonPalette1.BasePaletteMode = PaletteMode.Global
        End Select

        Dim ParamEqualSign As String = ""
        Dim Value As String = ""
        ' With an empty prefix, every argument matches StartsWith and is copied unchanged, so
        ' CommandInputArg ends up as the last argument, or empty when there are none.
        For Each arg As String In My.Application.CommandLineArgs
            If arg.ToLower.StartsWith(ParamEqualSign) Then
                Value = arg.Remove(0, ParamEqualSign.Length)
            End If
        Next

        CommandInputArg = Value

        ' panProcento acts as the progress bar: its pixel width is the percentage done, from 0 to
        ' 100.
        panProcento.Size = New System.Drawing.Size(0, panProcento.Size.Height)


    End Sub


    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'Spuštění funkce kontroly aktualizace
        bgwAktualizaceAktivac.RunWorkerAsync()

        ' Claims the first unused numeric key in the Scan section by writing 0 to it; that key
        ' becomes the column for this session's folder sizes.
        For i As Integer = 0 To 999
            If iniFolder.ReadString("Scan", i, "-") = "-" Then
                iniFolder.Write("Scan", i, 0)
                savekontrola = i
                Exit For
            End If
        Next

        FolderSize()
        SkenovanéSložky()


    End Sub

    Public Sub KontrolaAktualizace()

        Try

            ' The old file is removed first, so a failed download cannot leave a stale version to
            ' be read.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\dwn.txt") Then My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\dwn.txt")
            ' Downloads to a temporary name with a 99999 ms timeout and overwrite on, then renames
            ' it to dwn.txt.
            My.Computer.Network.DownloadFile("http://www.software-web.example/aktual/vergds.txt", (My.Application.Info.DirectoryPath & "\dwn"), Nothing, Nothing, False, 99999, True)
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\dwn") Then My.Computer.FileSystem.RenameFile(My.Application.Info.DirectoryPath & "\dwn", "dwn.txt")


            Try
                FileOpen(1, My.Application.Info.DirectoryPath & "\dwn.txt", OpenMode.Input)

                ' Only the first line is used as the online version string.
                netverze = LineInput(1)

                FileClose(1)
            Catch ex As Exception
                FileClose(1)
                ' 0.01 is the sentinel for an unknown version; the completion handler turns it
                ' into the cannot-check button.
                netverze = "0.01"
                ' This code runs on the background worker, so the control is changed through
                ' Invoke on the UI thread.
                Me.Invoke(Sub() HbtnAktualNelze.Visible = True)

            End Try


        Catch ex As Exception
            ' A download failure also yields the 0.01 sentinel but shows no button here;
            ' RunWorkerCompleted shows it from the sentinel.
            netverze = "0.01"
            Try
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\dwn.txt")

            Catch ex2 As Exception
            End Try
        End Try

    End Sub

    Public Sub KontrolaAktivace()

        ' The key is stored as dash-separated digit groups; a missing entry falls back to the
        ' built-in default.
        Dim aktKey As String = ini.ReadString("Activate", "Key", "0100-1000-0000-1111")
        Try

            aktKey = aktKey.Replace("-", "")
            ' The first two digits divide the number formed by the remaining digits, and the
            ' quotient is turned back into text.
            aktKey = (Int(aktKey.Remove(0, 2))) / (Int(aktKey.Substring(0, 2)))

            ' Quotients of 9 to 11 characters are left-padded with zeros to 12 characters, so the
            ' four characters from index 8 come from a fixed position.
            If aktKey.Length = 11 Then aktKey = "0" & aktKey Else If aktKey.Length = 10 Then aktKey = "00" & aktKey Else If aktKey.Length = 9 Then aktKey = "000" & aktKey
            aktKey = aktKey.Substring(8, 4)


            If aktKey = oznaceniprogramu Or aktKey = "9999" Then
                aktivováno = True
            Else
                aktivováno = False
            End If
        Catch ex As Exception
            ' Any failure while decoding, such as non-digits, a zero divisor or a quotient too
            ' short for Substring, counts as not activated.
            aktivováno = False
        End Try
    End Sub


    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HbtnAktivace.Style = CType(15, PaletteButtonStyle)
    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProgramForm.ShowDialog()
    End Sub

    Private Sub HbtnAktualizace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktualizace.Click

        If KryptonMessageBox.Show("Novější verze je k dispozici. Chcete ji stáhnout?", Me.Text, MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Navigating this new local browser, which shadows the nwebbrowser field, is what
            ' triggers the installer download.
            Dim nwebbrowser As New System.Windows.Forms.WebBrowser
            nwebbrowser.Url = New System.Uri("http://www.software-web.example/download/gds.exe")
        End If

    End Sub


    Private Sub bgwAktualizaceAktivac_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwAktualizaceAktivac.DoWork
        KontrolaAktualizace()
        KontrolaAktivace()
    End Sub

    Private Sub bgwAktualizaceAktivac_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAktualizaceAktivac.RunWorkerCompleted
        Dim nalezenáVerze As Version = Nothing
        ' Text longer than 10 characters is treated as an invalid response rather than a version.
        If netverze.Length > 10 Then
            netverze = "0.01"
            HbtnAktualNelze.Visible = True
        ElseIf Version.TryParse(netverze, nalezenáVerze) AndAlso nalezenáVerze > New Version(pcverze) Then
            HbtnAktualizace.Visible = True
        ElseIf netverze = "0.01" Then
            HbtnAktualNelze.Visible = True
        End If
        ' The About dialog's latest-version label is filled even when the check failed, then
        ' showing 0.01.
        ProgramForm.lblNejnovějšíVerze.Text = "Nejnovější verze: " & netverze

        ' If not activated, the countdown starts and the activation controls in ProgramForm are
        ' enabled; otherwise they are locked and the activated label is shown.
        If aktivováno = False Then
            timNeaktivováno.Enabled = True
            ProgramForm.HbtnAktivaceOnline.Visible = True
            ProgramForm.gbOnlineAktivace.Enabled = True
            ProgramForm.gbOfflineAktivace.Enabled = True
            ProgramForm.lblAktivováno.Visible = False

        Else
            HbtnAktivace.Visible = False
            ProgramForm.gbOnlineAktivace.Enabled = False
            ProgramForm.gbOfflineAktivace.Enabled = False
            ProgramForm.lblAktivováno.Visible = True
        End If

    End Sub


    Private Sub HbtnAktivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktivace.Click
        InternCommand = "Aktivace"
        ProgramForm.ShowDialog()
    End Sub

    Private Sub HbtnAktualNelze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktualNelze.Click
        If KryptonMessageBox.Show("Nepodařilo se zkontrolovat aktualizaci." & vbNewLine & "Chcete přejít na web a ověřit aktuálnost tohoto programu?", Me.Text, MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Process.Start("http:\\www.software-web.example")
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InternCommand = "Možnosti okna"
        raldaTroMenuButton.Checked() = ButtonCheckState.Checked
        ProgramForm.ShowDialog()
    End Sub

    Private Sub niNotify_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles niNotify.MouseDoubleClick
        niNotify.Visible = False
        Me.Show()
        ' Restores the taskbar button only if the OnTask setting allows it.
        If CBool(ini.ReadString("General", "OnTask", "True")) Then Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub niNotify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles niNotify.Click
        niNotify.Visible = False
        Me.Show()
        If CBool(ini.ReadString("General", "OnTask", "True")) Then Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Rebuilds the taskbar jump list from scratch; each link starts this executable with an
    ''' argument, and any failure leaves the jump list untouched without an error.
    ''' </summary>
    Public Sub zápisJumplistu()

        Try
            MYjumplist = JumpList.CreateJumpList
            MYjumplist.ClearAllUserTasks()

            Dim JumpListTasks As JumpListCustomCategory = New JumpListCustomCategory("Úkoly")
            Dim JumpListNote As JumpListCustomCategory = New JumpListCustomCategory("Nejoblíbenější poznámka")
            ' The favourite-note link is added only when a name is set and its target file still
            ' exists.
            If (ini.ReadString("JumpList", "Item1Name", "") <> "") And (My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item1Path", ""))) Then
                Dim JumpNote As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly.Location, Me.Text)
                JumpNote.Title = ini.ReadString("JumpList", "Item1Name", "")
                ' The path is wrapped in double quotes so that paths with spaces reach the program
                ' as a single argument.
                JumpNote.Arguments = (Chr(34) & ini.ReadString("JumpList", "Item1Path", "") & Chr(34))
                JumpListNote.AddJumpListItems(JumpNote)
                MYjumplist.AddCustomCategories(JumpListNote)
            End If

            Dim aktivovat As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly.Location, Me.Text)
            aktivovat.Title = "Aktivovat program"
            aktivovat.Arguments = "actme"
            JumpListTasks.AddJumpListItems(aktivovat)

            Dim zálohování As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly.Location, Me.Text)
            zálohování.Title = "Zálohování poznámek"
            zálohování.Arguments = "backup"
            JumpListTasks.AddJumpListItems(zálohování)

            Dim manažer As New JumpListLink(System.Reflection.Assembly.GetExecutingAssembly.Location, Me.Text)
            manažer.Title = "Manažer poznámek"
            manažer.Arguments = "manager"
            JumpListTasks.AddJumpListItems(manažer)

            MYjumplist.AddCustomCategories(JumpListTasks)

            Dim JumpListOnline As JumpListCustomCategory = New JumpListCustomCategory("Online")
            JumpListOnline.AddJumpListItems(New JumpListLink("http:\\www.software-web.example", "Navštívit web programu"))
            MYjumplist.AddCustomCategories(JumpListOnline)
            MYjumplist.Refresh()


        Catch ex As Exception

        End Try

    End Sub

    Private Sub timNeaktivováno_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timNeaktivováno.Tick
        ' Shows the remaining count and then decrements it; after the tick that shows 0 the
        ' counter becomes -1 and the banner is replaced by the activation button.
        HbtnNeaktivováno.Text = "Neaktivováno, počkejte prosím..." & neaktivovanéZdržení
        neaktivovanéZdržení -= 1
        If neaktivovanéZdržení < 0 Then
            timNeaktivováno.Enabled = False
            HbtnNeaktivováno.Visible = False
            HbtnAktivace.Visible = True
            panNeaktivováno.Visible = False
        Else
            HbtnNeaktivováno.Visible = True
            panNeaktivováno.Visible = True

        End If
    End Sub


    Private Sub KryptonButton2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InternCommand = "O programu"
        raldaTroMenuButton.Checked() = ButtonCheckState.Checked
        ProgramForm.ShowDialog()
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        raldaTroMenuButton.Checked() = ButtonCheckState.Checked
        form2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds seven drive panels, then records one used-space percentage for each single-letter
    ''' entry of ListOfDrivers under a new scan slot, listing the drives that could be measured in
    ''' lbDrive.
    ''' </summary>
    Public Sub ShowDetails()

        KryptonLabel7.Text = "Spuštěna kontrola jednotek"
        panProcento.Size = New System.Drawing.Size(0, panProcento.Size.Height)
        Me.Refresh()

        ' drv1 to drv7 default to letters C to I; each letter is stored in LoadDrivers just before
        ' its DetailControl is created for the matching panel.
        LoadDrivers = ini.ReadString("Drive", "drv1", "C")
        Dim details1 As DetailControl = New DetailControl
        pan01.Controls.Add(details1)
        panProcento.Size = New System.Drawing.Size(7, panProcento.Size.Height)
        Me.Refresh()

        LoadDrivers = ini.ReadString("Drive", "drv2", "D")
        Dim details2 As DetailControl = New DetailControl
        pan02.Controls.Add(details2)
        panProcento.Size = New System.Drawing.Size(14, panProcento.Size.Height)
        Me.Refresh()

        LoadDrivers = ini.ReadString("Drive", "drv3", "E")
        Dim details3 As DetailControl = New DetailControl
        pan03.Controls.Add(details3)
        panProcento.Size = New System.Drawing.Size(21, panProcento.Size.Height)
        Me.Refresh()

        LoadDrivers = ini.ReadString("Drive", "drv4", "F")
        Dim details4 As DetailControl = New DetailControl
        pan04.Controls.Add(details4)
        panProcento.Size = New System.Drawing.Size(28, panProcento.Size.Height)
        Me.Refresh()

        LoadDrivers = ini.ReadString("Drive", "drv5", "G")
        Dim details5 As DetailControl = New DetailControl
        pan05.Controls.Add(details5)
        panProcento.Size = New System.Drawing.Size(35, panProcento.Size.Height)
        Me.Refresh()

        LoadDrivers = ini.ReadString("Drive", "drv6", "H")
        Dim details6 As DetailControl = New DetailControl
        pan06.Controls.Add(details6)
        panProcento.Size = New System.Drawing.Size(42, panProcento.Size.Height)
        Me.Refresh()

        LoadDrivers = ini.ReadString("Drive", "drv7", "I")
        Dim details7 As DetailControl = New DetailControl
        pan07.Controls.Add(details7)
        panProcento.Size = New System.Drawing.Size(49, panProcento.Size.Height)
        Me.Refresh()

        lbDrive.Items.Clear()


        Dim scan As Integer = 0
        ' Claims the first free Scann_N slot and stores the current time in it; the percentages
        ' below are written under the same N.
        For scan = 0 To 999
            If ini.ReadString("DriveDateScann", "Scann_" & scan, "not") = "not" Then
                ini.Write("DriveDateScann", "Scann_" & scan, Now)
                Exit For
            End If
        Next

        panProcento.Size = New System.Drawing.Size(63, panProcento.Size.Height)
        Me.Refresh()
        Dim g As Integer = 0

        ' The bound runs one past the last index, so the final Item call throws and Exit For ends
        ' the loop; an empty list ends it at once.
        For g = 0 To ListOfDrivers.Items.Count


            Dim drive As String

            Try
                drive = ListOfDrivers.Items.Item(g)

            Catch ex As Exception
                Exit For
            End Try

            ' Only single-character entries, meaning bare drive letters, are measured.
            If drive.Length = 1 Then
                Try
                    Me.drive = My.Computer.FileSystem.GetDriveInfo(drive)
                    ' Percentage used, truncated: for a 500 GB drive with 125 GB free, 100 × 375 /
                    ' 500 gives 75.
                    ini.Write("DriveInfo-" & drive, "Scann_" & scan, Int(100 * (Me.drive.TotalSize - Me.drive.TotalFreeSpace) / Me.drive.TotalSize))
                    Dim velikost As Integer = Int(100 * (Me.drive.TotalSize - Me.drive.TotalFreeSpace) / Me.drive.TotalSize)

                    ' Drives that throw, for example when not ready, are skipped and left off
                    ' lbDrive.
                    lbDrive.Items.Add(drive)
                Catch Ex As Exception
                End Try

            End If

        Next

        panProcento.Size = New System.Drawing.Size(94, panProcento.Size.Height)
        KryptonLabel7.Text = "Hotovo"


        Me.Refresh()
        Try
            ' Selecting the first drive raises SelectedValueChanged, which draws its chart; an
            ' empty list throws here and is ignored.
            lbDrive.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub timGetSize_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timGetSize.Tick
        ' Fires once: the timer is switched off before the scan so the slow work does not run
        ' again.
        timGetSize.Enabled = False
        ShowDetails()
    End Sub

    Private Sub lbDrive_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbDrive.SelectedValueChanged

        KryptonLabel7.Text = "Vykreslován grafu"
        panProcento.Size = New System.Drawing.Size(0, panProcento.Size.Height)
        Me.Refresh()

        Chart1.Series.Item(0).Points.Clear()
        lbDatumScannu.Items.Clear()


        ' Row numbers count only the slots that have data, so gaps in Scann_N do not leave gaps in
        ' the numbering.
        Dim radek As Integer = 1
        Dim skenData As String

        For scan = 0 To 999
            Try
                ' Reads the selected drive's percentage for every slot from 0 to 999; a slot
                ' missing for this drive is skipped, and a non-numeric value throws and is
                ' ignored.
                skenData = ini.ReadString("DriveInfo-" & lbDrive.Items.Item(lbDrive.SelectedIndex), "Scann_" & scan, "not")

                If skenData <> "not" Then

                    Chart1.Series.Item(0).Points.Add(CDbl(skenData))
                    ' Each row has the form "1: <scan date> >  75%", with the date taken from the
                    ' same slot in DriveDateScann.
                    lbDatumScannu.Items.Add(radek & ": " & ini.ReadString("DriveDateScann", "Scann_" & scan, "nezjištěno") & " >  " & skenData & "%")
                    radek += 1
                End If
            Catch ex As Exception
            End Try

        Next

        KryptonLabel7.Text = "Hotovo"
        panProcento.Size = New System.Drawing.Size(94, panProcento.Size.Height)
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Same history plot as for lbDrive, but keyed by the item selected in ListOfDrivers.
    ''' </summary>
    Private Sub ListOfDrivers_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListOfDrivers.SelectedValueChanged

        KryptonLabel7.Text = "Vykreslován grafu"
        panProcento.Size = New System.Drawing.Size(0, panProcento.Size.Height)
        Me.Refresh()

        Chart1.Series.Item(0).Points.Clear()
        lbDatumScannu.Items.Clear()

        Dim radek As Integer = 1
        Dim skenData As String

        For scan = 0 To 999
            Try
                skenData = ini.ReadString("DriveInfo-" & ListOfDrivers.Items.Item(ListOfDrivers.SelectedIndex), "Scann_" & scan, "not")

                If skenData <> "not" Then

                    Chart1.Series.Item(0).Points.Add(CDbl(skenData))
                    lbDatumScannu.Items.Add(radek & ": " & ini.ReadString("DriveDateScann", "Scann_" & scan, "nezjištěno") & " >  " & skenData & "%")
                    radek += 1
                End If
            Catch ex As Exception
            End Try

        Next

        KryptonLabel7.Text = "Hotovo"
        panProcento.Size = New System.Drawing.Size(94, panProcento.Size.Height)
        Me.Refresh()

    End Sub

    Private Sub cmiRychlýPřehled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiRychlýPřehled.Click
        InternCommand = "Přehled"
        form2.ShowDialog()
    End Sub

    Private Sub Label1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.TextChanged

        ' Any value above 1 clears all seven drive panels and runs a full new drive scan; text
        ' that is not numeric makes CDbl throw.
        If CDbl(Label1.Text) > 1 Then
            pan01.Controls.Clear()
            pan02.Controls.Clear()
            pan03.Controls.Clear()
            pan04.Controls.Clear()
            pan05.Controls.Clear()
            pan06.Controls.Clear()
            pan07.Controls.Clear()
            Me.Refresh()
            ShowDetails()
        End If

    End Sub

    ''' <summary>
    ''' Returns the total byte count of all files under DirPath, leaving out subfolders that cannot
    ''' be read. It also fills SložkaVelikost with
    ''' one row per directory: column 0 holds the path and column 1 the size in MB. Rows are cut
    ''' whenever the directory name changes between consecutive files, so a directory that reappears
    ''' later in the enumeration gets a second row. Setting abort to True stops the loop and returns
    ''' the partial sum.
    ''' </summary>
    Public Function GetFolderSize(ByVal DirPath As String, Optional ByVal includeSubFolders As Boolean = True) As Long

        ' Wipes entries left from a previous call, starting at element 0, before the array is
        ' refilled from row 0.
        Array.Clear(SložkaVelikost, 0, 100000)

        Dim iSložkaVelikost As Integer = 0


        Dim dirInfo As New DirectoryInfo(DirPath)

        Dim SizeCalc As Long
        Dim files As FileInfo()
        Dim file As FileInfo


        ' Starting at 10 makes the first label update come after the 5th row; after that, the
        ' label updates every 15 rows.
        Dim kontrola As Integer = 10

        temppath = ""

        KryptonLabel7.Text = "Příprava na součet zvolené složky"

        If includeSubFolders Then
            ' The subfolder walk skips unreadable subfolders, while the top-level-only branch lets
            ' GetFiles throw.
            files = ČitelnéSoubory(dirInfo).ToArray()
        Else
            files = dirInfo.GetFiles("*", SearchOption.TopDirectoryOnly)
        End If

        Dim filesEnum As IEnumerator = files.GetEnumerator()
        ' Uses And rather than AndAlso, so MoveNext is called even after abort becomes True; the
        ' loop still stops then.
        Do While filesEnum.MoveNext() And abort = False
            file = CType(filesEnum.Current, FileInfo)

            ' The empty starting path compares equal to Nothing under VB string rules, so the
            ' first file opens the first row without writing one.
            If temppath = file.DirectoryName Then
            ElseIf temppath = Nothing Then
                temppath = file.DirectoryName
                tempsize = SizeCalc
            Else
                SložkaVelikost(iSložkaVelikost, 0) = temppath
                ' Bytes divided by 10485.76 give hundredths of a MB, truncated and then divided by
                ' 100: 5,242,880 bytes becomes 500, then 5.00 MB.
                SložkaVelikost(iSložkaVelikost, 1) = CDbl(CStr(Int((SizeCalc - tempsize) / 10485.76))) / 100
                kontrola += 1

                If kontrola = 15 Then
                    kontrola = 0
                    KryptonLabel7.Text = temppath
                    Me.Refresh()
                End If

                temppath = file.DirectoryName
                tempsize = SizeCalc
                iSložkaVelikost += 1
            End If
            SizeCalc += file.Length

        Loop

        ' Writes the row for the last directory; with no files at all, this single row has an
        ' empty path and 0.
        SložkaVelikost(iSložkaVelikost, 0) = temppath
        SložkaVelikost(iSložkaVelikost, 1) = CDbl(CStr(Int((SizeCalc - tempsize) / 10485.76))) / 100
        iSložkaVelikost += 1

        Return SizeCalc

    End Function

    ''' <summary>
    ''' The files of dirInfo, then those of each subfolder in turn. A subfolder that cannot be read
    ''' is left out; dirInfo itself that cannot be read throws to the caller.
    ''' </summary>
    Private Function ČitelnéSoubory(ByVal dirInfo As DirectoryInfo) As List(Of FileInfo)
        Dim soubory As New List(Of FileInfo)(dirInfo.GetFiles())
        For Each podsložka As DirectoryInfo In dirInfo.GetDirectories()
            ' Only UnauthorizedAccessException is swallowed; any other failure in a subfolder
            ' propagates to GetFolderSize's caller.
            Try
                soubory.AddRange(ČitelnéSoubory(podsložka))
            Catch ex As UnauthorizedAccessException
            End Try
        Next
        Return soubory
    End Function

    Private Sub KryptonButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub FolderSize()

    End Sub

    Public Sub SkenovanéSložky()

        lbMonitorovanéSložky.Items.Clear()
        Dim i As Integer = 0
        ' Every section except Scan is a monitored folder path; the list is rebuilt from FSize.ini
        ' each time.
        For i = 0 To iniFolder.GetSectionNames.Count() - 1
            If iniFolder.GetSectionNames()(i) <> "Scan" Then
                lbMonitorovanéSložky.Items.Add(iniFolder.GetSectionNames()(i))
            End If
        Next


    End Sub

    Private Sub KryptonButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FolderSize()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub lbFolders_SelectedValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub dgvPřehled_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dgvPřehled_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


    End Sub

    Private Sub KryptonButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub KryptonTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub KryptonButton5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub KryptonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub KryptonButton6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click

        SkenovanéSložky()

        ' An empty list warns only when started by hand; the hidden scan at closing just returns
        ' at the next check.
        If (lbMonitorovanéSložky.Items.Count = 0) AndAlso (InternCommand <> "HideScann") Then
            KryptonMessageBox.Show("Kontrolu nelze spustit; nejsou zadány žádné složky", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        panProcento.Size = New System.Drawing.Size(0, panProcento.Size.Height)
        Me.Refresh()

        If lbMonitorovanéSložky.Items.Count = 0 Then Exit Sub


        Dim i As Integer = 0
        Dim scan As String
        ' Integer conversion rounds the step, so the steps need not add up to 100; with 3 folders
        ' each step is 33, which is why the bar is set to 100 at the end.
        Dim percentage As Integer = 100 / lbMonitorovanéSložky.Items.Count

        For i = 0 To lbMonitorovanéSložky.Items.Count - 1

            Try
                ' Same MB conversion as in GetFolderSize: 1,572,864 bytes / 1024 / 10.24 = 150,
                ' which becomes 1.5 MB.
                scan = Int(GetFolderSize(lbMonitorovanéSložky.Items.Item(i)) / 1024 / 10.24) / 100

                Try
                    ' Stores the size under this session's key in the folder's own section; if
                    ' savekontrola is still -1, the key written is -1.
                    iniFolder.Write(lbMonitorovanéSložky.Items.Item(i), savekontrola, scan.ToString)
                Catch ex As Exception
                End Try
            Catch ex As Exception
                ' A folder that cannot be read is reported, unless running hidden, and the scan
                ' moves on to the next folder.
                If InternCommand <> "HideScann" Then KryptonMessageBox.Show("Problém s řádkem " & lbMonitorovanéSložky.Items.Item(i) & vbNewLine & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

            panProcento.Size = New System.Drawing.Size(panProcento.Size.Width + percentage, panProcento.Size.Height)
            Me.Refresh()
        Next

        panProcento.Size = New System.Drawing.Size(100, panProcento.Size.Height)
        KryptonLabel7.Text = "Kontrola dokončena"
        kontrolaSložekHotova = True

    End Sub

    Private Sub lbMonitorovanéSložky_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbMonitorovanéSložky.SelectedValueChanged

        ' Without a reserved scan key, the folder chart is not drawn.
        If savekontrola = -1 Then Exit Sub

        Dim skenData3 As String = ""
        Chart2.Series.Item(0).Points.Clear()
        Dim radek As Integer = 1

        ' Plots every numeric key from 0 to 999 in order; the cr marker key written when a folder
        ' is added is not among them, and values that are not numbers are skipped.
        For scan = 0 To 999
            Try
                Dim skenData2 As String = iniFolder.ReadString(lbMonitorovanéSložky.SelectedItem, scan, "not")
                If skenData2 <> "not" Then

                    Chart2.Series.Item(0).Points.Add(CDbl(skenData2))
                    skenData3 = skenData2
                    radek += 1
                End If
            Catch ex As Exception
            End Try
        Next

        ' Shows the value of the highest-numbered key that had data, or nothing if none did.
        lblPosledníHodnota.Text = "Poslední hodnota grafu: " & skenData3 & " MB"

    End Sub

    Private Sub KryptonButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click

        FolderBrowserDialog1.ShowDialog()

        ' A cancelled dialog gives a path that does not exist, which ends up in the not-added
        ' warning.
        If My.Computer.FileSystem.DirectoryExists(FolderBrowserDialog1.SelectedPath) Then

            For i = 0 To lbMonitorovanéSložky.Items.Count - 1
                If lbMonitorovanéSložky.Items.Item(i) = FolderBrowserDialog1.SelectedPath Then
                    KryptonMessageBox.Show("Tato složka je již přidána ", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Exit For only leaves the search; the section write below still runs for a
                    ' path that is already listed.
                    Exit For
                End If
            Next
            ' Writing the cr key is what creates the folder's section, so the path shows up in the
            ' list after the refresh.
            iniFolder.Write(FolderBrowserDialog1.SelectedPath, "cr", 1)
        Else
            KryptonMessageBox.Show("Složka nepřidána " & FolderBrowserDialog1.SelectedPath, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        SkenovanéSložky()

    End Sub

    Private Sub KryptonButton2_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        ' With no selection, SelectedItem is Nothing, which equals an empty string under VB
        ' comparison rules, so this also catches the no-selection case.
        If lbMonitorovanéSložky.SelectedItem = "" Then
            KryptonMessageBox.Show("Nejprve vyberte složku, kterou chcete odebrat", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Removing the section deletes the folder together with its entire size history.
            iniFolder.DeleteSection(lbMonitorovanéSložky.SelectedItem)
            SkenovanéSložky()
            KryptonMessageBox.Show("Odebráno", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

    End Sub

    Private Sub cmiPročištěníGrafu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiPročištěníGrafu.Click
        InternCommand = "Pročistit"
        form2.ShowDialog()
    End Sub

    Private Sub cmiAktivace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiAktivace.Click
        InternCommand = "Aktivace"
        ProgramForm.ShowDialog()
    End Sub

    Private Sub cmiAktualizace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiAktualizace.Click
        InternCommand = "Aktualizace"
        ProgramForm.ShowDialog()
    End Sub

    Private Sub cmiMožnostiOkna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiMožnostiOkna.Click
        InternCommand = "Možnosti okna"
        ProgramForm.ShowDialog()
    End Sub

    Private Sub cmiOProgramu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiOProgramu.Click
        InternCommand = "O programu"
        ProgramForm.ShowDialog()
    End Sub

    Private Sub cmiZavřítProgram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmiZavřítProgram.Click
        Me.Close()
    End Sub

    Private Sub ButtonSpecAny1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecAny1.Click
        System.Diagnostics.Process.Start("http://www.software-web.example/onlinehelp/gds53.html")
    End Sub

    Private Sub ButtonSpecHeaderGroup6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup6.Click
        KryptonMessageBox.Show("Hodnoty v rychlém přehledu jsou zaokrouhlovány na desetiny GB", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub KryptonButton3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        InternCommand = "Aktivace"
        ProgramForm.ShowDialog()
    End Sub

    Private Sub KryptonContextMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonContextMenuItem1.Click
        InternCommand = "MožnostiProgramu"
        form2.ShowDialog()
    End Sub

    Private Sub ButtonSpecHeaderGroup7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup7.Click
        KryptonHeaderGroup2.Visible = True
        Try
            ' Selecting the first folder draws its chart; an empty list throws here and is
            ' ignored.
            lbMonitorovanéSložky.SelectedIndex = 0
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ButtonSpecHeaderGroup8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup8.Click
        ' Resets the checked state so the button spec behaves as a plain push button.
        ButtonSpecHeaderGroup8.Checked = ButtonCheckState.Unchecked
    End Sub

    Private Sub ButtonSpecHeaderGroup9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup9.Click
        ButtonSpecHeaderGroup9.Checked = ButtonCheckState.Unchecked
    End Sub

    Private Sub ButtonSpecHeaderGroup10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup10.Click
        KryptonHeaderGroup2.Visible = False
    End Sub
End Class

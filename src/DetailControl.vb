''' <summary>
''' A tile of the quick overview. It shows the drive that Form1.LoadDrivers names when the tile is
''' created: capacity, free space and used space in GB rounded to tenths, on the lines of the legend
''' beside the tiles. A drive that can't be read is shown as unavailable.
''' </summary>
Public Class DetailControl

    Public Sub New()
        InitializeComponent()

        lblJednotka.Text = Form1.LoadDrivers
        Try
            Dim jednotka As IO.DriveInfo = My.Computer.FileSystem.GetDriveInfo(Form1.LoadDrivers)
            lblKapacita.Text = Gigabajty(jednotka.TotalSize)
            lblVolnéMísto.Text = Gigabajty(jednotka.TotalFreeSpace)
            lblVyužito.Text = Gigabajty(jednotka.TotalSize - jednotka.TotalFreeSpace)
        Catch ex As Exception
            lblJednotka.Text = Form1.LoadDrivers & " nedostupná"
        End Try
    End Sub

    Private Function Gigabajty(ByVal bajty As Long) As String
        Return Math.Round(bajty / 1073741824, 1) & " GB"
    End Function

End Class

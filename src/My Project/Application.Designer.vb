Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Gold_DriveSpace_5.Form1
        End Sub

    End Class

End Namespace

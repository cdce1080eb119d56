Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ReportSmartClient.Reports
        End Sub

    End Class

End Namespace

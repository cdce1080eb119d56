Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ReportSmartClient1.Reports
        End Sub

    End Class

End Namespace

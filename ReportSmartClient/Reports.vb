Public Class Reports

    ''' <summary>
    ''' All tables are filled before any RefreshReport, because the viewers render from these
    ''' binding sources.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fill the datasets used by the local reports.
        Me.NWEmployeesTableAdapter.Fill(Me.NorthwindDataSet.NWEmployees)
        ' Turned off before Fill so rows that break the dataset's keys or constraints do not make
        ' Fill throw.
        Me.AdventureWorksDataset.EnforceConstraints = False
        Me.AwEmployeesTableAdapter.Fill(Me.AdventureWorksDataset.AWEmployees)
        Me.NwOrders1997TableAdapter.Fill(Me.NorthwindDataSet.NWOrders1997)

        ' Refresh the employee report and read its default page margins.
        With Me.rvNWEmployees
            .RefreshReport()
            With .LocalReport
                With .GetDefaultPageSettings
                    Dim margin_bottom As Integer = .Margins.Bottom
                    Dim margin_top As Integer = .Margins.Top
                    Dim margin_left As Integer = .Margins.Left
                    Dim margin_right As Integer = .Margins.Right
                End With
            End With
        End With

        'Get the data source from the binding source.
        With Me.NWOrders1997BindingSource
            Dim value As Object = .DataSource
            Dim name As String = .DataMember
        End With

        ' Refresh the Adventure Works employee report.
        Me.rvAWEmployees.RefreshReport()


        ' Build the sales by category report from a report file and XML data.
        With Me.rvAWCategories
            ' Load the report definition and its data from the project folder.
            Dim sales_by_category As New DataSet
            ' Stripping bin\Debug (bin/Debug under Mono) makes a debug run read the report and XML from the
            ' project folder. The replace is case-sensitive, so any other startup path stays as it is.
            Dim path As String = Replace(Application.StartupPath, IO.Path.Combine("bin", "Debug"), "")
            .LocalReport.ReportPath = IO.Path.Combine(path, "AWCategories.rdlc")
            sales_by_category.ReadXml(IO.Path.Combine(path, "AWCategories.xml"))
            ' The name Sales must match the dataset name inside AWCategories.rdlc. Tables(0) is
            ' the first table that ReadXml builds from the file.
            .LocalReport.DataSources.Add _
                (New Microsoft.Reporting.WinForms.ReportDataSource _
                    ("Sales", sales_by_category.Tables(0)))

            'Refresh the report.
            .RefreshReport()
        End With

        ' Refresh the Northwind order reports.
        Me.rvNWOrders1997Local.RefreshReport()
        Me.rvNWOrders1997Chart.RefreshReport()

    End Sub

End Class

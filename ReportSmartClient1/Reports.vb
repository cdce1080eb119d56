' Fills the Northwind and AdventureWorks tables through their table adapters when the form loads,
' then refreshes each report viewer so it draws from the filled data. The categories report gets
' its data from an XML file read at runtime and added as a report data source.
Imports ReportSmartClient1.AdventureWorksDataset
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Public Class Reports

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.NWEmployeesTableAdapter.Fill(Me.NorthwindDataSet.NWEmployees)
        ' Load the employee data and set the datasets for runtime. 
        Me.AdventureWorksDataset.EnforceConstraints = False
        Me.AwEmployeesTableAdapter.Fill(Me.AdventureWorksDataset.AWEmployees)

        Me.NwOrders1997TableAdapter.Fill(Me.NorthwindDataSet.NWOrders1997)

        Dim bottomMargin, leftMargin, rightMargin, topMargin As Integer

        With Me.rvNWEmployees
            .RefreshReport()
            With .LocalReport
                With .GetDefaultPageSettings()
                    bottomMargin = .Margins.Bottom
                    topMargin = .Margins.Top
                    leftMargin = .Margins.Left
                    rightMargin = .Margins.Right
                End With
            End With
        End With

        Me.rvAWEmployees.RefreshReport()
        Me.rvNWOrders1997Local.RefreshReport()
        Me.rvNWOrders1997Chart.RefreshReport()

        With Me.rvAWCategories
            Dim objDs As New DataSet
            Dim strPath As String = Application.StartupPath
            ' Run from the build folder, "C:\App\bin\Debug" becomes "C:\App\" (under Mono, "/App/bin/Debug"
            ' becomes "/App/"), so the XML is read from the project folder.
            strPath = Replace(strPath, IO.Path.Combine("bin", "Debug"), "")
            objDs.ReadXml(IO.Path.Combine(strPath, "AWCategories.xml"))
            ' Only the first table that ReadXml builds is bound, and the local report finds it by
            ' the data source name "Sales".
            .LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("Sales", objDs.Tables(0)))
            .RefreshReport()
        End With

        Dim objPageSetupDialog As PageSetupDialog = Me.PrinterPageSetupDialog
        objPageSetupDialog = Nothing
    End Sub

    ''' <summary>
    ''' Leaving e.Cancel untouched lets printing go ahead unchanged.
    ''' </summary>
    Private Sub rvAWCategories_Print(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles rvAWCategories.Print

    End Sub


End Class

' The jobs of both programs, through their own Reports windows as their start opens them, with the data
' of the SQL Server and report server stand-ins (the README's test command starts them).
Imports Microsoft.Reporting.WinForms
Imports NUnit.Framework

''' <summary>
''' Each test case opens a program's Reports window through Open, which caches one shown window per
''' program type for the whole fixture, so later cases read the tables and viewers that earlier
''' cases left behind. Viewer finds a ReportViewer by control name, Bound reads the DataTable behind
''' its first data source, and Shown reads the grid the viewer actually draws. Values flattens rows
''' into space-joined strings so each check is one collection comparison. The one-time teardown
''' closes every cached window after all cases have run.
''' </summary>
<TestFixture>
Public Class ReportsTests

    ''' <summary>
    ''' Keyed by the form's type, so both test cases of one program share a single window and its
    ''' loaded data.
    ''' </summary>
    Private Shared ReadOnly Windows As New Dictionary(Of Type, Form)

    ''' <summary>The program's main window, opened once; its Form1_Load fills every tab.</summary>
    Private Shared Function Open(ByVal program As Type) As Form
        If Not Windows.ContainsKey(program) Then
            Dim window As Form = CType(Activator.CreateInstance(program), Form)
            ' Showing the form raises its Load event, which fills the tables; DoEvents then runs
            ' the messages queued during load before any control is read.
            window.Show()
            Application.DoEvents()
            ' The window is stored only after it has shown, so a constructor or Show that throws
            ' leaves nothing cached and the next call tries again.
            Windows(program) = window
        End If
        Return Windows(program)
    End Function

    <OneTimeTearDown>
    Public Sub CloseWindows()
        For Each window As Form In Windows.Values
            window.Close()
        Next
    End Sub

    Private Shared Function Viewer(ByVal window As Form, ByVal name As String) As ReportViewer
        ' The recursive Find reaches viewers nested inside tab pages; Single throws when the name
        ' is missing or appears twice.
        Return CType(window.Controls.Find(name, True).Single(), ReportViewer)
    End Function

    ''' <summary>The table that fills the viewer's report.</summary>
    Private Shared Function Bound(ByVal report As ReportViewer) As DataTable
        ' The table under the DataView is returned, so its row count covers every row the adapter
        ' loaded, whatever the view might filter.
        Return CType(CType(report.LocalReport.DataSources(0).Value, BindingSource).List, DataView).Table
    End Function

    ''' <summary>The rows that the viewer shows; fails with its message when it shows one instead.</summary>
    Private Shared Function Shown(ByVal report As ReportViewer) As DataTable
        Dim grid As DataGridView = Descendants(report).OfType(Of DataGridView)().FirstOrDefault()
        ' Assert.Fail throws, so the cast below runs only when a grid was found; with none, the
        ' failure message is the viewer's label texts.
        If grid Is Nothing Then Assert.Fail(String.Join(" ", Descendants(report).OfType(Of Label)().Select(Function(l) l.Text)))
        Return CType(grid.DataSource, DataTable)
    End Function

    ''' <summary>
    ''' Pre-order and depth-first: each control comes before its own children.
    ''' </summary>
    Private Shared Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each descendant As Control In Descendants(child)
                Yield descendant
            Next
        Next
    End Function

    Private Shared Function Values(ByVal table As DataTable, ParamArray columns As String()) As String()
        ' Each row becomes one string of the named columns in order, for example FirstName Nancy
        ' and LastName Davolio give "Nancy Davolio"; a DBNull value joins as empty text, which is
        ' why the Walters row ends in a space.
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", columns.Select(Function(c) r(c)))).ToArray()
    End Function

    <TestCase(GetType(ReportSmartClient1.Reports), 6)>
    <TestCase(GetType(ReportSmartClient.Reports), 5)>
    Public Sub Start_OpensTheTabsWithTheTablesFilledFromTheDatabases(ByVal program As Type, ByVal tabs As Integer)
        Dim window As Form = Open(program)
        Assert.AreEqual("ReportViewer Controls (Local and Server Reports)", window.Text)
        ' The two programs differ in tab count, 6 against 5, passed in by the test cases.
        Assert.AreEqual(tabs, CType(window.Controls.Find("tabReports", True).Single(), TabControl).TabCount)
        CollectionAssert.AreEqual({"Davolio", "Fuller", "Leverling", "Buchanan"}, Values(Bound(Viewer(window, "rvNWEmployees")), "LastName"))
        Assert.AreEqual(4, Bound(Viewer(window, "rvAWEmployees")).Rows.Count)
        Assert.AreEqual(5, Bound(Viewer(window, "rvNWOrders1997Local")).Rows.Count)
    End Sub

    <TestCase(GetType(ReportSmartClient1.Reports))>
    <TestCase(GetType(ReportSmartClient.Reports))>
    Public Sub NWEmployeeRoster_ShowsTheEmployeesWithTheReportsMargins(ByVal program As Type)
        Dim report As ReportViewer = Viewer(Open(program), "rvNWEmployees")
        Dim roster As DataTable = Shown(report)
        CollectionAssert.AreEqual({"EmployeeID", "LastName", "FirstName", "Title", "Country", "Extension", "Notes"},
                                  roster.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        CollectionAssert.AreEqual({"Nancy Davolio", "Andrew Fuller", "Janet Leverling", "Steven Buchanan"}, Values(roster, "FirstName", "LastName"))
        ' The margins are in hundredths of an inch and are compared in the order Left, Right, Top,
        ' Bottom.
        With report.LocalReport.GetDefaultPageSettings().Margins
            CollectionAssert.AreEqual({100, 100, 50, 50}, {.Left, .Right, .Top, .Bottom})
        End With
    End Sub

    <TestCase(GetType(ReportSmartClient1.Reports))>
    <TestCase(GetType(ReportSmartClient.Reports))>
    Public Sub AWEmployeeRoster_ShowsTheAdventureWorksEmployees(ByVal program As Type)
        Dim roster As DataTable = Shown(Viewer(Open(program), "rvAWEmployees"))
        CollectionAssert.AreEqual({"Brown Marketing Sales and Marketing", "Gilbert Production Manufacturing",
                                   "Tamburello Engineering Research and Development", "Walters Quality Assurance "},
                                  Values(roster, "LastName", "Department", "Group"))
    End Sub

    ' Orders of 1996 (Chai) and 1998 (Chang, Gorgonzola Telino) stay out.
    <TestCase(GetType(ReportSmartClient1.Reports))>
    <TestCase(GetType(ReportSmartClient.Reports))>
    Public Sub NWOrdersByProduct_Shows1997Only(ByVal program As Type)
        Dim orders As DataTable = Shown(Viewer(Open(program), "rvNWOrders1997Local"))
        CollectionAssert.AreEqual({"Beverages Chai 1 410.4", "Beverages Chai 4 72", "Beverages Chang 2 380",
                                   "Condiments Aniseed Syrup 1 80", "Confections Pavlova 2 125.64"},
                                  Values(orders, "CategoryName", "ProductName", "Quarter", "Amount"))
    End Sub

    <TestCase(GetType(ReportSmartClient1.Reports))>
    <TestCase(GetType(ReportSmartClient.Reports))>
    Public Sub NWOrdersChart_ShowsThe1997AmountsOfEachCategory(ByVal program As Type)
        Dim orders As DataTable = Shown(Viewer(Open(program), "rvNWOrders1997Chart"))
        ' Rows are grouped by category and their amounts summed as Decimal, for example Beverages
        ' 410.4 + 72 + 380 = 862.4.
        Dim byCategory = orders.Rows.Cast(Of DataRow)().GroupBy(Function(r) r("CategoryName")).Select(Function(g) g.Key & " " & g.Sum(Function(r) CDec(r("Amount"))))
        CollectionAssert.AreEqual({"Beverages 862.4", "Condiments 80", "Confections 125.64"}, byCategory)
    End Sub

    ' ReportSmartClient1 embeds the report; ReportSmartClient reads it from the project folder.
    <TestCase(GetType(ReportSmartClient1.Reports))>
    <TestCase(GetType(ReportSmartClient.Reports))>
    Public Sub AWSalesByCategory_ShowsTheCategoriesOfTheXml(ByVal program As Type)
        Dim sales As DataTable = Shown(Viewer(Open(program), "rvAWCategories"))
        CollectionAssert.AreEqual({"Accessories 1272072.88", "Bikes 94651172.70", "Clothing 2120542.52", "Components 11802593.29"},
                                  Values(sales, "CategoryName", "SalesAmount"))
    End Sub

    ' Started from any folder but bin/Debug, as an installed copy is, both programs read the files beside
    ' them: this runs the test above in a copy of the build folder that holds them.
    <Test>
    Public Sub AWSalesByCategory_ReadsTheFilesBesideAnInstalledCopy()
        Dim build As String = AppDomain.CurrentDomain.BaseDirectory
        ' A random folder name keeps separate runs from sharing or deleting each other's copies.
        Dim installed As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Try
            ' Every file of the build folder is copied, plus the AWCategories files from two
            ' levels up, into one flat folder, so the copy has those files beside the executable
            ' and none in the folder above it.
            For Each file As String In IO.Directory.GetFiles(build).Concat(IO.Directory.GetFiles(IO.Path.Combine(build, "..", ".."), "AWCategories.*"))
                IO.File.Copy(file, IO.Path.Combine(installed, IO.Path.GetFileName(file)))
            Next
            ' The test method name is passed as the argument that Main turns into a method filter;
            ' the path is quoted so a temp path with spaces stays one argument.
            Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(installed, "Tests.exe") & """ AWSalesByCategory_ShowsTheCategoriesOfTheXml") With {
                .UseShellExecute = False, .RedirectStandardOutput = True}
            Using run As Process = Process.Start(start)
                ' Reading the whole output before WaitForExit keeps the child from blocking on a
                ' full output pipe.
                Dim output As String = run.StandardOutput.ReadToEnd()
                run.WaitForExit()
                ' Main returns 0 only when every selected test passed; the child's printed results
                ' become the failure message.
                Assert.AreEqual(0, run.ExitCode, output)
            End Using
        Finally
            ' The copy is deleted recursively whether the child run passed, failed or could not
            ' start.
            IO.Directory.Delete(installed, True)
        End Try
    End Sub

    ' ReportSmartClient1's server tab shows nothing until its Refresh button asks the report server.
    <Test>
    Public Sub ServerReport_RefreshShowsThe1997ProductsFromTheReportServer()
        Dim report As ReportViewer = Viewer(Open(GetType(ReportSmartClient1.Reports)), "rvNWOrders1997Remote")
        ' Before the click the viewer holds no grid at all.
        Assert.IsFalse(Descendants(report).OfType(Of DataGridView)().Any())
        ' There must be exactly one tool strip and exactly one item in it with the text Refresh,
        ' or Single throws.
        Descendants(report).OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Refresh").PerformClick()
        CollectionAssert.AreEqual({"Aniseed Syrup 80 0", "Chai 410.4 72", "Chang 0 0", "Pavlova 0 0"},
                                  Values(Shown(report), "ProductName", "Qtr1", "Qtr4"))
    End Sub

    ' The employee of the department with no group yet breaks the dataset's non-null rule: it loads
    ' because the rules are off before the fill, and the fill fails with them on.
    <Test>
    Public Sub AWEmployees_TheRowThatBreaksTheDatasetsRulesLoads()
        Dim roster As DataTable = Bound(Viewer(Open(GetType(ReportSmartClient1.Reports)), "rvAWEmployees"))
        ' The row loaded with a null Group shows that the window's dataset accepted it.
        Assert.IsTrue(roster.Rows.Cast(Of DataRow)().Any(Function(r) r("LastName").Equals("Walters") AndAlso r.IsNull("Group")))
        ' A new dataset enforces its constraints by default, so filling it with the same row
        ' throws a ConstraintException, which is a DataException.
        Dim enforced As New ReportSmartClient1.AdventureWorksDataset()
        Dim adapter As New ReportSmartClient1.AdventureWorksDatasetTableAdapters.AWEmployeesTableAdapter()
        Assert.Catch(Of DataException)(Sub() adapter.Fill(enforced.AWEmployees))
    End Sub

    <Test>
    Public Sub Fill_ClearsTheTableFirstUnlessClearBeforeFillIsOff()
        Dim northwind As New ReportSmartClient1.NorthwindDataSet()
        Dim adapter As New ReportSmartClient1.NorthwindDataSetTableAdapters.NWOrders1997TableAdapter()
        adapter.Fill(northwind.NWOrders1997)
        ' ClearBeforeFill is on by default, so the second fill empties the table first and the
        ' count stays at the query's 5 rows.
        adapter.Fill(northwind.NWOrders1997)
        Assert.AreEqual(5, northwind.NWOrders1997.Rows.Count)
        adapter.ClearBeforeFill = False
        ' With clearing off, the same 5 rows are added again, giving 10.
        adapter.Fill(northwind.NWOrders1997)
        Assert.AreEqual(10, northwind.NWOrders1997.Rows.Count)
    End Sub

End Class

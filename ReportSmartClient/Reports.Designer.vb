<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Dim ReportDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Reports))
        Me.AWEmployeesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AdventureWorksDataset = New ReportSmartClient1.AdventureWorksDataset
        Me.NWEmployeesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NorthwindDataSet = New ReportSmartClient1.NorthwindDataSet
        Me.NWOrders1997BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tabReports = New System.Windows.Forms.TabControl
        Me.pagAWEmployees = New System.Windows.Forms.TabPage
        Me.rvAWEmployees = New Microsoft.Reporting.WinForms.ReportViewer
        Me.pagAWCategories = New System.Windows.Forms.TabPage
        Me.rvAWCategories = New Microsoft.Reporting.WinForms.ReportViewer
        Me.pagNWEmployees = New System.Windows.Forms.TabPage
        Me.rvNWEmployees = New Microsoft.Reporting.WinForms.ReportViewer
        Me.pagNWOrdersLocal = New System.Windows.Forms.TabPage
        Me.rvNWOrders1997Local = New Microsoft.Reporting.WinForms.ReportViewer
        Me.pagNWOrders1997Category = New System.Windows.Forms.TabPage
        Me.rvNWOrders1997Chart = New Microsoft.Reporting.WinForms.ReportViewer
        Me.AwEmployeesTableAdapter = New ReportSmartClient1.AdventureWorksDatasetTableAdapters.AWEmployeesTableAdapter
        Me.PrinterPageSetupDialog = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.NWEmployeesTableAdapter = New ReportSmartClient1.NorthwindDataSetTableAdapters.NWEmployeesTableAdapter
        Me.NwOrders1997TableAdapter = New ReportSmartClient1.NorthwindDataSetTableAdapters.NWOrders1997TableAdapter
        CType(Me.AWEmployeesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdventureWorksDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NWEmployeesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NWOrders1997BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReports.SuspendLayout()
        Me.pagAWEmployees.SuspendLayout()
        Me.pagAWCategories.SuspendLayout()
        Me.pagNWEmployees.SuspendLayout()
        Me.pagNWOrdersLocal.SuspendLayout()
        Me.pagNWOrders1997Category.SuspendLayout()
        Me.SuspendLayout()
        '
        'AWEmployeesBindingSource
        '
        Me.AWEmployeesBindingSource.DataMember = "AWEmployees"
        Me.AWEmployeesBindingSource.DataSource = Me.AdventureWorksDataset
        '
        'AdventureWorksDataset
        '
        Me.AdventureWorksDataset.DataSetName = "AdventureWorksDataset"
        Me.AdventureWorksDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NWEmployeesBindingSource
        '
        Me.NWEmployeesBindingSource.DataMember = "NWEmployees"
        Me.NWEmployeesBindingSource.DataSource = Me.NorthwindDataSet
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NWOrders1997BindingSource
        '
        Me.NWOrders1997BindingSource.DataMember = "NWOrders1997"
        Me.NWOrders1997BindingSource.DataSource = Me.NorthwindDataSet
        '
        'tabReports
        '
        Me.tabReports.Controls.Add(Me.pagAWEmployees)
        Me.tabReports.Controls.Add(Me.pagAWCategories)
        Me.tabReports.Controls.Add(Me.pagNWEmployees)
        Me.tabReports.Controls.Add(Me.pagNWOrdersLocal)
        Me.tabReports.Controls.Add(Me.pagNWOrders1997Category)
        Me.tabReports.Location = New System.Drawing.Point(-1, 3)
        Me.tabReports.Multiline = True
        Me.tabReports.Name = "tabReports"
        Me.tabReports.SelectedIndex = 0
        Me.tabReports.Size = New System.Drawing.Size(790, 525)
        Me.tabReports.TabIndex = 0
        '
        'pagAWEmployees
        '
        Me.pagAWEmployees.Controls.Add(Me.rvAWEmployees)
        Me.pagAWEmployees.Location = New System.Drawing.Point(4, 22)
        Me.pagAWEmployees.Name = "pagAWEmployees"
        Me.pagAWEmployees.Padding = New System.Windows.Forms.Padding(3)
        Me.pagAWEmployees.Size = New System.Drawing.Size(782, 499)
        Me.pagAWEmployees.TabIndex = 1
        Me.pagAWEmployees.Text = "AW Employee Roster"
        Me.pagAWEmployees.UseVisualStyleBackColor = True
        '
        'rvAWEmployees
        '
        Me.rvAWEmployees.AccessibleName = "WinReportServiceViewer"
        Me.rvAWEmployees.AllowDrop = True
        Me.rvAWEmployees.AutoScroll = True
        Me.rvAWEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "AdventureWorksDataset_AWEmployees"
        ReportDataSource1.Value = Me.AWEmployeesBindingSource
        Me.rvAWEmployees.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rvAWEmployees.LocalReport.DisplayName = "ReportSmartClient.AWEmployees.rdlc"
        Me.rvAWEmployees.LocalReport.ReportEmbeddedResource = "ReportSmartClient.AWEmployees.rdlc"
        Me.rvAWEmployees.Location = New System.Drawing.Point(3, 3)
        Me.rvAWEmployees.Name = "rvAWEmployees"
        Me.rvAWEmployees.Size = New System.Drawing.Size(776, 493)
        Me.rvAWEmployees.TabIndex = 0
        '
        'pagAWCategories
        '
        Me.pagAWCategories.Controls.Add(Me.rvAWCategories)
        Me.pagAWCategories.Location = New System.Drawing.Point(4, 22)
        Me.pagAWCategories.Name = "pagAWCategories"
        Me.pagAWCategories.Padding = New System.Windows.Forms.Padding(3)
        Me.pagAWCategories.Size = New System.Drawing.Size(755, 499)
        Me.pagAWCategories.TabIndex = 5
        Me.pagAWCategories.Text = "AW Sales by Category"
        Me.pagAWCategories.UseVisualStyleBackColor = True
        '
        'rvAWCategories
        '
        Me.rvAWCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rvAWCategories.LocalReport.ReportEmbeddedResource = "ReportSmartClient.AWCategories.rdlc"
        Me.rvAWCategories.Location = New System.Drawing.Point(3, 3)
        Me.rvAWCategories.Name = "rvAWCategories"
        Me.rvAWCategories.Size = New System.Drawing.Size(749, 493)
        Me.rvAWCategories.TabIndex = 0
        '
        'pagNWEmployees
        '
        Me.pagNWEmployees.Controls.Add(Me.rvNWEmployees)
        Me.pagNWEmployees.Location = New System.Drawing.Point(4, 22)
        Me.pagNWEmployees.Name = "pagNWEmployees"
        Me.pagNWEmployees.Padding = New System.Windows.Forms.Padding(3)
        Me.pagNWEmployees.Size = New System.Drawing.Size(755, 499)
        Me.pagNWEmployees.TabIndex = 0
        Me.pagNWEmployees.Text = "NW Employee Roster"
        Me.pagNWEmployees.UseVisualStyleBackColor = True
        '
        'rvNWEmployees
        '
        Me.rvNWEmployees.AccessibleName = "WinReportServiceViewer"
        Me.rvNWEmployees.AllowDrop = True
        Me.rvNWEmployees.AutoScroll = True
        Me.rvNWEmployees.AutoSize = True
        Me.rvNWEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource2.Name = "NorthwindDataSet_Employees"
        ReportDataSource2.Value = Me.NWEmployeesBindingSource
        Me.rvNWEmployees.LocalReport.DataSources.Add(ReportDataSource2)
        Me.rvNWEmployees.LocalReport.DisplayName = "ReportSmartClient.NWEmployees.rdlc"
        Me.rvNWEmployees.LocalReport.ReportEmbeddedResource = "ReportSmartClient.NWEmployees.rdlc"
        Me.rvNWEmployees.Location = New System.Drawing.Point(3, 3)
        Me.rvNWEmployees.Name = "rvNWEmployees"
        Me.rvNWEmployees.ShowBackButton = False
        Me.rvNWEmployees.ShowDocumentMapButton = False
        Me.rvNWEmployees.ShowPageNavigationControls = False
        Me.rvNWEmployees.Size = New System.Drawing.Size(749, 493)
        Me.rvNWEmployees.TabIndex = 0
        '
        'pagNWOrdersLocal
        '
        Me.pagNWOrdersLocal.Controls.Add(Me.rvNWOrders1997Local)
        Me.pagNWOrdersLocal.Location = New System.Drawing.Point(4, 22)
        Me.pagNWOrdersLocal.Name = "pagNWOrdersLocal"
        Me.pagNWOrdersLocal.Padding = New System.Windows.Forms.Padding(3)
        Me.pagNWOrdersLocal.Size = New System.Drawing.Size(755, 499)
        Me.pagNWOrdersLocal.TabIndex = 2
        Me.pagNWOrdersLocal.Text = "NW 1997 Orders by Product"
        Me.pagNWOrdersLocal.UseVisualStyleBackColor = True
        '
        'rvNWOrders1997Local
        '
        Me.rvNWOrders1997Local.AccessibleName = "WinReportServiceViewer"
        Me.rvNWOrders1997Local.AllowDrop = True
        Me.rvNWOrders1997Local.AutoScroll = True
        Me.rvNWOrders1997Local.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource3.Name = "NorthwindDataSet_NWOrders1997"
        ReportDataSource3.Value = Me.NWOrders1997BindingSource
        Me.rvNWOrders1997Local.LocalReport.DataSources.Add(ReportDataSource3)
        Me.rvNWOrders1997Local.LocalReport.DisplayName = "ReportSmartClient.NWOrders1997.rdlc"
        Me.rvNWOrders1997Local.LocalReport.ReportEmbeddedResource = "ReportSmartClient.NWOrders1997.rdlc"
        Me.rvNWOrders1997Local.Location = New System.Drawing.Point(3, 3)
        Me.rvNWOrders1997Local.Name = "rvNWOrders1997Local"
        Me.rvNWOrders1997Local.Size = New System.Drawing.Size(749, 493)
        Me.rvNWOrders1997Local.TabIndex = 0
        '
        'pagNWOrders1997Category
        '
        Me.pagNWOrders1997Category.Controls.Add(Me.rvNWOrders1997Chart)
        Me.pagNWOrders1997Category.Location = New System.Drawing.Point(4, 22)
        Me.pagNWOrders1997Category.Name = "pagNWOrders1997Category"
        Me.pagNWOrders1997Category.Padding = New System.Windows.Forms.Padding(3)
        Me.pagNWOrders1997Category.Size = New System.Drawing.Size(755, 499)
        Me.pagNWOrders1997Category.TabIndex = 4
        Me.pagNWOrders1997Category.Text = "NW 1997 Orders by Category Chart"
        Me.pagNWOrders1997Category.UseVisualStyleBackColor = True
        '
        'rvNWOrders1997Chart
        '
        Me.rvNWOrders1997Chart.AccessibleName = "WinReportServiceViewer"
        Me.rvNWOrders1997Chart.AllowDrop = True
        Me.rvNWOrders1997Chart.AutoScroll = True
        Me.rvNWOrders1997Chart.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource4.Name = "NorthwindDataSet_NWOrders1997"
        ReportDataSource4.Value = Me.NWOrders1997BindingSource
        Me.rvNWOrders1997Chart.LocalReport.DataSources.Add(ReportDataSource4)
        Me.rvNWOrders1997Chart.LocalReport.DisplayName = "ReportSmartClient.NWOrdersChart.rdlc"
        Me.rvNWOrders1997Chart.LocalReport.ReportEmbeddedResource = "ReportSmartClient.NWOrdersChart.rdlc"
        Me.rvNWOrders1997Chart.Location = New System.Drawing.Point(3, 3)
        Me.rvNWOrders1997Chart.Name = "rvNWOrders1997Chart"
        Me.rvNWOrders1997Chart.Size = New System.Drawing.Size(749, 493)
        Me.rvNWOrders1997Chart.TabIndex = 0
        '
        'AwEmployeesTableAdapter
        '
        Me.AwEmployeesTableAdapter.ClearBeforeFill = True
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'NWEmployeesTableAdapter
        '
        Me.NWEmployeesTableAdapter.ClearBeforeFill = True
        '
        'NwOrders1997TableAdapter
        '
        Me.NwOrders1997TableAdapter.ClearBeforeFill = True
        '
        'Reports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(785, 526)
        Me.Controls.Add(Me.tabReports)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Reports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ReportViewer Controls (Local and Server Reports)"
        CType(Me.AWEmployeesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdventureWorksDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NWEmployeesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NWOrders1997BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReports.ResumeLayout(False)
        Me.pagAWEmployees.ResumeLayout(False)
        Me.pagAWCategories.ResumeLayout(False)
        Me.pagNWEmployees.ResumeLayout(False)
        Me.pagNWEmployees.PerformLayout()
        Me.pagNWOrdersLocal.ResumeLayout(False)
        Me.pagNWOrders1997Category.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabReports As System.Windows.Forms.TabControl
    Friend WithEvents pagNWEmployees As System.Windows.Forms.TabPage
    Friend WithEvents pagAWEmployees As System.Windows.Forms.TabPage
    Friend WithEvents rvNWEmployees As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents rvAWEmployees As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents AdventureWorksDataset As ReportSmartClient1.AdventureWorksDataset
    Friend WithEvents AwEmployeesTableAdapter As ReportSmartClient1.AdventureWorksDatasetTableAdapters.AWEmployeesTableAdapter
    Friend WithEvents AWEmployeesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PrinterPageSetupDialog As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents pagNWOrdersLocal As System.Windows.Forms.TabPage
    Friend WithEvents rvNWOrders1997Local As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents NWEmployeesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NorthwindDataSet As ReportSmartClient1.NorthwindDataSet
    Friend WithEvents NWEmployeesTableAdapter As ReportSmartClient1.NorthwindDataSetTableAdapters.NWEmployeesTableAdapter
    Friend WithEvents NwOrders1997TableAdapter As ReportSmartClient1.NorthwindDataSetTableAdapters.NWOrders1997TableAdapter
    Friend WithEvents NWOrders1997BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents pagNWOrders1997Category As System.Windows.Forms.TabPage
    Friend WithEvents rvNWOrders1997Chart As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents pagAWCategories As System.Windows.Forms.TabPage
    Friend WithEvents rvAWCategories As Microsoft.Reporting.WinForms.ReportViewer

End Class

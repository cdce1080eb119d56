Option Strict Off
Option Explicit On

Namespace AdventureWorksDatasetTableAdapters
    
    '''<summary>
    '''Represents the connection and command used to retrieve the AdventureWorks employee roster.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class AWEmployeesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private m_adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private m_clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.m_clearBeforeFill = true
        End Sub
        
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me.m_adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me.m_adapter
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me.m_clearBeforeFill
            End Get
            Set
                Me.m_clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me.m_adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AWEmployees"
            tableMapping.ColumnMappings.Add("EmployeeID", "EmployeeID")
            tableMapping.ColumnMappings.Add("LastName", "LastName")
            tableMapping.ColumnMappings.Add("FirstName", "FirstName")
            tableMapping.ColumnMappings.Add("MiddleName", "MiddleName")
            tableMapping.ColumnMappings.Add("Group", "Group")
            tableMapping.ColumnMappings.Add("Department", "Department")
            tableMapping.ColumnMappings.Add("Title", "Title")
            tableMapping.ColumnMappings.Add("Phone", "Phone")
            tableMapping.ColumnMappings.Add("EmailAddress", "EmailAddress")
            Me.m_adapter.TableMappings.Add(tableMapping)
            Me.m_adapter.SelectCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me.m_adapter.SelectCommand.Connection = New Global.System.Data.SqlClient.SqlConnection(Settings.Default.AdventureWorksConnectionString)
            Me.m_adapter.SelectCommand.CommandText = "SELECT e.[EmployeeID], c.[LastName], c.[FirstName], c.[MiddleName], "& _ 
                "d.[GroupName] AS [Group], d.[Name] AS [Department], e.[Title], c.[Phone], c.[EmailAddress] "& _ 
                "FROM [HumanResources].[Employee] e "& _ 
                "INNER JOIN [Person].[Contact] c ON c.[ContactID] = e.[ContactID] "& _ 
                "INNER JOIN [HumanResources].[EmployeeDepartmentHistory] h ON h.[EmployeeID] = e.[EmployeeID] "& _ 
                "INNER JOIN [HumanResources].[Department] d ON d.[DepartmentID] = h.[DepartmentID] "& _ 
                "WHERE h.[EndDate] IS NULL "& _ 
                "ORDER BY c.[LastName], c.[FirstName]"
            Me.m_adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As AdventureWorksDataset.AWEmployeesDataTable) As Integer
            If Me.m_clearBeforeFill Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace

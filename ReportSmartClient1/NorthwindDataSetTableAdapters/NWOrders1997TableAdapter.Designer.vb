Option Strict Off
Option Explicit On

Namespace NorthwindDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and command used to retrieve Northwind's 1997 orders by product.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class NWOrders1997TableAdapter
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
            tableMapping.DataSetTable = "NWOrders1997"
            tableMapping.ColumnMappings.Add("CategoryName", "CategoryName")
            tableMapping.ColumnMappings.Add("ProductName", "ProductName")
            tableMapping.ColumnMappings.Add("Quarter", "Quarter")
            tableMapping.ColumnMappings.Add("Amount", "Amount")
            Me.m_adapter.TableMappings.Add(tableMapping)
            Me.m_adapter.SelectCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me.m_adapter.SelectCommand.Connection = New Global.System.Data.SqlClient.SqlConnection(Settings.Default.NorthwindConnectionString)
            Me.m_adapter.SelectCommand.CommandText = "SELECT c.[CategoryName], p.[ProductName], "& _ 
                "CASE WHEN o.[OrderDate] < '1997-04-01' THEN 1 WHEN o.[OrderDate] < '1997-07-01' THEN 2 "& _ 
                "WHEN o.[OrderDate] < '1997-10-01' THEN 3 ELSE 4 END AS [Quarter], "& _ 
                "SUM(d.[UnitPrice] * d.[Quantity] * (1 - d.[Discount])) AS [Amount] "& _ 
                "FROM [Categories] c INNER JOIN [Products] p ON p.[CategoryID] = c.[CategoryID] "& _ 
                "INNER JOIN [Order Details] d ON d.[ProductID] = p.[ProductID] "& _ 
                "INNER JOIN [Orders] o ON o.[OrderID] = d.[OrderID] "& _ 
                "WHERE o.[OrderDate] >= '1997-01-01' AND o.[OrderDate] < '1998-01-01' "& _ 
                "GROUP BY c.[CategoryName], p.[ProductName], "& _ 
                "CASE WHEN o.[OrderDate] < '1997-04-01' THEN 1 WHEN o.[OrderDate] < '1997-07-01' THEN 2 "& _ 
                "WHEN o.[OrderDate] < '1997-10-01' THEN 3 ELSE 4 END "& _ 
                "ORDER BY c.[CategoryName], p.[ProductName], [Quarter]"
            Me.m_adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As NorthwindDataSet.NWOrders1997DataTable) As Integer
            If Me.m_clearBeforeFill Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace

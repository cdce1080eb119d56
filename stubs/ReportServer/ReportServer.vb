' Stand-in for the report server (SQL Server Reporting Services), which cannot run here: a plain HTTP
' server on http://localhost/reportserver that serves the reports kept beside it by their path
' (GET /reportserver?/Folder/Report reads Folder/Report.rdl).
' For a report it runs each data set's query through SqlClient on the data source's connection string,
' names the columns as the report's fields, and answers the rows as DataSet XML with its schema.
' Rendering, parameters, credentials and the catalog of a real report server are not rebuilt.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Module ReportServer

    Sub Main()
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:80/reportserver/")
        listener.Start()
        Console.WriteLine("Report server stand-in on http://localhost/reportserver")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim path As String = Uri.UnescapeDataString(context.Request.Url.Query.TrimStart("?"c))
            Dim status As Integer = 200
            Dim body As String
            Try
                body = Run(path)
            Catch ex As FileNotFoundException
                status = 404
                body = "The item '" & path & "' cannot be found."
            Catch ex As Exception
                status = 500
                body = ex.Message
            End Try
            Dim answer As Byte() = Encoding.UTF8.GetBytes(body)
            context.Response.StatusCode = status
            context.Response.ContentType = If(status = 200, "text/xml", "text/plain") & "; charset=utf-8"
            context.Response.OutputStream.Write(answer, 0, answer.Length)
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>The rows of each data set of the report at that path, as DataSet XML.</summary>
    Private Function Run(ByVal path As String) As String
        Dim file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, path.TrimStart("/"c) & ".rdl")
        If path = "" OrElse Not IO.File.Exists(file) Then Throw New FileNotFoundException(path)
        Dim definition As XElement = XElement.Load(file)
        Dim report As New DataSet(IO.Path.GetFileName(path))
        For Each dataSet As XElement In Named(definition, "DataSet")
            Dim source As String = Named(dataSet, "DataSourceName").First().Value
            Dim dataSource As XElement = Named(definition, "DataSource").First(Function(s) s.Attribute("Name").Value = source)
            Dim table As New DataTable(dataSet.Attribute("Name").Value)
            Using adapter As New SqlDataAdapter(Named(dataSet, "CommandText").First().Value, Named(dataSource, "ConnectString").First().Value)
                ' Only the report's fields, under their names.
                adapter.MissingMappingAction = MissingMappingAction.Ignore
                Dim fields As DataTableMapping = adapter.TableMappings.Add("Table", table.TableName)
                For Each field As XElement In Named(dataSet, "Field")
                    fields.ColumnMappings.Add(Named(field, "DataField").First().Value, field.Attribute("Name").Value)
                Next
                adapter.Fill(table)
            End Using
            report.Tables.Add(table)
        Next
        Using writer As New StringWriter()
            report.WriteXml(writer, XmlWriteMode.WriteSchema)
            Return writer.ToString()
        End Using
    End Function

    Private Function Named(ByVal parent As XElement, ByVal name As String) As IEnumerable(Of XElement)
        Return parent.Descendants().Where(Function(e) e.Name.LocalName = name)
    End Function

End Module

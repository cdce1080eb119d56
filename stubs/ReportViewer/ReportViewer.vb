' Stand-in for the ReportViewer control (Microsoft.Reporting.WinForms), which no registry serves here.
' A plain renderer replacement, with only the members that the two programs call: it reads a report
' definition (RDL), takes for each data set it declares the data source of the same name (local mode)
' or the rows that the report server sends (remote mode), and shows the report's name and each data
' set's rows in a read-only grid, a column per field. Layout, charts, paging, export and printing are
' not rebuilt; the toolbar's Print button only raises the Print event.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Class ReportDataSource

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String

        ''' <summary>A DataTable, a BindingSource or any other list that data binding reads.</summary>
        Public Property Value As Object

    End Class

    Public Class ReportPageSettings

        Friend Sub New(ByVal margins As Margins)
            Me.Margins = margins
        End Sub

        ''' <summary>In hundredths of an inch.</summary>
        Public ReadOnly Property Margins As Margins

    End Class

    Public Class LocalReport

        Private m_reportPath As String
        Private m_embeddedResource As String
        Private m_resourceAssembly As Assembly

        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

        Public Property DisplayName As String

        ''' <summary>A manifest resource of the assembly that sets this property.</summary>
        Public Property ReportEmbeddedResource As String
            Get
                Return m_embeddedResource
            End Get
            <MethodImpl(MethodImplOptions.NoInlining)>
            Set(ByVal value As String)
                m_embeddedResource = value
                m_resourceAssembly = Assembly.GetCallingAssembly()
                m_reportPath = Nothing
            End Set
        End Property

        Public Property ReportPath As String
            Get
                Return m_reportPath
            End Get
            Set(ByVal value As String)
                m_reportPath = value
                m_embeddedResource = Nothing
            End Set
        End Property

        Public Function GetDefaultPageSettings() As ReportPageSettings
            Dim report As XElement = LoadDefinition()
            Return New ReportPageSettings(New Margins(Hundredths(report, "LeftMargin"), Hundredths(report, "RightMargin"),
                                                     Hundredths(report, "TopMargin"), Hundredths(report, "BottomMargin")))
        End Function

        Friend Function Title() As String
            Return If(DisplayName, Path.GetFileNameWithoutExtension(If(m_reportPath, m_embeddedResource)))
        End Function

        ''' <summary>Each data set of the definition, filled from the data source of its name.</summary>
        Friend Function GetTables() As List(Of DataTable)
            Dim tables As New List(Of DataTable)
            For Each dataSet As XElement In Named(LoadDefinition(), "DataSet")
                Dim name As String = dataSet.Attribute("Name").Value
                Dim source As ReportDataSource = DataSources.FirstOrDefault(Function(s) s.Name = name)
                If source Is Nothing Then
                    Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & name & "'.")
                End If
                Dim properties As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(source.Value)
                Dim table As New DataTable(name)
                Dim fields As New List(Of PropertyDescriptor)
                For Each field As XElement In Named(dataSet, "Field")
                    Dim dataField As String = Named(field, "DataField").First().Value
                    Dim column As PropertyDescriptor = properties.Find(dataField, True)
                    If column Is Nothing Then
                        Throw New InvalidOperationException("The data set '" & name & "' has no field '" & dataField & "'.")
                    End If
                    table.Columns.Add(field.Attribute("Name").Value, column.PropertyType)
                    fields.Add(column)
                Next
                For Each item As Object In ListBindingHelper.GetList(source.Value)
                    table.Rows.Add(fields.Select(Function(f) f.GetValue(item)).ToArray())
                Next
                tables.Add(table)
            Next
            Return tables
        End Function

        Private Function LoadDefinition() As XElement
            If m_reportPath IsNot Nothing Then Return XElement.Load(m_reportPath)
            Dim stream As Stream = Nothing
            If m_embeddedResource IsNot Nothing Then stream = m_resourceAssembly.GetManifestResourceStream(m_embeddedResource)
            If stream Is Nothing Then
                Throw New FileNotFoundException("The report definition '" & m_embeddedResource & "' has not been specified or is not an embedded resource.")
            End If
            Using stream
                Return XElement.Load(stream)
            End Using
        End Function

        Private Shared Function Hundredths(ByVal report As XElement, ByVal name As String) As Integer
            Dim size As XElement = Named(report, name).FirstOrDefault()
            If size Is Nothing Then Return 0
            Dim text As String = size.Value.Trim()
            Dim inches As New Dictionary(Of String, Double) From {{"in", 1}, {"cm", 1 / 2.54}, {"mm", 1 / 25.4}, {"pt", 1 / 72}, {"pc", 1 / 6}}
            Dim number As Double = Double.Parse(text.Substring(0, text.Length - 2), CultureInfo.InvariantCulture)
            Return CInt(Math.Round(number * inches(text.Substring(text.Length - 2)) * 100))
        End Function

        Private Shared Function Named(ByVal parent As XElement, ByVal name As String) As IEnumerable(Of XElement)
            Return parent.Descendants().Where(Function(e) e.Name.LocalName = name)
        End Function

    End Class

    Public Class ServerReport

        Public Property DisplayName As String

        Public Property ReportPath As String

        Public Property ReportServerUrl As New Uri("http://localhost/reportserver")

        ''' <summary>The report's data sets, as the report server runs them.</summary>
        Friend Function GetTables() As IEnumerable(Of DataTable)
            Dim report As New DataSet()
            Try
                Using client As New WebClient()
                    report.ReadXml(New StringReader(client.DownloadString(ReportServerUrl.ToString() & "?" & ReportPath)))
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                Using reader As New StreamReader(ex.Response.GetResponseStream())
                    Throw New InvalidOperationException(reader.ReadToEnd(), ex)
                End Using
            End Try
            Return report.Tables.Cast(Of DataTable)()
        End Function

    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly m_area As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}

        Public Event Print As CancelEventHandler

        Public Sub New()
            Dim toolbar As New ToolStrip()
            toolbar.Items.Add("Refresh", Nothing, Sub() RefreshReport())
            ' A handler's Cancel flag is never read and nothing is printed after the event,
            ' whereas the real ReportViewer goes on to print unless a handler cancels.
            toolbar.Items.Add("Print", Nothing, Sub() RaiseEvent Print(Me, New CancelEventArgs()))
            Controls.Add(m_area)
            Controls.Add(toolbar)
        End Sub

        Public ReadOnly Property LocalReport As New LocalReport()

        Public ReadOnly Property ServerReport As New ServerReport()

        Public Property ProcessingMode As ProcessingMode

        ''' <summary>
        ''' This flag and the two below are only stored and change nothing in this toolbar, unlike
        ''' the real control, which shows or hides the matching toolbar items.
        ''' </summary>
        Public Property ShowBackButton As Boolean = True

        Public Property ShowDocumentMapButton As Boolean = True

        Public Property ShowPageNavigationControls As Boolean = True

        ''' <summary>Shows the report, or the message of what keeps it from showing.</summary>
        Public Sub RefreshReport()
            ' Data is read and the grids are built synchronously on the calling thread, while the
            ' real control processes the report in the background and raises RenderingComplete
            ' when done.
            m_area.Controls.Clear()
            Try
                If ProcessingMode = ProcessingMode.Remote Then
                    Show(ServerReport.DisplayName, ServerReport.GetTables())
                Else
                    Show(LocalReport.Title(), LocalReport.GetTables())
                End If
            Catch ex As Exception
                m_area.Controls.Add(New Label With {.Text = ex.Message, .Dock = DockStyle.Fill})
            End Try
        End Sub

        Private Overloads Sub Show(ByVal title As String, ByVal tables As IEnumerable(Of DataTable))
            For Each table As DataTable In tables.Reverse()
                m_area.Controls.Add(New DataGridView With {.DataSource = table, .ReadOnly = True, .AllowUserToAddRows = False,
                                                           .Dock = DockStyle.Top, .Height = 24 * (table.Rows.Count + 2)})
            Next
            m_area.Controls.Add(New Label With {.Text = title, .Dock = DockStyle.Top, .Font = New Drawing.Font(Font, Drawing.FontStyle.Bold)})
        End Sub

    End Class

End Namespace

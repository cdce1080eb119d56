' Stand-in for SQL Server, which cannot run here: a small working replacement that speaks enough TDS 7.4
' on localhost:1433 for System.Data.SqlClient (PRELOGIN without encryption, LOGIN7, SQL batches) and
' hands each batch to SQLite. Each catalog is an in-memory SQLite database, built at start from the seed
' file <catalog>.sql beside this program; the login's database (Initial Catalog) chooses it. Every
' result is computed by SQLite; an SQL error goes back as an error token. Logins are not checked.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Mono.Data.Sqlite

Module SqlServer

    Private Const PacketSize As Integer = 4096

    Private ReadOnly Catalogs As New Dictionary(Of String, SqliteConnection)(StringComparer.OrdinalIgnoreCase)

    ' VERSION (15.0.2000) and ENCRYPTION (NOT_SUP, so no TLS at all), then the terminator.
    Private ReadOnly PreLoginAnswer As Byte() = {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2}

    ' SQL_Latin1_General_CP1_CI_AS
    Private ReadOnly Collation As Byte() = {9, 4, &HD0, 0, &H34}

    Sub Main()
        For Each seed As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.sql")
            Dim database As New SqliteConnection("Data Source=:memory:")
            database.Open()
            Using command As New SqliteCommand(File.ReadAllText(seed), database)
                command.ExecuteNonQuery()
            End Using
            Catalogs(Path.GetFileNameWithoutExtension(seed)) = database
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on localhost:1433, catalogs: " & String.Join(", ", Catalogs.Keys))
        Do
            Dim connection As New Thread(AddressOf Serve) With {.IsBackground = True}
            connection.Start(listener.AcceptTcpClient())
        Loop
    End Sub

    Private Sub Serve(ByVal client As Object)
        Using stream As NetworkStream = CType(client, TcpClient).GetStream()
            Dim database As SqliteConnection = Nothing
            Try
                Do
                    Dim type As Byte
                    Dim message As Byte() = ReadMessage(stream, type)
                    If message Is Nothing Then Exit Do
                    Select Case type
                        ' Only these three message types are answered; any other, such as the RPC
                        ' request SqlClient sends for a command with parameters, gets no reply,
                        ' whereas SQL Server answers it.
                        Case &H12 : Send(stream, PreLoginAnswer)
                        Case &H10 : database = Login(stream, message)
                        Case &H1 : RunBatch(stream, database, message)
                    End Select
                Loop
            Catch ex As IOException
                ' The client went away.
            End Try
        End Using
    End Sub

    ''' <summary>The payload of one message, joined from its packets; Nothing at the end of the stream.</summary>
    Private Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadFully(stream, header) Then Return Nothing
            type = header(0)
            Dim payload(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFully(stream, payload) Then Return Nothing
            message.Write(payload, 0, payload.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadFully(ByVal stream As Stream, ByVal buffer As Byte()) As Boolean
        Dim done As Integer = 0
        While done < buffer.Length
            Dim count As Integer = stream.Read(buffer, done, buffer.Length - done)
            If count = 0 Then Return False
            done += count
        End While
        Return True
    End Function

    ''' <summary>Sends a tabular result (type 4), split into packets.</summary>
    Private Sub Send(ByVal stream As Stream, ByVal payload As Byte())
        Dim offset As Integer = 0
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim packet(size + 7) As Byte
            packet(0) = 4
            packet(1) = If(offset + size = payload.Length, CByte(1), CByte(0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            Buffer.BlockCopy(payload, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size
        Loop While offset < payload.Length
    End Sub

    Private Function Login(ByVal stream As Stream, ByVal login7 As Byte()) As SqliteConnection
        Dim name As String = Encoding.Unicode.GetString(login7, BitConverter.ToUInt16(login7, 68), BitConverter.ToUInt16(login7, 70) * 2)
        Dim database As SqliteConnection = Nothing
        Dim tokens As New BinaryWriter(New MemoryStream())
        If Catalogs.TryGetValue(name, database) Then
            Dim program As String = "SQL Server stand-in"
            tokens.Write(CByte(&HAD))                           ' LOGINACK
            tokens.Write(CUShort(10 + program.Length * 2))
            tokens.Write(New Byte() {1, &H74, 0, 0, 4})         ' T-SQL, TDS 7.4
            WriteBVarChar(tokens, program)
            tokens.Write(New Byte() {15, 0, 7, &HD0})
            WriteEnvChange(tokens, 1, name)                     ' database
            tokens.Write(CByte(&HE3))                           ' ENVCHANGE collation
            tokens.Write(CUShort(8))
            tokens.Write(CByte(7))
            tokens.Write(CByte(5))
            tokens.Write(Collation)
            tokens.Write(CByte(0))
            ' The packet size the client asks for in LOGIN7 is not read: the reply always sets
            ' 4096, whereas SQL Server confirms the size the client requested.
            WriteEnvChange(tokens, 4, PacketSize.ToString())    ' packet size
            WriteDone(tokens, 0, 0)
        Else
            WriteError(tokens, "Cannot open database """ & name & """ requested by the login. The login failed.")
            WriteDone(tokens, 2, 0)
        End If
        Send(stream, CType(tokens.BaseStream, MemoryStream).ToArray())
        Return database
    End Function

    ''' <summary>Runs a SQL batch in SQLite and sends each result set, or the error.</summary>
    Private Sub RunBatch(ByVal stream As Stream, ByVal database As SqliteConnection, ByVal batch As Byte())
        Dim headers As Integer = BitConverter.ToInt32(batch, 0)
        Dim sql As String = Encoding.Unicode.GetString(batch, headers, batch.Length - headers)
        Dim tokens As New BinaryWriter(New MemoryStream())
        SyncLock database
            Try
                ' The text runs as SQLite SQL, so T-SQL-only syntax such as TOP or DECLARE fails
                ' with SQLite's error message instead of running as it would on SQL Server.
                Using command As New SqliteCommand(sql, database), reader As SqliteDataReader = command.ExecuteReader()
                    Do
                        If reader.FieldCount > 0 Then WriteResult(tokens, reader)
                    Loop While reader.NextResult()
                    WriteDone(tokens, If(reader.RecordsAffected >= 0, &H10, 0), Math.Max(reader.RecordsAffected, 0))
                End Using
            Catch ex As Exception
                WriteError(tokens, ex.Message)
                WriteDone(tokens, 2, 0)
            End Try
        End SyncLock
        Send(stream, CType(tokens.BaseStream, MemoryStream).ToArray())
    End Sub

    ''' <summary>COLMETADATA, a ROW token a row and DONE; each column's type is taken from its values.</summary>
    Private Sub WriteResult(ByVal tokens As BinaryWriter, ByVal reader As SqliteDataReader)
        Dim rows As New List(Of Object())
        While reader.Read()
            Dim values(reader.FieldCount - 1) As Object
            reader.GetValues(values)
            rows.Add(values)
        End While
        tokens.Write(CByte(&H81))
        tokens.Write(CUShort(reader.FieldCount))
        Dim kinds(reader.FieldCount - 1) As TypeCode
        Dim scales(reader.FieldCount - 1) As Byte
        For i As Integer = 0 To reader.FieldCount - 1
            Dim column As Integer = i
            ' Column types come from the returned values, not from a declared schema: a column
            ' with no rows or only NULLs goes out as nvarchar(max), and one mixing numbers and
            ' text goes out as text, whereas SQL Server sends each column's declared type.
            kinds(i) = ColumnKind(rows.Select(Function(r) r(column)), scales(i))
            tokens.Write(0UI)                                   ' user type
            tokens.Write(CUShort(1))                            ' nullable
            Select Case kinds(i)
                Case TypeCode.Int32, TypeCode.Int64
                    tokens.Write(New Byte() {&H26, If(kinds(i) = TypeCode.Int32, CByte(4), CByte(8))})
                Case TypeCode.Double
                    tokens.Write(New Byte() {&H6D, 8})
                Case TypeCode.Decimal
                    tokens.Write(New Byte() {&H6A, 17, 38, scales(i)})
                Case TypeCode.DateTime
                    tokens.Write(New Byte() {&H6F, 8})
                Case Else                                       ' nvarchar(max)
                    tokens.Write(New Byte() {&HE7, &HFF, &HFF})
                    tokens.Write(Collation)
            End Select
            WriteBVarChar(tokens, reader.GetName(i))
        Next
        For Each row As Object() In rows
            tokens.Write(CByte(&HD1))
            For i As Integer = 0 To row.Length - 1
                WriteValue(tokens, kinds(i), scales(i), row(i))
            Next
        Next
        WriteDone(tokens, &H11, rows.Count)
    End Sub

    ''' <summary>The one type that holds all the values: the widest number, a date, or else text.</summary>
    Private Function ColumnKind(ByVal values As IEnumerable(Of Object), ByRef scale As Byte) As TypeCode
        Dim kind As TypeCode = TypeCode.Empty
        For Each value As Object In values
            Dim code As TypeCode = Type.GetTypeCode(value.GetType())
            Select Case code
                Case TypeCode.DBNull
                    Continue For
                Case TypeCode.SByte To TypeCode.UInt64
                    code = If(CDec(value) >= Integer.MinValue AndAlso CDec(value) <= Integer.MaxValue, TypeCode.Int32, TypeCode.Int64)
                Case TypeCode.Single, TypeCode.Double
                    code = TypeCode.Double
                Case TypeCode.Decimal
                    scale = Math.Max(scale, CByte(Decimal.GetBits(CDec(value))(3) >> 16 And &HFF))
                Case TypeCode.DateTime
                Case Else
                    code = TypeCode.String
            End Select
            If kind = TypeCode.Empty OrElse kind = code Then
                kind = code
            ElseIf kind >= TypeCode.Int32 AndAlso kind <= TypeCode.Decimal AndAlso code >= TypeCode.Int32 AndAlso code <= TypeCode.Decimal Then
                kind = CType(Math.Max(kind, code), TypeCode)
            Else
                kind = TypeCode.String
            End If
        Next
        Return If(kind = TypeCode.Empty, TypeCode.String, kind)
    End Function

    Private Sub WriteValue(ByVal tokens As BinaryWriter, ByVal kind As TypeCode, ByVal scale As Byte, ByVal value As Object)
        If TypeOf value Is DBNull Then
            If kind = TypeCode.String Then tokens.Write(ULong.MaxValue) Else tokens.Write(CByte(0))
            Return
        End If
        Select Case kind
            Case TypeCode.Int32
                tokens.Write(CByte(4))
                tokens.Write(Convert.ToInt32(value))
            Case TypeCode.Int64
                tokens.Write(CByte(8))
                tokens.Write(Convert.ToInt64(value))
            Case TypeCode.Double
                tokens.Write(CByte(8))
                tokens.Write(Convert.ToDouble(value))
            Case TypeCode.Decimal
                ' Adding a zero of the column's scale gives the value that scale.
                Dim bits As Integer() = Decimal.GetBits(Convert.ToDecimal(value) + New Decimal(0, 0, 0, False, scale))
                tokens.Write(CByte(17))
                tokens.Write(If(bits(3) < 0, CByte(0), CByte(1)))
                tokens.Write(bits(0))
                tokens.Write(bits(1))
                tokens.Write(bits(2))
                tokens.Write(0)
            Case TypeCode.DateTime
                Dim time As Date = CDate(value)
                tokens.Write(CByte(8))
                tokens.Write((time.Date - New Date(1900, 1, 1)).Days)
                tokens.Write(CUInt(Math.Round(time.TimeOfDay.TotalMilliseconds * 0.3)))
            Case Else                                           ' one PLP chunk, then the terminator
                Dim text As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(value))
                tokens.Write(CULng(text.Length))
                If text.Length > 0 Then
                    tokens.Write(text.Length)
                    tokens.Write(text)
                End If
                tokens.Write(0)
        End Select
    End Sub

    Private Sub WriteBVarChar(ByVal tokens As BinaryWriter, ByVal text As String)
        tokens.Write(CByte(text.Length))
        tokens.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    Private Sub WriteEnvChange(ByVal tokens As BinaryWriter, ByVal type As Byte, ByVal value As String)
        tokens.Write(CByte(&HE3))
        tokens.Write(CUShort(3 + value.Length * 2))
        tokens.Write(type)
        WriteBVarChar(tokens, value)
        tokens.Write(CByte(0))
    End Sub

    Private Sub WriteError(ByVal tokens As BinaryWriter, ByVal message As String)
        Dim server As String = "localhost"
        tokens.Write(CByte(&HAA))
        tokens.Write(CUShort(14 + message.Length * 2 + server.Length * 2))
        ' Every error carries the same number, state and class, unlike SQL Server, which sends a
        ' number and severity specific to each error.
        tokens.Write(50000)                                     ' number
        tokens.Write(New Byte() {1, 16})                        ' state, class
        tokens.Write(CUShort(message.Length))
        tokens.Write(Encoding.Unicode.GetBytes(message))
        WriteBVarChar(tokens, server)
        tokens.Write(CByte(0))                                  ' procedure
        tokens.Write(0)                                         ' line
    End Sub

    Private Sub WriteDone(ByVal tokens As BinaryWriter, ByVal status As Integer, ByVal count As Integer)
        tokens.Write(CByte(&HFD))
        tokens.Write(CUShort(status))
        tokens.Write(CUShort(0))
        tokens.Write(CULng(count))
    End Sub

End Module

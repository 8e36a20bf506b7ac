Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' Stand-in for the program's SQL Server (none can be had here). It speaks as much TDS 7.4 as
''' Mono's SqlClient needs: pre-login without encryption, login with SQL Server authentication,
''' and RPC requests, answering from an invoice data file (DataSet XML: header, lines and VAT
''' summary tables, joined by csorszam):
''' "Select id from szamla where csorszam = @csorszam" through sp_executesql (the id is the
''' header's row number), the stored procedure get_invoice_datas (@id, @szamlaszam) with three
''' result sets, and insertNAVXML, whose parameters it appends to the store file.
''' Usage: SqlStub.exe PORT INVOICE_DATA_FILE STORE_FILE LOGIN PASSWORD
''' </summary>
Public Module SqlStub
    Private ReadOnly data As New DataSet
    Private storeFile, login, password As String
    Private ReadOnly storeLock As New Object
    ' SQL_Latin1_General_CP1_CI_AS
    Private ReadOnly collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub Main(ByVal args() As String)
        data.ReadXml(args(1))
        storeFile = args(2)
        login = args(3)
        password = args(4)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on port " + args(0))
        While True
            Dim client As TcpClient = listener.AcceptTcpClient()
            Call New Thread(Sub() Serve(client)) With {.IsBackground = True}.Start()
        End While
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Dim type As Byte
                Dim message() As Byte = ReadMessage(stream, type)
                While message IsNot Nothing
                    Select Case type
                        Case &H12
                            Send(stream, PreLogin())
                        Case &H10
                            If Not LoginOk(message) Then
                                Send(stream, Failure(18456, 14, "Login failed for user.", &HFD))
                                Return
                            End If
                            Send(stream, LoginAck())
                        Case &H3
                            Send(stream, Rpc(message))
                        Case Else
                            Send(stream, Done(&HFD, 0, 0))
                    End Select
                    message = ReadMessage(stream, type)
                End While
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ''' <summary>One message of the client, put together from its packets; Nothing at the end.</summary>
    Private Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadExactly(stream, header) Then Return Nothing
            type = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadExactly(stream, body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray
    End Function

    Private Function ReadExactly(ByVal stream As Stream, ByVal buffer() As Byte) As Boolean
        Dim done As Integer = 0
        While done < buffer.Length
            Dim count As Integer = stream.Read(buffer, done, buffer.Length - done)
            If count = 0 Then Return False
            done += count
        End While
        Return True
    End Function

    ''' <summary>Sends a tabular result in packets of at most 4096 bytes.</summary>
    Private Sub Send(ByVal stream As Stream, ByVal payload() As Byte)
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            ' Payloads are cut into packets of a fixed 4096 bytes, 8 of them header, whatever
            ' packet size the client asked for in LOGIN7, whereas SQL Server sends packets of the
            ' size agreed at login.
            Dim size As Integer = Math.Min(4088, payload.Length - offset)
            Dim last As Boolean = offset + size = payload.Length
            Dim packet(size + 7) As Byte
            packet(0) = 4
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            packet(6) = packetId
            Array.Copy(payload, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    Private Function PreLogin() As Byte()
        ' VERSION, ENCRYPTION (not supported), INSTOPT and MARS, then their data from offset 21.
        Return {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                15, 0, 7, &HD0, 0, 0, 2, 0, 0}
    End Function

    ''' <summary>Checks the LOGIN7 user name and password (the password bytes are obfuscated).</summary>
    Private Function LoginOk(ByVal message() As Byte) As Boolean
        Dim user As String = Encoding.Unicode.GetString(message, BitConverter.ToUInt16(message, 40), BitConverter.ToUInt16(message, 42) * 2)
        Dim secret(BitConverter.ToUInt16(message, 46) * 2 - 1) As Byte
        For i As Integer = 0 To secret.Length - 1
            Dim b As Integer = message(BitConverter.ToUInt16(message, 44) + i) Xor &HA5
            secret(i) = CByte(((b << 4) Or (b >> 4)) And &HFF)
        Next
        ' Only the one user name and password given on the command line are accepted, whereas SQL
        ' Server checks the pair against its own logins.
        Return user = login AndAlso Encoding.Unicode.GetString(secret) = password
    End Function

    Private Function Token(ByVal type As Byte, ByVal write As Action(Of BinaryWriter)) As Byte()
        Dim body As New MemoryStream
        write(New BinaryWriter(body))
        Dim result As New MemoryStream
        Dim w As New BinaryWriter(result)
        w.Write(type)
        w.Write(CUShort(body.Length))
        w.Write(body.ToArray)
        Return result.ToArray
    End Function

    Private Sub WriteB(ByVal w As BinaryWriter, ByVal text As String)
        w.Write(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    Private Function Done(ByVal type As Byte, ByVal status As UShort, ByVal rows As Long) As Byte()
        Dim result As New MemoryStream
        Dim w As New BinaryWriter(result)
        w.Write(type)
        w.Write(status)
        w.Write(CUShort(&HC1))
        w.Write(rows)
        Return result.ToArray
    End Function

    Private Function LoginAck() As Byte()
        Return Token(&HE3, Sub(w)
                               w.Write(CByte(1))
                               WriteB(w, "invoicedb2021")
                               WriteB(w, "master")
                           End Sub).Concat(Token(&HE3, Sub(w)
                                                           w.Write(CByte(7))
                                                           w.Write(CByte(5))
                                                           w.Write(collation)
                                                           w.Write(CByte(0))
                                                       End Sub)).Concat(Token(&HAD, Sub(w)
                                                                                        w.Write(CByte(1))
                                                                                        w.Write(New Byte() {&H74, 0, 0, 4})
                                                                                        WriteB(w, "SqlStub")
                                                                                        w.Write(New Byte() {15, 0, 7, &HD0})
                                                                                    End Sub)).Concat(Done(&HFD, 0, 0)).ToArray
    End Function

    ''' <summary>An ERROR token followed by a DONE of the given type with its error bit.</summary>
    Private Function Failure(ByVal number As Integer, ByVal severity As Byte, ByVal message As String, ByVal doneType As Byte) As Byte()
        Return Token(&HAA, Sub(w)
                               w.Write(number)
                               w.Write(CByte(1))
                               w.Write(severity)
                               w.Write(CUShort(message.Length))
                               w.Write(Encoding.Unicode.GetBytes(message))
                               WriteB(w, "SqlStub")
                               WriteB(w, "")
                               w.Write(1)
                           End Sub).Concat(Done(doneType, 2, 0)).ToArray
    End Function

    ''' <summary>Answers an RPC request: sp_executesql, get_invoice_datas or insertNAVXML.</summary>
    Private Function Rpc(ByVal message() As Byte) As Byte()
        Dim r As New BinaryReader(New MemoryStream(message))
        r.ReadBytes(CInt(r.ReadUInt32) - 4)
        Dim nameLength As UShort = r.ReadUInt16
        Dim procedure As String = If(nameLength = &HFFFF, "sp_executesql" + r.ReadUInt16.ToString, Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2)))
        r.ReadUInt16()
        Dim values As New List(Of Object)
        Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        While r.BaseStream.Position < r.BaseStream.Length
            Dim name As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte * 2))
            r.ReadByte()
            values.Add(ReadValue(r))
            If name <> "" Then named(name) = values.Last
        End While
        Dim output As New MemoryStream
        Select Case procedure.ToLowerInvariant
            Case "sp_executesql10"
                ' Only this one statement is understood, compared after collapsing whitespace and
                ' ignoring case. Any other text fails with error 102, whereas SQL Server would
                ' parse and run it.
                If System.Text.RegularExpressions.Regex.Replace(values(0).ToString, "\s+", " ").Trim.ToLowerInvariant <> "select id from szamla where csorszam = @csorszam" Then
                    Return Failure(102, 15, "Incorrect syntax: " + values(0).ToString, &HFE)
                End If
                Dim ids As New DataTable
                ids.Columns.Add("id")
                For i As Integer = 0 To data.Tables(0).Rows.Count - 1
                    ' The id returned is the header row's position in the data file, counting from
                    ' 1, not a value stored in a column as a real table would give.
                    If data.Tables(0).Rows(i)("csorszam").ToString = named("@csorszam").ToString Then ids.Rows.Add(i + 1)
                Next
                WriteResult(output, ids.Columns, ids.Rows.Cast(Of DataRow))
            Case "get_invoice_datas"
                Dim id As Integer = CInt(named("@id"))
                Dim header = data.Tables(0).Rows.Cast(Of DataRow).Where(Function(row, index) index + 1 = id).ToList
                Dim invoiceNumber As String = header.Select(Function(row) row("csorszam").ToString).FirstOrDefault
                WriteResult(output, data.Tables(0).Columns, header)
                WriteResult(output, data.Tables(1).Columns, data.Tables(1).Rows.Cast(Of DataRow).Where(Function(row) row("csorszam").ToString = invoiceNumber))
                WriteResult(output, data.Tables(2).Columns, data.Tables(2).Rows.Cast(Of DataRow).Where(Function(row) row("csorszam").ToString = invoiceNumber))
            Case "insertnavxml"
                SyncLock storeLock
                    Dim store As XDocument = If(File.Exists(storeFile), XDocument.Load(storeFile), New XDocument(New XElement("insertNAVXML")))
                    ' Nothing goes into a database. The parameters become one row element appended
                    ' to the store file, each child named after its parameter without the @, and a
                    ' DBNull value gives an empty element.
                    store.Root.Add(New XElement("row", named.Select(Function(p) New XElement(p.Key.TrimStart("@"c), If(IsDBNull(p.Value), Nothing, p.Value)))))
                    store.Save(storeFile)
                End SyncLock
                output.Write(Done(&HFF, &H10, 1), 0, 13)
            Case Else
                Return Failure(2812, 16, "Could not find stored procedure '" + procedure + "'.", &HFE)
        End Select
        output.Write({&H79, 0, 0, 0, 0}, 0, 5)
        output.Write(Done(&HFE, 0, 0), 0, 13)
        Return output.ToArray
    End Function

    ''' <summary>One result set: every column as nvarchar(4000), then its rows and a DONEINPROC.</summary>
    Private Sub WriteResult(ByVal output As MemoryStream, ByVal columns As DataColumnCollection, ByVal rows As IEnumerable(Of DataRow))
        Dim w As New BinaryWriter(output)
        w.Write(CByte(&H81))
        w.Write(CUShort(columns.Count))
        For Each column As DataColumn In columns
            w.Write(0UI)
            w.Write(CUShort(1))
            ' Every column is described as nvarchar with at most 8000 bytes, and every value is
            ' sent as its text, whereas SQL Server describes each column with its own type.
            w.Write(CByte(&HE7))
            w.Write(CUShort(8000))
            w.Write(collation)
            WriteB(w, column.ColumnName)
        Next
        For Each row As DataRow In rows
            w.Write(CByte(&HD1))
            For Each column As DataColumn In columns
                If IsDBNull(row(column)) Then
                    w.Write(UShort.MaxValue)
                Else
                    Dim text() As Byte = Encoding.Unicode.GetBytes(row(column).ToString)
                    w.Write(CUShort(text.Length))
                    w.Write(text)
                End If
            Next
        Next
        w.Write(Done(&HFF, &H11, rows.Count))
    End Sub

    ''' <summary>One RPC parameter value of the types SqlClient sends here.</summary>
    Private Function ReadValue(ByVal r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte
        Select Case type
            Case &H26, &H68, &H6D, &H6F, &H24
                r.ReadByte()
                Dim value() As Byte = r.ReadBytes(r.ReadByte)
                If value.Length = 0 Then Return DBNull.Value
                Select Case type
                    Case &H26
                        Return If(value.Length = 8, BitConverter.ToInt64(value, 0), If(value.Length = 4, BitConverter.ToInt32(value, 0), CLng(value(0))))
                    Case &H68
                        Return value(0) <> 0
                    Case &H6F
                        Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(value, 0)).AddMilliseconds(BitConverter.ToUInt32(value, 4) * 10.0 / 3)
                    Case Else
                        Return Convert.ToBase64String(value)
                End Select
            Case &HE7, &HA7, &HEF, &HAF
                Dim maxLength As UShort = r.ReadUInt16
                r.ReadBytes(5)
                Dim value() As Byte
                If maxLength = &HFFFF Then
                    value = ReadPlp(r)
                Else
                    Dim length As UShort = r.ReadUInt16
                    value = If(length = &HFFFF, Nothing, r.ReadBytes(length))
                End If
                If value Is Nothing Then Return DBNull.Value
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode, Encoding.GetEncoding(28591)).GetString(value)
            Case Else
                ' Parameter types other than those above are refused with this exception, whereas
                ' SQL Server accepts every TDS data type.
                Throw New NotSupportedException("TDS type " + type.ToString("X2"))
        End Select
    End Function

    ''' <summary>A partially length-prefixed value: its chunks up to a zero-length one.</summary>
    Private Function ReadPlp(ByVal r As BinaryReader) As Byte()
        If r.ReadUInt64 = ULong.MaxValue Then Return Nothing
        Dim value As New MemoryStream
        Dim chunk As UInteger = r.ReadUInt32
        While chunk > 0
            value.Write(r.ReadBytes(CInt(chunk)), 0, CInt(chunk))
            chunk = r.ReadUInt32
        End While
        Return value.ToArray
    End Function
End Module

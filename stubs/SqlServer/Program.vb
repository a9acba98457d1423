' Stand-in for SQL Server, where none can be had. It is not SQL Server: it speaks just enough
' TDS for SqlClient to log in and run the program's two statements,
' BACKUP DATABASE @db TO DISK = @file and RESTORE DATABASE @db FROM DISK = @file WITH REPLACE.
' Each database is the file NAME.mdf in the folder given on the command line.
' Usage: mono SqlServer.exe FOLDER [PORT]; it listens on 127.0.0.1, port 1433 unless told another.
Public Module Program
    Private _folder As String

    Sub Main(ByVal args As String())
        Start(args(0), If(args.Length > 1, CInt(args(1)), 1433))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Listens on 127.0.0.1:pPort and serves each client on a thread of its own.
    ''' </summary>
    Public Sub Start(ByVal pFolder As String, ByVal pPort As Integer)
        _folder = pFolder
        Dim listener As New TcpListener(IPAddress.Loopback, pPort)
        listener.Start()
        Dim acceptor As New Thread(Sub()
                                       Do
                                           Dim client As TcpClient = listener.AcceptTcpClient()
                                           ThreadPool.QueueUserWorkItem(Sub(state) Serve(client))
                                       Loop
                                   End Sub)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Do
                    Dim type As Integer
                    Dim message As Byte() = ReadMessage(stream, type)
                    If message Is Nothing Then Return
                    Select Case type
                        Case &H12 ' Pre-login: VERSION, and ENCRYPTION = 2 (not supported)
                            Reply(stream, New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 16, 0, 0, 0, 0, 0, 2})
                        Case &H10 ' Login
                            Reply(stream, LoginAck())
                        Case 3    ' RPC: sp_executesql with the statement and its parameters
                            Reply(stream, Execute(message))
                    End Select
                Loop
            Catch ex As IOException
                ' The client dropped the connection.
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Reads the packets of one message; returns their bodies joined, or Nothing at the end.
    ''' </summary>
    Private Function ReadMessage(ByVal pStream As Stream, ByRef pType As Integer) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadFull(pStream, header) Then Return Nothing
            pType = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFull(pStream, body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadFull(ByVal pStream As Stream, ByVal pBuffer As Byte()) As Boolean
        Dim count As Integer = 0
        While count < pBuffer.Length
            Dim read As Integer = pStream.Read(pBuffer, count, pBuffer.Length - count)
            If read = 0 Then Return False
            count += read
        End While
        Return True
    End Function

    Private Sub Reply(ByVal pStream As Stream, ByVal pBody As Byte())
        Dim length As Integer = pBody.Length + 8
        pStream.Write(New Byte() {4, 1, CByte(length \ 256), CByte(length Mod 256), 0, 0, 1, 0}, 0, 8)
        pStream.Write(pBody, 0, pBody.Length)
    End Sub

    Private Function LoginAck() As Byte()
        Dim body As New MemoryStream()
        Dim writer As New BinaryWriter(body, Encoding.Unicode)
        Dim name As String = "SqlServer stand-in"
        writer.Write(CByte(&HAD))
        writer.Write(CShort(10 + name.Length * 2))
        writer.Write(New Byte() {1, &H74, 0, 0, 4, CByte(name.Length)})
        writer.Write(name.ToCharArray())
        writer.Write(New Byte() {1, 0, 0, 0})
        ' ENVCHANGE 7: the SQL collation
        writer.Write(New Byte() {&HE3, 8, 0, 7, 5, 9, 4, &HD0, 0, &H34, 0})
        Done(writer, 0)
        Return body.ToArray()
    End Function

    ''' <summary>
    ''' Copies NAME.mdf to the backup file (BACKUP) or the backup file to NAME.mdf (RESTORE).
    ''' </summary>
    Private Function Execute(ByVal pMessage As Byte()) As Byte()
        Dim reader As New BinaryReader(New MemoryStream(pMessage), Encoding.Unicode)
        reader.BaseStream.Position = reader.ReadInt32() + 6 ' ALL_HEADERS, FF FF, procedure id, option flags
        Dim statement As String = Nothing
        Dim values As New Dictionary(Of String, String)
        While reader.BaseStream.Position < pMessage.Length
            Dim name As New String(reader.ReadChars(reader.ReadByte()))
            reader.ReadBytes(9) ' status, type E7, max length, collation
            values(name) = Encoding.Unicode.GetString(reader.ReadBytes(reader.ReadUInt16()))
            If statement Is Nothing Then statement = values(name)
        End While
        Dim database As String = Path.Combine(_folder, values("@db") & ".mdf")
        Dim backup As Boolean = statement.StartsWith("BACKUP")
        Dim body As New MemoryStream()
        Dim writer As New BinaryWriter(body, Encoding.Unicode)
        Try
            File.Copy(If(backup, database, values("@file")), If(backup, values("@file"), database), True)
            Done(writer, 0)
        Catch ex As Exception
            writer.Write(CByte(&HAA))
            writer.Write(CShort(14 + ex.Message.Length * 2))
            writer.Write(50000)
            writer.Write(New Byte() {1, 16})
            writer.Write(CShort(ex.Message.Length))
            writer.Write(ex.Message.ToCharArray())
            writer.Write(New Byte() {0, 0}) ' no server or procedure name
            writer.Write(1)                 ' line number
            Done(writer, 2)
        End Try
        Return body.ToArray()
    End Function

    Private Sub Done(ByVal pWriter As BinaryWriter, ByVal pStatus As Short)
        pWriter.Write(CByte(&HFD))
        pWriter.Write(pStatus)
        pWriter.Write(CShort(0))
        pWriter.Write(0L)
    End Sub
End Module

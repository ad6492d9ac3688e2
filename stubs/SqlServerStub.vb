Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>
''' SQL Server stand-in: speaks just enough TDS for a SqlClient to sign in (the sign-in is taken as
''' given) and to run the one query EvneTor sends, the user databases from sys.databases. Its catalog
''' is a text file with a database name a line; ids follow the line order.
''' </summary>
Public Module SqlServerStub
    Private Const PacketSize As Integer = 4096
    Private CatalogFile As String

    Public Sub Start(ByVal File As String, ByVal Port As Integer)
        CatalogFile = File
        Dim Listener As New TcpListener(IPAddress.Loopback, Port)
        Listener.Start()
        Dim T As New Thread(Sub()
                                Do
                                    Dim Client As TcpClient = Listener.AcceptTcpClient()
                                    Dim W As New Thread(Sub() Serve(Client)) With {.IsBackground = True}
                                    W.Start()
                                Loop
                            End Sub) With {.IsBackground = True}
        T.Start()
    End Sub

    Private Sub Serve(ByVal Client As TcpClient)
        Using Client
            Dim Stream As NetworkStream = Client.GetStream()
            Try
                Do
                    Dim Type As Byte
                    Dim Message As Byte() = ReadMessage(Stream, Type)
                    If Message Is Nothing Then Exit Do
                    Select Case Type
                        Case 18 : Send(Stream, PreLoginReply())
                        Case 16 : Send(Stream, LoginAck().Concat(Done(0, 0, 0)).ToArray())
                        Case 1
                            Dim Reply As Byte() = BatchReply(Message)
                            If Reply Is Nothing Then Exit Do
                            Send(Stream, Reply)
                        Case Else : Exit Do
                    End Select
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ''' <summary>Reads the packets of one message and returns their payloads joined, Nothing at the end of the stream.</summary>
    Private Function ReadMessage(ByVal Stream As Stream, ByRef Type As Byte) As Byte()
        Dim Payload As New MemoryStream
        Do
            Dim Header As Byte() = ReadExactly(Stream, 8)
            If Header Is Nothing Then Return Nothing
            Type = Header(0)
            Dim Body As Byte() = ReadExactly(Stream, (CInt(Header(2)) << 8 Or Header(3)) - 8)
            If Body Is Nothing Then Return Nothing
            Payload.Write(Body, 0, Body.Length)
            If (Header(1) And 1) = 1 Then Return Payload.ToArray()
        Loop
    End Function

    Private Function ReadExactly(ByVal Stream As Stream, ByVal Count As Integer) As Byte()
        Dim Buffer(Count - 1) As Byte
        Dim Total As Integer = 0
        While Total < Count
            Dim N As Integer = Stream.Read(Buffer, Total, Count - Total)
            If N = 0 Then Return Nothing
            Total += N
        End While
        Return Buffer
    End Function

    ''' <summary>Sends a reply (type 4) in packets of at most PacketSize bytes, the last one flagged.</summary>
    Private Sub Send(ByVal Stream As Stream, ByVal Payload As Byte())
        Dim Offset As Integer = 0
        Dim Id As Byte = 1
        Do
            Dim Part As Integer = Math.Min(PacketSize - 8, Payload.Length - Offset)
            Dim Last As Boolean = Offset + Part = Payload.Length
            Dim Length As Integer = Part + 8
            Dim Header As Byte() = {4, CByte(If(Last, 1, 0)), CByte(Length >> 8), CByte(Length And 255), 0, 0, Id, 0}
            Stream.Write(Header, 0, 8)
            Stream.Write(Payload, Offset, Part)
            Offset += Part
            Id = CByte((Id + 1) And 255)
            If Last Then Exit Do
        Loop
    End Sub

    Private Function PreLoginReply() As Byte()
        ' Option table (token, offset, length; big-endian), its end, then the data:
        ' VERSION, ENCRYPTION = not supported, INSTOPT, THREADID (empty), MARS off.
        Return New Byte() {
            0, 0, 26, 0, 6,
            1, 0, 32, 0, 1,
            2, 0, 33, 0, 1,
            3, 0, 34, 0, 0,
            4, 0, 34, 0, 1,
            &HFF,
            15, 0, 7, &HD0, 0, 0,
            2,
            0,
            0}
    End Function

    Private Function LoginAck() As Byte()
        Dim Name As Byte() = Encoding.Unicode.GetBytes("EvneTor SQL stand-in")
        Dim Body As New List(Of Byte) From {1, &H74, 0, 0, 4, CByte(Name.Length \ 2)}
        Body.AddRange(Name)
        Body.AddRange(New Byte() {15, 0, 7, &HD0})
        Return New Byte() {&HAD}.Concat(BitConverter.GetBytes(CUShort(Body.Count))).Concat(Body).ToArray()
    End Function

    Private Function Done(ByVal Status As Integer, ByVal Command As Integer, ByVal Rows As Long) As Byte()
        Return New Byte() {&HFD}.Concat(BitConverter.GetBytes(CUShort(Status))) _
            .Concat(BitConverter.GetBytes(CUShort(Command))).Concat(BitConverter.GetBytes(Rows)).ToArray()
    End Function

    ''' <summary>
    ''' Answers "SELECT name FROM sys.databases d WHERE d.database_id > N order by name" from the
    ''' catalog file; any other batch gets Nothing, and the connection is closed.
    ''' </summary>
    Private Function BatchReply(ByVal Message As Byte()) As Byte()
        Dim HeadersLength As Integer = BitConverter.ToInt32(Message, 0)
        Dim Query As String = Encoding.Unicode.GetString(Message, HeadersLength, Message.Length - HeadersLength)
        Dim M As Match = Regex.Match(Query.Trim(), "^SELECT\s+name\s+FROM\s+sys\.databases\s+d\s+WHERE\s+d\.database_id\s*>\s*(\d+)\s+order\s+by\s+name$", RegexOptions.IgnoreCase)
        If Not M.Success Then Return Nothing
        Dim MinId As Integer = CInt(M.Groups(1).Value)
        Dim Names As List(Of String) = File.ReadAllLines(CatalogFile).Select(Function(L) L.Trim()).Where(Function(L) L <> "") _
            .Where(Function(L, I) I + 1 > MinId).OrderBy(Function(L) L, StringComparer.OrdinalIgnoreCase).ToList()

        Dim Reply As New List(Of Byte)
        Dim Column As Byte() = Encoding.Unicode.GetBytes("name")
        Reply.AddRange(New Byte() {&H81, 1, 0, 0, 0, 0, 0, 1, 0, &HE7, 0, 1, 9, 4, &HD0, 0, &H34, CByte(Column.Length \ 2)})
        Reply.AddRange(Column)
        For Each Name As String In Names
            Dim Text As Byte() = Encoding.Unicode.GetBytes(Name)
            Reply.Add(&HD1)
            Reply.AddRange(BitConverter.GetBytes(CUShort(Text.Length)))
            Reply.AddRange(Text)
        Next
        Reply.AddRange(Done(&H10, &HC1, Names.Count))
        Return Reply.ToArray()
    End Function
End Module

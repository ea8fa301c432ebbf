' Part of the SQL Server Express stand-in: one client connection, spoken in TDS 7.4.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class TdsSession
    Private ReadOnly client As TcpClient
    Private ReadOnly cat As Catalog
    Private stream As NetworkStream
    Private packetSize As Integer = 4096
    Private db As Database
    Private login As String = ""
    Private output As MemoryStream
    Private w As BinaryWriter

    Public Sub New(ByVal client As TcpClient, ByVal cat As Catalog)
        Me.client = client
        Me.cat = cat
    End Sub

    Public Sub Run()
        Try
            stream = client.GetStream()
            Do
                Dim type As Byte
                Dim msg As Byte() = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                output = New MemoryStream()
                w = New BinaryWriter(output, Encoding.Unicode)
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : If Not Login7(msg) Then Send() : Exit Do
                    Case &H1 : Batch(Encoding.Unicode.GetString(msg, SkipHeaders(msg), msg.Length - SkipHeaders(msg)), Nothing, False)
                    Case &H3 : Rpc(msg)
                    Case &H6 : Done(&H20, 0, 0)
                    ' Message types other than those above, such as transaction manager requests,
                    ' get a bare DONE here and change nothing, where SQL Server carries them out.
                    Case Else : Done(0, 0, 0)
                End Select
                Send()
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Finally
            If db IsNot Nothing Then db.Close()
            client.Close()
        End Try
    End Sub

    ' ---- packets ----

    Private Function ReadExact(ByVal count As Integer) As Byte()
        Dim buf(count - 1) As Byte
        Dim got As Integer = 0
        Do While got < count
            Dim n As Integer = stream.Read(buf, got, count - got)
            If n = 0 Then Return Nothing
            got += n
        Loop
        Return buf
    End Function

    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim ms As New MemoryStream()
        Do
            Dim head As Byte() = ReadExact(8)
            If head Is Nothing Then Return Nothing
            type = head(0)
            Dim len As Integer = head(2) * 256 + head(3)
            If len > 8 Then
                Dim body As Byte() = ReadExact(len - 8)
                If body Is Nothing Then Return Nothing
                ms.Write(body, 0, body.Length)
            End If
            If (head(1) And 1) = 1 Then Return ms.ToArray()
        Loop
    End Function

    Private Sub Send()
        Dim data As Byte() = output.ToArray()
        Dim pos As Integer = 0
        Dim id As Byte = 1
        Do
            Dim chunk As Integer = Math.Min(packetSize - 8, data.Length - pos)
            Dim last As Boolean = pos + chunk >= data.Length
            ' The SPID bytes of this header stay zero here, where SQL Server puts the session's
            ' SPID.
            Dim head As Byte() = {4, CByte(If(last, 1, 0)), CByte((chunk + 8) >> 8), CByte((chunk + 8) And &HFF), 0, 0, id, 0}
            stream.Write(head, 0, 8)
            stream.Write(data, pos, chunk)
            pos += chunk
            id = CByte((id + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    Private Shared Function SkipHeaders(ByVal msg As Byte()) As Integer
        Return BitConverter.ToInt32(msg, 0)
    End Function

    ' ---- tokens ----

    Private Sub BVarchar(ByVal s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub USVarchar(ByVal s As String)
        w.Write(CUShort(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub Done(ByVal status As Integer, ByVal curcmd As Integer, ByVal count As Long, Optional ByVal token As Byte = &HFD)
        w.Write(token)
        w.Write(CUShort(status))
        w.Write(CUShort(curcmd))
        w.Write(count)
    End Sub

    Private Sub ErrorToken(ByVal number As Integer, ByVal cls As Byte, ByVal message As String)
        Dim body As New MemoryStream()
        Dim saved As BinaryWriter = w
        w = New BinaryWriter(body, Encoding.Unicode)
        w.Write(number)
        ' State is always 1 here, and the line number written below is always 1, where SQL Server
        ' gives the error's own state and line.
        w.Write(CByte(1))
        w.Write(cls)
        USVarchar(message)
        BVarchar("SQLEXPRESS")
        BVarchar("")
        w.Write(1)
        w = saved
        w.Write(CByte(&HAA))
        w.Write(CUShort(body.Length))
        w.Write(body.ToArray())
    End Sub

    Private Sub EnvChange(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        w.Write(CByte(&HE3))
        w.Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
        w.Write(type)
        BVarchar(newValue)
        BVarchar(oldValue)
    End Sub

    ' ---- login ----

    Private Sub PreLogin()
        ' VERSION, ENCRYPTION (not supported, so no TLS follows), INSTOPT, MARS, terminator.
        Dim opts As Byte()() = {New Byte() {10, 50, 6, 64, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim ids As Byte() = {0, 1, 2, 4}
        Dim offset As Integer = ids.Length * 5 + 1
        For i As Integer = 0 To ids.Length - 1
            w.Write(ids(i))
            w.Write(CByte(offset >> 8)) : w.Write(CByte(offset And &HFF))
            w.Write(CByte(0)) : w.Write(CByte(opts(i).Length))
            offset += opts(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each o As Byte() In opts
            w.Write(o)
        Next
    End Sub

    Private Shared Function LoginField(ByVal msg As Byte(), ByVal at As Integer) As String
        Dim off As Integer = BitConverter.ToUInt16(msg, at)
        Dim len As Integer = BitConverter.ToUInt16(msg, at + 2)
        Return Encoding.Unicode.GetString(msg, off, len * 2)
    End Function

    Private Function Login7(ByVal msg As Byte()) As Boolean
        packetSize = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(msg, 8)))
        Dim integrated As Boolean = (msg(25) And &H80) <> 0
        Dim database As String = LoginField(msg, 68)
        If integrated Then
            Dim off As Integer = BitConverter.ToUInt16(msg, 78)
            Dim len As Integer = BitConverter.ToUInt16(msg, 80)
            Dim token(len - 1) As Byte
            Array.Copy(msg, off, token, 0, len)
            login = Gss.AcceptLogin(token)
        Else
            Dim user As String = LoginField(msg, 40)
            Dim pw As Byte() = Encoding.Unicode.GetBytes(LoginField(msg, 44))
            For i As Integer = 0 To pw.Length - 1
                Dim b As Integer = pw(i) Xor &HA5
                pw(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
            Next
            login = If(cat.CheckSqlLogin(user, Encoding.Unicode.GetString(pw)), user, Nothing)
        End If
        If login Is Nothing Then
            ErrorToken(18456, 14, "Login failed for user '" & LoginField(msg, 40) & "'.")
            Done(2, 0, 0)
            Return False
        End If
        If database = "" Then database = "master"
        db = cat.Open(database)
        If db Is Nothing Then
            ErrorToken(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
            ErrorToken(18456, 14, "Login failed for user '" & login & "'.")
            Done(2, 0, 0)
            Return False
        End If
        EnvChange(1, db.Name, "master")
        EnvChange(2, "us_english", "")
        EnvChange(4, CStr(packetSize), "4096")
        w.Write(CByte(&HE3)) : w.Write(CUShort(8)) : w.Write(CByte(7))
        w.Write(CByte(5)) : w.Write(New Byte() {9, 4, &HD0, 0, &H34}) : w.Write(CByte(0))
        w.Write(CByte(&HAD))
        w.Write(CUShort(1 + 4 + 1 + 2 * 20 + 4))
        w.Write(CByte(1))
        w.Write(New Byte() {&H74, 0, 0, 4})
        BVarchar("Microsoft SQL Server")
        w.Write(New Byte() {10, 50, 6, 64})
        Done(0, 0, 0)
        Return True
    End Function

    ' ---- requests ----

    Private Sub Rpc(ByVal msg As Byte())
        Dim r As New BinaryReader(New MemoryStream(msg), Encoding.Unicode)
        r.BaseStream.Position = SkipHeaders(msg)
        Dim nameLen As Integer = r.ReadUInt16()
        Dim proc As String
        ' Of the procedure IDs SQL Server accepts in place of a name, only 10 is recognized here
        ' as sp_executesql; any other becomes the name "?".
        If nameLen = &HFFFF Then
            proc = If(r.ReadUInt16() = 10, "sp_executesql", "?")
        Else
            proc = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2))
        End If
        r.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        Do While r.BaseStream.Position < r.BaseStream.Length
            Dim pname As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            ' The parameter status byte is read and ignored, so output parameters never come back,
            ' where SQL Server returns them in RETURNVALUE tokens.
            r.ReadByte()
            values.Add(New KeyValuePair(Of String, Object)(pname, ReadParam(r)))
        Loop
        Dim sql As String
        Dim pars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        If proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            sql = CStr(values(0).Value)
            ' Starting at 2 skips the statement and the parameter declaration string, whose
            ' declared types are not checked here as SQL Server checks them.
            For i As Integer = 2 To values.Count - 1
                pars(values(i).Key.TrimStart("@"c)) = values(i).Value
            Next
        Else
            Dim args As New List(Of String)
            For i As Integer = 0 To values.Count - 1
                Dim key As String = If(values(i).Key = "", "@p" & i, values(i).Key)
                args.Add(If(values(i).Key = "", "", values(i).Key & " = ") & "@" & key.TrimStart("@"c))
                pars(key.TrimStart("@"c)) = values(i).Value
            Next
            sql = "EXEC " & proc & " " & String.Join(", ", args)
        End If
        Batch(sql, pars, True)
    End Sub

    Private Shared Function ReadParam(ByVal r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6D, &H6F
                r.ReadByte()
                Dim len As Integer = r.ReadByte()
                If len = 0 Then Return DBNull.Value
                Dim b As Byte() = r.ReadBytes(len)
                Select Case type
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(len = 8, BitConverter.ToDouble(b, 0), CDbl(BitConverter.ToSingle(b, 0)))
                    Case &H6F
                        Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0))
                    Case Else
                        Select Case len
                            Case 1 : Return CInt(b(0))
                            Case 2 : Return CInt(BitConverter.ToInt16(b, 0))
                            Case 4 : Return BitConverter.ToInt32(b, 0)
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                End Select
            Case &HE7, &HA7
                Dim maxLen As Integer = r.ReadUInt16()
                ' The collation bytes are skipped, and varchar text is always read as code page
                ' 1252, where SQL Server decodes it by the collation sent.
                r.ReadBytes(5)
                Dim enc As Encoding = If(type = &HE7, Encoding.Unicode, Encoding.GetEncoding(1252))
                If maxLen = &HFFFF Then
                    Dim total As ULong = r.ReadUInt64()
                    If total = ULong.MaxValue Then Return DBNull.Value
                    Dim ms As New MemoryStream()
                    Do
                        Dim chunk As Integer = r.ReadInt32()
                        If chunk = 0 Then Exit Do
                        ms.Write(r.ReadBytes(chunk), 0, chunk)
                    Loop
                    Return enc.GetString(ms.ToArray())
                End If
                Dim len As Integer = r.ReadUInt16()
                If len = &HFFFF Then Return DBNull.Value
                Return enc.GetString(r.ReadBytes(len))
            Case &H63
                r.ReadInt32()
                r.ReadBytes(5)
                Dim len As Integer = r.ReadInt32()
                If len < 0 Then Return DBNull.Value
                Return Encoding.Unicode.GetString(r.ReadBytes(len))
            Case Else
                ' SQL Server accepts many more parameter types; here any other type ends with this
                ' exception.
                Throw New NotSupportedException("parameter type 0x" & Hex(type))
        End Select
    End Function

    ''' <summary>Runs each statement of a batch: a result set or a row count, or an ERROR token that ends the batch.</summary>
    Private Sub Batch(ByVal sql As String, ByVal pars As Dictionary(Of String, Object), ByVal inProc As Boolean)
        Dim statements As List(Of String) = Catalog.Split(sql)
        Dim failed As Boolean = False
        For i As Integer = 0 To statements.Count - 1
            Dim more As Integer = If(i < statements.Count - 1 OrElse inProc, 1, 0)
            Try
                Dim result As StatementResult = cat.Execute(db, login, statements(i), pars)
                If result.NewDatabase IsNot Nothing Then
                    Dim old As String = db.Name
                    db.Close()
                    db = result.NewDatabase
                    EnvChange(1, db.Name, old)
                End If
                If result.Columns IsNot Nothing Then WriteResult(result)
                Done(more Or If(result.Count >= 0, &H10, 0), result.Command, Math.Max(0, result.Count), If(inProc, CByte(&HFF), CByte(&HFD)))
            Catch ex As SqlError
                ' Every statement error is sent with severity 16, where SQL Server sends the
                ' error's own severity.
                ErrorToken(ex.Number, 16, ex.Message)
                failed = True
            Catch ex As Exception
                ErrorToken(50000, 16, ex.Message)
                failed = True
            End Try
            If failed Then
                Done(2 Or If(inProc, 1, 0), 0, 0, If(inProc, CByte(&HFF), CByte(&HFD)))
                Exit For
            End If
        Next
        If statements.Count = 0 AndAlso Not inProc Then Done(0, 0, 0)
        If inProc Then
            w.Write(CByte(&H79))
            w.Write(If(failed, 1, 0))
            Done(If(failed, 2, 0), &HE0, 0, &HFE)
        End If
    End Sub

    Private Sub WriteResult(ByVal result As StatementResult)
        w.Write(CByte(&H81))
        w.Write(CUShort(result.Columns.Count))
        For Each c As ColumnInfo In result.Columns
            w.Write(0)
            w.Write(CUShort(9))
            ' Whatever a column's declared type, text goes out as nvarchar(max) and only these six
            ' kinds are described; SQL Server describes each column by its own type and length.
            Select Case c.Kind
                Case "nvarchar"
                    w.Write(CByte(&HE7)) : w.Write(CUShort(&HFFFF)) : w.Write(New Byte() {9, 4, &HD0, 0, &H34})
                Case "bigint" : w.Write(CByte(&H26)) : w.Write(CByte(8))
                Case "int" : w.Write(CByte(&H26)) : w.Write(CByte(4))
                Case "bit" : w.Write(CByte(&H68)) : w.Write(CByte(1))
                Case "float" : w.Write(CByte(&H6D)) : w.Write(CByte(8))
                Case "datetime" : w.Write(CByte(&H6F)) : w.Write(CByte(8))
            End Select
            BVarchar(c.Name)
        Next
        For Each row As Object() In result.Rows
            w.Write(CByte(&HD1))
            For i As Integer = 0 To row.Length - 1
                Dim v As Object = row(i)
                Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
                Select Case result.Columns(i).Kind
                    Case "nvarchar"
                        If isNull Then
                            w.Write(ULong.MaxValue)
                        Else
                            Dim b As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                            w.Write(CULng(b.Length))
                            If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
                            w.Write(0)
                        End If
                    Case Else
                        If isNull Then
                            w.Write(CByte(0))
                            Continue For
                        End If
                        Select Case result.Columns(i).Kind
                            Case "bigint" : w.Write(CByte(8)) : w.Write(Convert.ToInt64(v))
                            Case "int" : w.Write(CByte(4)) : w.Write(Convert.ToInt32(v))
                            Case "bit" : w.Write(CByte(1)) : w.Write(CByte(If(Convert.ToBoolean(v), 1, 0)))
                            Case "float" : w.Write(CByte(8)) : w.Write(Convert.ToDouble(v))
                            Case "datetime"
                                Dim d As Date = If(TypeOf v Is Date, CDate(v), Date.Parse(CStr(v), Globalization.CultureInfo.InvariantCulture))
                                Dim days As Integer = CInt(Math.Floor((d.Date - New Date(1900, 1, 1)).TotalDays))
                                w.Write(CByte(8)) : w.Write(days) : w.Write(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 3 / 10)))
                        End Select
                End Select
            Next
        Next
    End Sub
End Class

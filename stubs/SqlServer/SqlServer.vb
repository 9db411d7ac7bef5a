' STAND-IN for SQL Server, for this machine's tests and runs (SQL Server can't be had here).
' Speaks the part of TDS that Mono's System.Data.SqlClient uses: pre-login (no encryption), login7,
' SQL batches and RPC sp_executesql with text and int parameters. Each statement runs on a SQLite
' file through Mono.Data.Sqlite; rows go back with every column as NVARCHAR text, errors as ERROR tokens.
' Usage: mono SqlServer.exe PORT DBFILE USER PASSWORD
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Mono.Data.Sqlite

Module SqlServer
    Dim dbDatei, nutzer, passwort As String
    ReadOnly sperre As New Object
    ReadOnly ansi As Encoding = Encoding.GetEncoding(1252)
    ' SQL_Latin1_General_CP1_CI_AS
    ReadOnly kollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Sub Main(args() As String)
        dbDatei = args(1) : nutzer = args(2) : passwort = args(3)
        Dim l As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        l.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & args(0) & ", database " & dbDatei)
        Do
            Dim t As New Threading.Thread(AddressOf Verbindung)
            t.IsBackground = True
            t.Start(l.AcceptTcpClient())
        Loop
    End Sub

    ' One client connection: answers each message until the client closes.
    Sub Verbindung(o As Object)
        Dim c As TcpClient = o
        Dim s = c.GetStream()
        Dim db As SqliteConnection = Nothing
        Try
            Do
                Dim typ As Byte
                Dim d = Lesen(s, typ)
                If d Is Nothing Then Exit Do
                Dim ms As New MemoryStream
                Dim w As New BinaryWriter(ms)
                Select Case typ
                    Case &H12 ' pre-login: version 11.0, encryption not supported, instance ok, no MARS
                        w.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                                            11, 0, 11, &HB8, 0, 0, 2, 0, 0})
                    Case &H10 ' login7
                        Dim u = Feld(d, 40)
                        Dim p(BitConverter.ToUInt16(d, 46) * 2 - 1) As Byte
                        For i = 0 To p.Length - 1
                            Dim b As Byte = d(BitConverter.ToUInt16(d, 44) + i) Xor &HA5
                            p(i) = (b >> 4) Or (b << 4)
                        Next
                        If String.Equals(u, nutzer, StringComparison.OrdinalIgnoreCase) AndAlso Encoding.Unicode.GetString(p) = passwort Then
                            db = New SqliteConnection("Data Source=" & dbDatei)
                            db.Open()
                            ' The database named in the login is echoed back as current, while the
                            ' connection always uses the one SQLite file, unlike SQL Server, which
                            ' refuses a login to a database that does not exist.
                            Umgebung(w, 1, Feld(d, 68), "master")
                            Token(w, &HE3, Bytes(Sub(x)
                                                     x.Write(CByte(7)) : x.Write(CByte(5)) : x.Write(kollation) : x.Write(CByte(0))
                                                 End Sub))
                            Token(w, &HAD, Bytes(Sub(x)
                                                     x.Write(CByte(1)) : x.Write(New Byte() {&H74, 0, 0, 4})
                                                     BVar(x, "Microsoft SQL Server") : x.Write(New Byte() {11, 0, 11, &HB8})
                                                 End Sub))
                            Fertig(w, &HFD, 0, 0, 0)
                        Else
                            Fehler(w, 18456, 14, "Login failed for user '" & u & "'.")
                            Fertig(w, &HFD, 2, 0, 0)
                        End If
                    Case 1 ' SQL batch, after ALL_HEADERS
                        Dim h = BitConverter.ToInt32(d, 0)
                        Ausfuehren(w, db, Encoding.Unicode.GetString(d, h, d.Length - h), New List(Of SqliteParameter), False)
                    Case 3 ' RPC: sp_executesql @stmt, @params, @name = value ...
                        Dim p = BitConverter.ToInt32(d, 0)
                        Dim n As Integer = BitConverter.ToUInt16(d, p)
                        ' The procedure name or ID is skipped unchecked, so any RPC runs its first
                        ' parameter as SQL, unlike SQL Server, which calls the named procedure.
                        p += If(n = &HFFFF, 4, 2 + n * 2) + 2
                        Dim sql As String = Nothing
                        Dim pars As New List(Of SqliteParameter)
                        Dim i = 0
                        While p < d.Length
                            Dim name = Encoding.Unicode.GetString(d, p + 1, d(p) * 2)
                            p += 2 + d(p) * 2
                            Dim v = Wert(d, p)
                            If i = 0 Then sql = v
                            ' The second parameter, the @params declaration, is dropped, so values
                            ' are bound without being checked against declared names or types,
                            ' which sp_executesql does.
                            If i > 1 Then pars.Add(New SqliteParameter(name, v))
                            i += 1
                        End While
                        Ausfuehren(w, db, sql, pars, True)
                    Case 6 ' attention
                        Fertig(w, &HFD, &H20, 0, 0)
                End Select
                Senden(s, ms.ToArray())
            Loop
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            If db IsNot Nothing Then db.Dispose()
            c.Close()
        End Try
    End Sub

    ' Runs one statement; a query answers COLMETADATA, ROW tokens and DONE with the row count.
    Sub Ausfuehren(w As BinaryWriter, db As SqliteConnection, sql As String, pars As List(Of SqliteParameter), rpc As Boolean)
        Dim ende As Byte = If(rpc, &HFF, &HFD)
        Try
            ' One lock runs the statements of all connections one after another, where SQL Server
            ' runs them concurrently.
            SyncLock sperre
                Using cmd As New SqliteCommand(sql, db)
                    For Each pa In pars
                        cmd.Parameters.Add(pa)
                    Next
                    Using r = cmd.ExecuteReader()
                        If r.FieldCount > 0 Then
                            w.Write(CByte(&H81)) : w.Write(CUShort(r.FieldCount))
                            For i = 0 To r.FieldCount - 1
                                w.Write(0) : w.Write(CUShort(1)) : w.Write(CByte(&HE7)) : w.Write(CUShort(8000)) : w.Write(kollation)
                                BVar(w, r.GetName(i))
                            Next
                            Dim n = 0
                            While r.Read()
                                w.Write(CByte(&HD1))
                                For i = 0 To r.FieldCount - 1
                                    If r.IsDBNull(i) Then
                                        w.Write(CUShort(&HFFFF))
                                    Else
                                        Dim t = Convert.ToString(r.GetValue(i), Globalization.CultureInfo.InvariantCulture)
                                        ' Text longer than 4000 characters is cut, as every column
                                        ' is sent as NVARCHAR(4000), whereas SQL Server returns a
                                        ' whole NVARCHAR(MAX) value.
                                        Dim b = Encoding.Unicode.GetBytes(Left(t, 4000))
                                        w.Write(CUShort(b.Length)) : w.Write(b)
                                    End If
                                Next
                                n += 1
                            End While
                            Fertig(w, ende, If(rpc, &H11, &H10), &HC1, n)
                        Else
                            Fertig(w, ende, If(rpc, &H11, &H10), 0, Math.Max(r.RecordsAffected, 0))
                        End If
                    End Using
                End Using
            End SyncLock
        Catch ex As Exception
            ' Every failure is reported as error 50000, class 16, with SQLite's message, not with
            ' the number SQL Server would give.
            Fehler(w, 50000, 16, ex.Message)
            Fertig(w, ende, If(rpc, 3, 2), 0, 0)
        End Try
        If rpc Then
            w.Write(CByte(&H79)) : w.Write(0)
            Fertig(w, &HFE, 0, 0, 0)
        End If
    End Sub

    ' Reads one message (all packets up to end-of-message); Nothing when the client closed.
    Function Lesen(s As Stream, ByRef typ As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim h(7) As Byte
        Do
            If Not Voll(s, h) Then Return Nothing
            typ = h(0)
            Dim d(h(2) * 256 + h(3) - 9) As Byte
            If Not Voll(s, d) Then Return Nothing
            ms.Write(d, 0, d.Length)
        Loop Until (h(1) And 1) = 1
        Return ms.ToArray()
    End Function

    Function Voll(s As Stream, b() As Byte) As Boolean
        Dim n = 0
        While n < b.Length
            Dim k = s.Read(b, n, b.Length - n)
            If k <= 0 Then Return False
            n += k
        End While
        Return True
    End Function

    ' Sends a reply as tabular-result packets of at most 4096 bytes.
    Sub Senden(s As Stream, d() As Byte)
        Dim p = 0
        Do
            Dim n = Math.Min(4088, d.Length - p)
            Dim l = n + 8
            s.Write(New Byte() {4, If(p + n = d.Length, 1, 0), l >> 8, l And &HFF, 0, 0, 1, 0}, 0, 8)
            s.Write(d, p, n)
            p += n
        Loop While p < d.Length
    End Sub

    ' A parameter value: type info and value of NVARCHAR/VARCHAR/NCHAR/CHAR (also MAX) and INT.
    Function Wert(d() As Byte, ByRef p As Integer) As Object
        Dim t = d(p)
        p += 1
        Select Case t
            Case &H38
                p += 4
                Return BitConverter.ToInt32(d, p - 4)
            Case &H26
                Dim n = d(p + 1)
                p += 2 + n
                If n = 0 Then Return DBNull.Value
                Return If(n = 8, BitConverter.ToInt64(d, p - n), If(n = 4, BitConverter.ToInt32(d, p - n), If(n = 2, BitConverter.ToInt16(d, p - n), CInt(d(p - n)))))
            Case &HE7, &HEF, &HA7, &HAF
                Dim enc = If(t = &HE7 OrElse t = &HEF, Encoding.Unicode, ansi)
                Dim max = BitConverter.ToUInt16(d, p)
                p += 7
                If max <> &HFFFF Then
                    Dim n As Integer = BitConverter.ToUInt16(d, p)
                    p += 2
                    If n = &HFFFF Then Return DBNull.Value
                    p += n
                    Return enc.GetString(d, p - n, n)
                End If
                p += 8
                If BitConverter.ToUInt64(d, p - 8) = UInt64.MaxValue Then Return DBNull.Value
                Dim ms As New MemoryStream
                Dim k = 1
                While k > 0
                    k = BitConverter.ToInt32(d, p)
                    p += 4 + k
                    ms.Write(d, p - k, k)
                End While
                Return enc.GetString(ms.ToArray())
        End Select
        ' Other parameter types, such as datetime, throw here, which ends the whole connection in
        ' Verbindung, whereas SQL Server accepts them.
        Throw New NotSupportedException("Parametertyp 0x" & Hex(t) & " wird nicht unterstuetzt")
    End Function

    ' Text of a login7 offset/length field.
    Function Feld(d() As Byte, pos As Integer) As String
        Return Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, pos), BitConverter.ToUInt16(d, pos + 2) * 2)
    End Function

    Function Bytes(f As Action(Of BinaryWriter)) As Byte()
        Dim ms As New MemoryStream
        f(New BinaryWriter(ms))
        Return ms.ToArray()
    End Function

    Sub Token(w As BinaryWriter, t As Byte, b() As Byte)
        w.Write(t) : w.Write(CUShort(b.Length)) : w.Write(b)
    End Sub

    Sub BVar(w As BinaryWriter, s As String)
        w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub Umgebung(w As BinaryWriter, typ As Byte, neu As String, alt As String)
        Token(w, &HE3, Bytes(Sub(x)
                                 x.Write(typ) : BVar(x, neu) : BVar(x, alt)
                             End Sub))
    End Sub

    Sub Fehler(w As BinaryWriter, nr As Integer, klasse As Byte, text As String)
        Token(w, &HAA, Bytes(Sub(x)
                                 x.Write(nr) : x.Write(CByte(1)) : x.Write(klasse)
                                 x.Write(CUShort(text.Length)) : x.Write(Encoding.Unicode.GetBytes(text))
                                 BVar(x, "SqlServer") : BVar(x, "") : x.Write(1)
                             End Sub))
    End Sub

    ' DONE (&HFD), DONEPROC (&HFE) or DONEINPROC (&HFF).
    Sub Fertig(w As BinaryWriter, t As Byte, status As UShort, befehl As UShort, anzahl As Long)
        w.Write(t) : w.Write(status) : w.Write(befehl) : w.Write(anzahl)
    End Sub
End Module

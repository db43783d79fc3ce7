' Stand-in for the source SQL Server, which cannot be had on these machines. A small TDS server
' that answers the program's SqlClient (PRELOGIN without encryption, LOGIN7 without checking the
' login, RPC calls of stored procedures) and does the work of CDN.my_ImpDM_Src and CDN.my_ImpDM_Dekr
' over a data file (see Procedury.vb). Any other request gets a TDS error.
' Start: SerwerSql.exe <data file> <host,port of the CS_Src Data Source>

Public Module Program
    Public Sub Main(ByVal args As String())
        Dim Serwer As New SerwerTds(args(0))
        Serwer.Start(args(1))
        Console.WriteLine("SerwerSql: {0} dokumentów z {1}, nasłuch na {2}", Serwer.Procedury.IloscDokumentow, args(0), args(1))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

Public Class SerwerTds
    Public ReadOnly Procedury As Procedury
    Private Nasluch As TcpListener

    ' LCID 0x0415 (Polish), flags 0x00D00000, sort id 0: the client encodes VarChar parameters with it.
    Private Shared ReadOnly Collation As Byte() = {&H15, &H4, &HD0, &H0, &H0}

    Public Sub New(ByVal PlikDanych As String)
        Procedury = New Procedury(PlikDanych)
    End Sub

    ''' <summary>Listens on a Data Source of the form host,port (port 1433 when none is given).</summary>
    Public Sub Start(ByVal ZrodloDanych As String)
        Dim Czesci As String() = ZrodloDanych.Split(","c)
        Nasluch = New TcpListener(IPAddress.Parse(Czesci(0).Trim), If(Czesci.Length > 1, Integer.Parse(Czesci(1).Trim), 1433))
        Nasluch.Start()
        Dim Watek As New Thread(AddressOf Przyjmuj) With {.IsBackground = True}
        Watek.Start()
    End Sub

    Public Sub Zatrzymaj()
        Nasluch.Stop()
    End Sub

    Private Sub Przyjmuj()
        Try
            Do
                Dim Klient As TcpClient = Nasluch.AcceptTcpClient()
                Dim Watek As New Thread(Sub() Obsluz(Klient)) With {.IsBackground = True}
                Watek.Start()
            Loop
        Catch ex As SocketException
            ' Zatrzymaj closed the listener.
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Obsluz(ByVal Klient As TcpClient)
        Using Klient
            Dim Strumien As NetworkStream = Klient.GetStream()
            Try
                Dim Typ As Byte
                Dim Dane As Byte() = CzytajKomunikat(Strumien, Typ)
                Do While Dane IsNot Nothing
                    Select Case Typ
                        Case &H12 : Wyslij(Strumien, PreLogin())
                        Case &H10 : Wyslij(Strumien, Login())
                        Case &H3 : Wyslij(Strumien, Rpc(Dane))
                        Case Else : Wyslij(Strumien, Blad("Serwer obsługuje tylko wywołania procedur składowanych."))
                    End Select
                    Dane = CzytajKomunikat(Strumien, Typ)
                Loop
            Catch ex As IOException
                ' The client went away.
            End Try
        End Using
    End Sub

    ''' <summary>Reads the packets of one message up to the one marked end of message; Nothing when the client closed.</summary>
    Private Shared Function CzytajKomunikat(ByVal Strumien As Stream, ByRef Typ As Byte) As Byte()
        Dim Komunikat As New MemoryStream
        Do
            Dim Naglowek As Byte() = Czytaj(Strumien, 8)
            If Naglowek Is Nothing Then Return Nothing
            Typ = Naglowek(0)
            Dim Dlugosc As Integer = Naglowek(2) * 256 + Naglowek(3)
            Dim Tresc As Byte() = Czytaj(Strumien, Dlugosc - 8)
            If Tresc Is Nothing Then Return Nothing
            Komunikat.Write(Tresc, 0, Tresc.Length)
            If (Naglowek(1) And 1) = 1 Then Return Komunikat.ToArray
        Loop
    End Function

    Private Shared Function Czytaj(ByVal Strumien As Stream, ByVal Ile As Integer) As Byte()
        Dim Bufor(Ile - 1) As Byte
        Dim Przeczytano As Integer = 0
        Do While Przeczytano < Ile
            Dim n As Integer = Strumien.Read(Bufor, Przeczytano, Ile - Przeczytano)
            If n = 0 Then Return Nothing
            Przeczytano += n
        Loop
        Return Bufor
    End Function

    ''' <summary>Sends a reply (packet type 4) in packets of at most 4096 bytes.</summary>
    Private Shared Sub Wyslij(ByVal Strumien As Stream, ByVal Dane As Byte())
        Dim Poz As Integer = 0
        Dim Nr As Byte = 1
        Do
            Dim Ile As Integer = Math.Min(4096 - 8, Dane.Length - Poz)
            Dim Dlugosc As Integer = Ile + 8
            Dim Ostatni As Boolean = Poz + Ile >= Dane.Length
            ' The SPID bytes of every reply header stay 0, where SQL Server puts the id of the
            ' client's session.
            Dim Naglowek As Byte() = {4, CByte(If(Ostatni, 1, 0)), CByte(Dlugosc >> 8), CByte(Dlugosc And &HFF), 0, 0, Nr, 0}
            Strumien.Write(Naglowek, 0, 8)
            Strumien.Write(Dane, Poz, Ile)
            Poz += Ile
            Nr = CByte((Nr + 1) And &HFF)
            If Ostatni Then Exit Do
        Loop
        Strumien.Flush()
    End Sub

    ''' <summary>VERSION and ENCRYPTION = 2 (not supported), so the client logs in without TLS.</summary>
    Private Shared Function PreLogin() As Byte()
        Return {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2}
    End Function

    Private Shared Function Login() As Byte()
        ' Only the collation is announced at login, while SQL Server's login reply also carries
        ' ENVCHANGE tokens for the database, the language and the packet size.
        Dim w As New BinaryWriter(New MemoryStream, Encoding.Unicode)
        ' ENVCHANGE type 7: the SQL collation.
        w.Write(CByte(&HE3)) : w.Write(CUShort(8)) : w.Write(CByte(7)) : w.Write(CByte(5)) : w.Write(Collation) : w.Write(CByte(0))
        ' LOGINACK: interface 1, TDS 7.4, program name, version.
        Dim Nazwa As Byte() = Encoding.Unicode.GetBytes("SerwerSql")
        w.Write(CByte(&HAD)) : w.Write(CUShort(1 + 4 + 1 + Nazwa.Length + 4)) : w.Write(CByte(1))
        w.Write(New Byte() {&H74, 0, 0, 4}) : w.Write(CByte(Nazwa.Length \ 2)) : w.Write(Nazwa) : w.Write(New Byte() {15, 0, 7, &HD0})
        w.Write(Done(&HFD, 0, 0, 0))
        Return CType(w.BaseStream, MemoryStream).ToArray
    End Function

    Private Shared Function Done(ByVal Token As Byte, ByVal Status As UShort, ByVal Polecenie As UShort, ByVal Wierszy As Long) As Byte()
        Dim w As New BinaryWriter(New MemoryStream)
        w.Write(Token) : w.Write(Status) : w.Write(Polecenie) : w.Write(Wierszy)
        Return CType(w.BaseStream, MemoryStream).ToArray
    End Function

    ''' <summary>An ERROR token (class 16) and DONE with the error bit: the client throws a SqlException with the text.</summary>
    Private Shared Function Blad(ByVal Tekst As String) As Byte()
        Dim t As New BinaryWriter(New MemoryStream, Encoding.Unicode)
        t.Write(50000) : t.Write(CByte(1)) : t.Write(CByte(16))
        t.Write(CUShort(Tekst.Length)) : t.Write(Encoding.Unicode.GetBytes(Tekst))
        t.Write(CByte(9)) : t.Write(Encoding.Unicode.GetBytes("SerwerSql")) : t.Write(CByte(0)) : t.Write(1)
        Dim Tresc As Byte() = CType(t.BaseStream, MemoryStream).ToArray
        Dim w As New BinaryWriter(New MemoryStream)
        w.Write(CByte(&HAA)) : w.Write(CUShort(Tresc.Length)) : w.Write(Tresc) : w.Write(Done(&HFD, 2, 0, 0))
        Return CType(w.BaseStream, MemoryStream).ToArray
    End Function

    ''' <summary>Reads the procedure name and its INTN and VARCHAR parameters, runs it and sends its rows.</summary>
    Private Function Rpc(ByVal Dane As Byte()) As Byte()
        Try
            Dim r As New BinaryReader(New MemoryStream(Dane))
            r.BaseStream.Position = r.ReadInt32()
            Dim DlugoscNazwy As UShort = r.ReadUInt16()
            If DlugoscNazwy = &HFFFF Then Return Blad("Serwer nie obsługuje procedur wołanych numerem.")
            Dim Nazwa As String = Encoding.Unicode.GetString(r.ReadBytes(DlugoscNazwy * 2))
            ' The RPC option flags are read and ignored.
            r.ReadUInt16()
            Dim Parametry As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Do While r.BaseStream.Position < Dane.Length
                Dim NazwaParametru As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
                ' The parameter's status byte is ignored, so an output parameter gets no value
                ' back, whereas SQL Server returns it after the procedure ends.
                r.ReadByte()
                Dim Typ As Byte = r.ReadByte()
                Select Case Typ
                    Case &H26
                        r.ReadByte()
                        Select Case r.ReadByte()
                            Case 0 : Parametry(NazwaParametru) = Nothing
                            Case 1 : Parametry(NazwaParametru) = CLng(r.ReadByte())
                            Case 2 : Parametry(NazwaParametru) = CLng(r.ReadInt16())
                            Case 4 : Parametry(NazwaParametru) = CLng(r.ReadInt32())
                            Case Else : Parametry(NazwaParametru) = r.ReadInt64()
                        End Select
                    Case &HA7
                        r.ReadUInt16() : r.ReadBytes(5)
                        Dim Dlugosc As UShort = r.ReadUInt16()
                        ' The text is always decoded as code page 1250, whatever collation came
                        ' with the parameter; SQL Server decodes it by that collation.
                        Parametry(NazwaParametru) = If(Dlugosc = &HFFFF, Nothing, Encoding.GetEncoding(1250).GetString(r.ReadBytes(Dlugosc)))
                    Case Else
                        Return Blad(String.Format("Parametr {0}: nieobsługiwany typ 0x{1:X2}.", NazwaParametru, Typ))
                End Select
            Loop
            Console.WriteLine("SerwerSql: {0} {1}", Nazwa, String.Join(", ", Parametry.Select(Function(p) p.Key & "=" & If(p.Value, "NULL").ToString)))
            Return Wiersze(Procedury.Wykonaj(Nazwa, Parametry))
        Catch ex As Exception
            Return Blad(ex.Message)
        End Try
    End Function

    ''' <summary>COLMETADATA, a ROW token a row, DONEINPROC, RETURNSTATUS 0 and DONEPROC.</summary>
    Private Shared Function Wiersze(ByVal Wynik As Wynik) As Byte()
        Dim w As New BinaryWriter(New MemoryStream, Encoding.Unicode)
        w.Write(CByte(&H81)) : w.Write(CUShort(Wynik.Kolumny.Length))
        For Each Kolumna As Kolumna In Wynik.Kolumny
            w.Write(0) : w.Write(CUShort(9))
            Select Case Kolumna.Typ
                Case TypKolumny.BigInt : w.Write(New Byte() {&H26, 8})
                Case TypKolumny.Int : w.Write(New Byte() {&H26, 4})
                Case TypKolumny.NVarChar : w.Write(CByte(&HE7)) : w.Write(CUShort(8000)) : w.Write(Collation)
                Case TypKolumny.DateTime : w.Write(New Byte() {&H6F, 8})
                Case TypKolumny.Decimal : w.Write(New Byte() {&H6A, 9, 18, 2})
            End Select
            w.Write(CByte(Kolumna.Nazwa.Length)) : w.Write(Encoding.Unicode.GetBytes(Kolumna.Nazwa))
        Next
        For Each Wiersz As Object() In Wynik.Wiersze
            w.Write(CByte(&HD1))
            For i As Integer = 0 To Wiersz.Length - 1
                Dim Wartosc As Object = Wiersz(i)
                Select Case Wynik.Kolumny(i).Typ
                    Case TypKolumny.NVarChar
                        If Wartosc Is Nothing Then
                            w.Write(CUShort(&HFFFF))
                        Else
                            w.Write(CUShort(CStr(Wartosc).Length * 2)) : w.Write(Encoding.Unicode.GetBytes(CStr(Wartosc)))
                        End If
                    Case Else
                        If Wartosc Is Nothing Then
                            w.Write(CByte(0))
                        Else
                            PiszWartosc(w, Wynik.Kolumny(i).Typ, Wartosc)
                        End If
                End Select
            Next
        Next
        w.Write(Done(&HFF, &H11, &HC1, Wynik.Wiersze.Count))
        w.Write(CByte(&H79)) : w.Write(0)
        w.Write(Done(&HFE, 0, &HE0, 0))
        Return CType(w.BaseStream, MemoryStream).ToArray
    End Function

    Private Shared Sub PiszWartosc(ByVal w As BinaryWriter, ByVal Typ As TypKolumny, ByVal Wartosc As Object)
        Select Case Typ
            Case TypKolumny.BigInt
                w.Write(CByte(8)) : w.Write(CLng(Wartosc))
            Case TypKolumny.Int
                w.Write(CByte(4)) : w.Write(CInt(Wartosc))
            Case TypKolumny.DateTime
                ' Days since 1900-01-01 and the time of day in 1/300 s.
                Dim Data As Date = CDate(Wartosc)
                w.Write(CByte(8)) : w.Write(CInt((Data.Date - New Date(1900, 1, 1)).TotalDays))
                w.Write(CUInt(Math.Round(Data.TimeOfDay.TotalMilliseconds * 0.3)))
            Case TypKolumny.Decimal
                ' decimal(18,2): sign (1 = positive) and the unscaled value, little-endian.
                Dim Kwota As Decimal = CDec(Wartosc)
                ' Math.Round rounds halves to even, so a Kwota of 0.125 goes out as 0.12, where
                ' SQL Server's conversion to decimal(18,2) rounds away from zero and gives 0.13.
                w.Write(CByte(9)) : w.Write(CByte(If(Kwota < 0, 0, 1))) : w.Write(CLng(Math.Round(Math.Abs(Kwota) * 100)))
        End Select
    End Sub
End Class

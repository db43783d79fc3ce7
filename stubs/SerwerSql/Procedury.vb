' The work of the two stored procedures of the source database, done over a data file (see
' ../dane.xml): one Dokument element per warehouse document, its postings as Dekret elements inside.
' A missing attribute is NULL. What @Import = 1 marks as imported stays marked while the server runs.

Public Enum TypKolumny
    BigInt
    Int
    NVarChar
    DateTime
    [Decimal]
End Enum

Public Class Kolumna
    Public Nazwa As String
    Public Typ As TypKolumny

    Public Sub New(ByVal Nazwa As String, ByVal Typ As TypKolumny)
        Me.Nazwa = Nazwa
        Me.Typ = Typ
    End Sub
End Class

Public Class Wynik
    Public Kolumny As Kolumna()
    Public Wiersze As New List(Of Object())
End Class

Public Class Procedury
    Private ReadOnly Dane As XDocument

    ' Columns and their order as the TableAdapter mappings of DsMain.
    Private Shared ReadOnly KolumnySrc As Kolumna() = {
        New Kolumna("Lp", TypKolumny.BigInt), New Kolumna("Dokument", TypKolumny.NVarChar), New Kolumna("RokMiesiac", TypKolumny.Int),
        New Kolumna("DataWyst", TypKolumny.DateTime), New Kolumna("DataOper", TypKolumny.DateTime), New Kolumna("DokZr", TypKolumny.NVarChar),
        New Kolumna("Dekret", TypKolumny.Int), New Kolumna("DZK_Dziennik", TypKolumny.NVarChar), New Kolumna("DataImportu", TypKolumny.DateTime),
        New Kolumna("DZK_Opis", TypKolumny.NVarChar), New Kolumna("SumaCT", TypKolumny.Decimal), New Kolumna("SumaDT", TypKolumny.Decimal),
        New Kolumna("Magazyn", TypKolumny.NVarChar), New Kolumna("Kontrahent", TypKolumny.NVarChar), New Kolumna("Opis", TypKolumny.NVarChar),
        New Kolumna("DokKoryg", TypKolumny.NVarChar)}

    Private Shared ReadOnly KolumnyDekr As Kolumna() = {
        New Kolumna("Lp", TypKolumny.BigInt), New Kolumna("DZK_Opis", TypKolumny.NVarChar), New Kolumna("Data", TypKolumny.Int),
        New Kolumna("DataDokumentu", TypKolumny.Int), New Kolumna("Kwota", TypKolumny.Decimal), New Kolumna("DokZr", TypKolumny.NVarChar),
        New Kolumna("KontoDebet", TypKolumny.NVarChar), New Kolumna("KontoCredit", TypKolumny.NVarChar),
        New Kolumna("Identyfikator", TypKolumny.NVarChar), New Kolumna("Opis", TypKolumny.NVarChar), New Kolumna("DataImportu", TypKolumny.DateTime)}

    Public Sub New(ByVal PlikDanych As String)
        Dane = XDocument.Load(PlikDanych)
    End Sub

    Public ReadOnly Property IloscDokumentow As Integer
        Get
            Return Dane.Root.Elements("Dokument").Count
        End Get
    End Property

    ''' <summary>Runs the procedure by name; any other name throws, which the server answers as a TDS error.</summary>
    Public Function Wykonaj(ByVal Nazwa As String, ByVal Parametry As Dictionary(Of String, Object)) As Wynik
        SyncLock Dane
            Select Case Nazwa.ToLowerInvariant
                Case "cdn.my_impdm_src"
                    Return Src(Liczba(Parametry, "@SP"), Liczba(Parametry, "@ZAK"), Liczba(Parametry, "@WEW"), Liczba(Parametry, "@RM"),
                               Liczba(Parametry, "@Rok"), Liczba(Parametry, "@Miesiac"), TryCast(Parametry("@Konto"), String), Liczba(Parametry, "@Import"))
                Case "cdn.my_impdm_dekr"
                    Return Dekr(Liczba(Parametry, "@DZKNr"))
            End Select
        End SyncLock
        Throw New ArgumentException("Nie można odnaleźć procedury składowanej '" & Nazwa & "'.")
    End Function

    Private Shared Function Liczba(ByVal Parametry As Dictionary(Of String, Object), ByVal Nazwa As String) As Long?
        If Parametry(Nazwa) Is Nothing Then Return Nothing
        Return CLng(Parametry(Nazwa))
    End Function

    ''' <summary>
    ''' Documents of the period whose type flag is 1, not yet imported, with a posting on an account that
    ''' starts with one of the comma-separated Konto (when given). Import = 1 marks them imported.
    ''' </summary>
    Private Function Src(ByVal SP As Long?, ByVal ZAK As Long?, ByVal WEW As Long?, ByVal RM As Long?, ByVal Rok As Long?,
                         ByVal Miesiac As Long?, ByVal Konto As String, ByVal Import As Long?) As Wynik
        Dim Flagi As New Dictionary(Of String, Long?) From {{"SP", SP}, {"ZAK", ZAK}, {"WEW", WEW}, {"RM", RM}}
        Dim Konta As String() = If(Konto, "").Split(","c).Select(Function(k) k.Trim).Where(Function(k) k <> "").ToArray
        Dim Wybrane As New List(Of XElement)
        For Each Dok As XElement In Dane.Root.Elements("Dokument")
            If Not Flagi.ContainsKey(CStr(Dok.@Typ)) OrElse Flagi(Dok.@Typ).GetValueOrDefault <> 1 Then Continue For
            If Not Rok.HasValue OrElse Not Miesiac.HasValue OrElse CStr(Dok.@RokMiesiac) <> CStr(Rok * 100 + Miesiac) Then Continue For
            If Dok.@DataImportu IsNot Nothing Then Continue For
            If Konto IsNot Nothing AndAlso Not Dok.Elements("Dekret").Any(
                Function(d) Konta.Any(Function(k) If(d.@KontoDebet, "").StartsWith(k) Or If(d.@KontoCredit, "").StartsWith(k))) Then Continue For
            Wybrane.Add(Dok)
        Next

        Dim Wynik As New Wynik With {.Kolumny = KolumnySrc}
        For Each Dok As XElement In Wybrane
            Wynik.Wiersze.Add(KolumnySrc.Select(Function(k) Wartosc(Dok, Dok, k, Wynik.Wiersze.Count + 1)).ToArray)
        Next
        If Import = 1 Then
            For Each Dok As XElement In Wybrane
                Dok.SetAttributeValue("DataImportu", Now.ToString("s"))
            Next
        End If
        Return Wynik
    End Function

    ''' <summary>The postings of the document whose Dekret is DZKNr.</summary>
    Private Function Dekr(ByVal DZKNr As Long?) As Wynik
        Dim Wynik As New Wynik With {.Kolumny = KolumnyDekr}
        For Each Dok As XElement In Dane.Root.Elements("Dokument").Where(Function(d) DZKNr.HasValue AndAlso CStr(d.@Dekret) = CStr(DZKNr))
            For Each Poz As XElement In Dok.Elements("Dekret")
                Wynik.Wiersze.Add(KolumnyDekr.Select(Function(k) Wartosc(Dok, Poz, k, Wynik.Wiersze.Count + 1)).ToArray)
            Next
        Next
        Return Wynik
    End Function

    ''' <summary>
    ''' Lp numbers the rows; a document's sums add up its postings by side; a posting takes its dates
    ''' (as XL day numbers) and its import date from its document. Everything else is the element's attribute.
    ''' </summary>
    Private Shared Function Wartosc(ByVal Dok As XElement, ByVal Element As XElement, ByVal Kolumna As Kolumna, ByVal Lp As Integer) As Object
        Dim Tekst As String = Element.Attribute(Kolumna.Nazwa)?.Value
        Select Case Kolumna.Nazwa
            Case "Lp"
                Return CLng(Lp)
            Case "SumaDT", "SumaCT"
                Dim Strona As String = If(Kolumna.Nazwa = "SumaDT", "KontoDebet", "KontoCredit")
                Return Dok.Elements("Dekret").Where(Function(d) d.Attribute(Strona) IsNot Nothing).Sum(Function(d) Decimal.Parse(d.@Kwota, CultureInfo.InvariantCulture))
            Case "Data", "DataDokumentu"
                Tekst = If(Kolumna.Nazwa = "Data", Dok.@DataOper, Dok.@DataWyst)
                If Tekst Is Nothing Then Return Nothing
                Return CInt((Date.Parse(Tekst, CultureInfo.InvariantCulture) - New Date(1800, 12, 28)).TotalDays)
            Case "DataImportu"
                Tekst = Dok.@DataImportu
        End Select
        If Tekst Is Nothing Then Return Nothing
        Select Case Kolumna.Typ
            Case TypKolumny.BigInt : Return Long.Parse(Tekst, CultureInfo.InvariantCulture)
            Case TypKolumny.Int : Return Integer.Parse(Tekst, CultureInfo.InvariantCulture)
            Case TypKolumny.DateTime : Return Date.Parse(Tekst, CultureInfo.InvariantCulture)
            Case TypKolumny.Decimal : Return Decimal.Parse(Tekst, CultureInfo.InvariantCulture)
        End Select
        Return Tekst
    End Function
End Class

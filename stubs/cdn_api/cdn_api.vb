' Stand-in for the XL ERP's API library (cdn_api). The real library belongs to the XL host and
' cannot be had here. This one keeps sessions, documents, accounting entries and memorial notes
' in memory, prints each thing it records on standard output, and answers the codes that the
' tables of FunkcjeXL name for the mistakes it can see. XLSprawdzLicencje always refuses (Stan = 0).

Namespace cdn_api

    Public Class XLLoginInfo_20241
        Public Wersja As Integer
        Public UtworzWlasnaSesje As Integer
        Public Winieta As Integer
        Public TrybWsadowy As Integer
        Public TrybNaprawy As Integer
        Public ProgramID As String
        Public Baza As String
        Public PlikLog As String
        Public SerwerKlucza As String
    End Class

    Public Class XLPolaczenieInfo_20241
        Public Wersja As Integer
        Public NTMode As Integer
        Public Serwer As String
        Public Baza As String
        Public ConnectString As String
    End Class

    Public Class XLLogoutInfo_20241
        Public Wersja As Integer
        Public TrybUsuwaniaDok As Integer
    End Class

    ''' <summary>GIDTyp comes from the caller; GIDNumer and Flagi come back from XLNowyDokument.</summary>
    Public Class XLDokumentNagInfo_20241
        Public GIDTyp As Integer
        Public GIDNumer As Integer
        Public Flagi As Integer
    End Class

    Public Class XLDokumentElemInfo_20241
        Public Towar As String
        Public Ilosc As String
        Public Flagi As Integer
    End Class

    Public Class XLZamkniecieDokumentuInfo_20241
        Public Wersja As Integer
        Public Tryb As Integer
        Public Magazynowe As Integer
    End Class

    Public Class XLKomunikatInfo_20241
        Public Wersja As Integer
        Public Funkcja As Integer
        Public Blad As Integer
        Public Ostrzezenie As Integer
        Public Tryb As Integer
        Public OpisBledu As String
    End Class

    Public Class XLNumerDokumentuInfo_20241
        Public Wersja As Integer
        Public GIDTyp As Integer
        Public GIDFirma As Integer
        Public GIDNumer As Integer
        Public GIDLp As Integer
        Public NumerDokumentu As String
    End Class

    Public Class XLLicencjaInfo_20241
        Public Wersja As Integer
        Public Licencja As Integer
        Public Odswiez As Integer
        Public Stan As Integer
    End Class

    Public Class XLDekretZbiorczyInfo_20241
        Public Wersja As Integer
        Public Tryb As Integer
        Public Dziennik As String
        Public Opis As String
        Public NumerDokumentu As String
        Public Data As Integer
        Public DataDokumentu As Integer
    End Class

    Public Class XLDekretInfo_20241
        Public Wersja As Integer
        Public Tryb As Integer
        Public KontoDebet As String
        Public KontoCredit As String
        Public Kwota As String
        Public Opis As String
        Public Identyfikator As String
        Public NumerDokumentu As String
        Public Data As Integer
        Public DataDokumentu As Integer
    End Class

    Public Class XLNotaInfo_20241
        Public Wersja As Integer
        Public Tryb As Integer
        Public GIDTyp As Integer
        Public Tresc As String
    End Class

    Public Class XLPozycjaNotyInfo_20241
        Public Wersja As Integer
        Public Tryb As Integer
        Public KontoDebet As String
        Public KontoCredit As String
        Public Kwota As String
        Public Opis As String
    End Class

    Public Module cdn_api
        Private Const WERSJA_API As Integer = 20241

        Private Class SesjaXL
            Public Baza As String
            Public ProgramID As String
            Public Zbiorczy As XLDekretZbiorczyInfo_20241
            Public NrZbiorczego As Integer
            Public Skladowe As New List(Of XLDekretInfo_20241)
        End Class

        Private Class DokumentXL
            Public Sesja As Integer
            Public Naglowek As XLDokumentNagInfo_20241
            Public Numer As String
            Public Otwarty As Boolean = True
            Public Pozycje As New List(Of XLDokumentElemInfo_20241)
        End Class

        Private Class NotaXL
            Public Naglowek As XLNotaInfo_20241
            Public Pozycje As New List(Of XLPozycjaNotyInfo_20241)
        End Class

        Private ReadOnly Sesje As New Dictionary(Of Integer, SesjaXL)
        Private ReadOnly Dokumenty As New Dictionary(Of Integer, DokumentXL)
        Private ReadOnly Noty As New Dictionary(Of Integer, NotaXL)
        Private AktywnaSesja As Integer
        Private Licznik As Integer

        Private Function NowyNumer() As Integer
            Licznik = Licznik + 1
            Return Licznik
        End Function

        Private Sub Wypisz(ByVal tekst As String)
            Console.WriteLine("XL: " & tekst)
        End Sub

        Private Function Pusty(ByVal tekst As String) As Boolean
            Return (If(tekst, "")).Trim(ChrW(0), " "c) = ""
        End Function

        Private Function DataXL(ByVal dzien As Integer) As String
            Return New Date(1800, 12, 28).AddDays(dzien).ToString("yyyy-MM-dd")
        End Function

        ''' <summary>Kwota as text with a dot; an unreadable one counts as 0.</summary>
        Private Function Kwota(ByVal tekst As String) As Decimal
            Dim wartosc As Decimal
            Decimal.TryParse(tekst, NumberStyles.Number, CultureInfo.InvariantCulture, wartosc)
            Return wartosc
        End Function

        ''' <summary>Codes 8190 (no account), 8046 (the same account on both sides), 103 (Kwota 0) or 0.</summary>
        Private Function SprawdzDekret(ByVal Dekret As XLDekretInfo_20241) As Integer
            If Pusty(Dekret.KontoDebet) And Pusty(Dekret.KontoCredit) Then Return 8190
            ' Only these three checks are made, so an account that does not exist in the XL chart
            ' of accounts passes here, while XL refuses such an entry.
            If Dekret.KontoDebet = Dekret.KontoCredit Then Return 8046
            If Kwota(Dekret.Kwota) = 0 Then Return 103
            Return 0
        End Function

        Private Function OpisDekretu(ByVal Dekret As XLDekretInfo_20241) As String
            Return String.Format("Wn {0} Ma {1} kwota {2}, {3}, id {4}, dok. {5}, data {6}/{7}", Dekret.KontoDebet, Dekret.KontoCredit,
                                 Kwota(Dekret.Kwota).ToString(CultureInfo.InvariantCulture), Dekret.Opis, Dekret.Identyfikator,
                                 Dekret.NumerDokumentu, DataXL(Dekret.Data), DataXL(Dekret.DataDokumentu))
        End Function

        Public Function XLLogin(ByVal Info As XLLoginInfo_20241, ByRef Sesja As Integer) As Integer
            ' SerwerKlucza, PlikLog and the mode fields are never read, and any non-empty Baza
            ' gets a session, whereas XL opens the session on that database and fails when it
            ' cannot.
            If Info.Wersja <> WERSJA_API Then Return -1
            If Pusty(Info.ProgramID) Then Return -3
            If Pusty(Info.Baza) Then Return -8
            Sesja = NowyNumer()
            Sesje(Sesja) = New SesjaXL With {.Baza = Info.Baza.Trim(ChrW(0)), .ProgramID = Info.ProgramID}
            AktywnaSesja = Sesja
            Wypisz(String.Format("sesja {0} otwarta: baza {1}, program {2}", Sesja, Sesje(Sesja).Baza, Info.ProgramID))
            Return 0
        End Function

        Public Function XLLogoutEx(ByVal Info As XLLogoutInfo_20241, ByVal Sesja As Integer) As Integer
            If Not Sesje.Remove(Sesja) Then Return -1
            If AktywnaSesja = Sesja Then AktywnaSesja = 0
            Wypisz(String.Format("sesja {0} zamknięta", Sesja))
            Return 0
        End Function

        Public Function XLPolaczenie(ByVal Info As XLPolaczenieInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API Or AktywnaSesja = 0 Then Return -1
            Info.ConnectString = String.Format("Database={0};Application Name={1}", Sesje(AktywnaSesja).Baza, Sesje(AktywnaSesja).ProgramID)
            Return 0
        End Function

        Public Function XLSprawdzLicencje(ByVal Info As XLLicencjaInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API Or AktywnaSesja = 0 Then Return -1
            Info.Stan = 0
            Wypisz("licencja nie pobrana")
            Return 0
        End Function

        Public Function XLOpisBledu(ByVal Info As XLKomunikatInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API Then Return -1
            Dim Funkcja As String = "funkcja " & Info.Funkcja
            Select Case Info.Funkcja
                Case 1 : Funkcja = "XLNowyDokument"
                Case 2 : Funkcja = "XLDodajPozycje"
                Case 7 : Funkcja = "XLZamknijDokument"
            End Select
            Dim Tekst As String = "błąd " & Info.Blad
            Select Case Info.Blad
                Case -1 : Tekst = "nieaktywna sesja API"
                Case 1 : Tekst = "dokument nie jest otwarty"
                Case 12 : Tekst = "nie podano towaru"
            End Select
            Info.OpisBledu = Funkcja & ": " & Tekst
            Return 0
        End Function

        Public Function XLNowyDokument(ByVal Sesja As Integer, ByRef IDDokumentu As Integer, ByVal Info As XLDokumentNagInfo_20241) As Integer
            IDDokumentu = 0
            If Not Sesje.ContainsKey(Sesja) Then Return -1
            IDDokumentu = NowyNumer()
            Info.GIDNumer = IDDokumentu
            Info.Flagi = 0
            ' GIDNumer and the number DM-n come from the one counter that also numbers sessions,
            ' entries and notes: after one login in a fresh run the first document gets 2 and
            ' DM-2. XL takes both from its database.
            Dokumenty(IDDokumentu) = New DokumentXL With {.Sesja = Sesja, .Naglowek = Info, .Numer = "DM-" & IDDokumentu}
            Wypisz(String.Format("dokument {0} otwarty: GIDTyp {1}, GIDNumer {2}", Dokumenty(IDDokumentu).Numer, Info.GIDTyp, Info.GIDNumer))
            Return 0
        End Function

        Public Function XLDodajPozycje(ByVal IDDokumentu As Integer, ByVal Info As XLDokumentElemInfo_20241) As Integer
            If Not Dokumenty.ContainsKey(IDDokumentu) OrElse Not Sesje.ContainsKey(Dokumenty(IDDokumentu).Sesja) Then Return -1
            If Not Dokumenty(IDDokumentu).Otwarty Then Return 1
            If Pusty(Info.Towar) Then Return 12
            Dokumenty(IDDokumentu).Pozycje.Add(Info)
            Info.Flagi = 0
            Wypisz(String.Format("  pozycja {0} dokumentu {1}: towar {2}, ilość {3}", Dokumenty(IDDokumentu).Pozycje.Count, Dokumenty(IDDokumentu).Numer, Info.Towar, Info.Ilosc))
            Return 0
        End Function

        Public Function XLZamknijDokument(ByVal IDDokumentu As Integer, ByVal Info As XLZamkniecieDokumentuInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Dokumenty.ContainsKey(IDDokumentu) OrElse Not Sesje.ContainsKey(Dokumenty(IDDokumentu).Sesja) Then Return -1
            If Not Dokumenty(IDDokumentu).Otwarty Then Return 1
            ' Closing only flags the document in memory, unlike XL, which saves it to the
            ' database; the document stays in Dokumenty, so XLPobierzNumerDokumentu still finds
            ' it.
            Dokumenty(IDDokumentu).Otwarty = False
            Wypisz(String.Format("dokument {0} zamknięty: pozycji {1}, tryb {2}, magazynowe {3}", Dokumenty(IDDokumentu).Numer, Dokumenty(IDDokumentu).Pozycje.Count, Info.Tryb, Info.Magazynowe))
            Return 0
        End Function

        Public Function XLPobierzNumerDokumentu(ByVal Info As XLNumerDokumentuInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API Or AktywnaSesja = 0 Then Return -1
            For Each Dokument As DokumentXL In Dokumenty.Values
                If Dokument.Naglowek.GIDTyp = Info.GIDTyp And Dokument.Naglowek.GIDNumer = Info.GIDNumer Then
                    Info.NumerDokumentu = Dokument.Numer
                    Return 0
                End If
            Next
            Return 1
        End Function

        Public Function XLDodajDekretPojedynczy(ByVal Sesja As Integer, ByVal Info As XLDekretInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            Dim wynik As Integer = SprawdzDekret(Info)
            If wynik = 0 Then Wypisz(String.Format("dekret pojedynczy {0}: {1}", NowyNumer(), OpisDekretu(Info)))
            Return wynik
        End Function

        Public Function XLDodajDekretZbiorczy(ByVal Sesja As Integer, ByVal Info As XLDekretZbiorczyInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Sesje(Sesja).Zbiorczy IsNot Nothing Then Return 1002
            If Pusty(Info.Dziennik) Then Return 101
            With Sesje(Sesja)
                .Zbiorczy = Info
                .NrZbiorczego = NowyNumer()
                .Skladowe.Clear()
                Wypisz(String.Format("dekret zbiorczy {0} otwarty: dziennik {1}, dok. {2}, {3}, data {4}/{5}", .NrZbiorczego, Info.Dziennik,
                                     Info.NumerDokumentu, Info.Opis, DataXL(Info.Data), DataXL(Info.DataDokumentu)))
            End With
            Return 0
        End Function

        Public Function XLDodajDekretSkladowy(ByVal Sesja As Integer, ByVal Info As XLDekretInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Sesje(Sesja).Zbiorczy Is Nothing Then Return 105
            Dim wynik As Integer = SprawdzDekret(Info)
            If wynik = 0 Then
                Sesje(Sesja).Skladowe.Add(Info)
                Wypisz(String.Format("  dekret składowy {0}/{1}: {2}", Sesje(Sesja).NrZbiorczego, Sesje(Sesja).Skladowe.Count, OpisDekretu(Info)))
            End If
            Return wynik
        End Function

        Private Function Suma(ByVal Sesja As SesjaXL) As String
            Dim wartosc As Decimal = 0
            For Each Dekret As XLDekretInfo_20241 In Sesja.Skladowe
                wartosc = wartosc + Kwota(Dekret.Kwota)
            Next
            Return String.Format("dekretów {0}, suma {1}", Sesja.Skladowe.Count, wartosc.ToString(CultureInfo.InvariantCulture))
        End Function

        Public Function XLSumujDekretZbiorczy(ByVal Sesja As Integer, ByVal Info As XLDekretZbiorczyInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Sesje(Sesja).Zbiorczy Is Nothing Then Return 105
            Wypisz(String.Format("dekret zbiorczy {0}: {1}", Sesje(Sesja).NrZbiorczego, Suma(Sesje(Sesja))))
            Return 0
        End Function

        Public Function XLZamknijDekretZbiorczy(ByVal Sesja As Integer, ByVal Info As XLDekretZbiorczyInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Sesje(Sesja).Zbiorczy Is Nothing Then Return 105
            Wypisz(String.Format("dekret zbiorczy {0} zamknięty: {1}", Sesje(Sesja).NrZbiorczego, Suma(Sesje(Sesja))))
            ' Nothing is booked: the entry is only printed and dropped, unlike XL, which saves it
            ' to the ledger. Skladowe keeps its components until the next XLDodajDekretZbiorczy
            ' clears them.
            Sesje(Sesja).Zbiorczy = Nothing
            Return 0
        End Function

        ''' <summary>Removes the component with the given Identyfikator from the open collective entry.</summary>
        Public Function XLKasujDekret(ByVal Sesja As Integer, ByVal Info As XLDekretInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Sesje(Sesja).Zbiorczy Is Nothing Then Return 105
            Dim Dekret As XLDekretInfo_20241 = Sesje(Sesja).Skladowe.Find(Function(d) d.Identyfikator = Info.Identyfikator)
            If Dekret Is Nothing Then Return 1
            Sesje(Sesja).Skladowe.Remove(Dekret)
            Wypisz(String.Format("  dekret składowy {0} skasowany z dekretu zbiorczego {1}", Info.Identyfikator, Sesje(Sesja).NrZbiorczego))
            Return 0
        End Function

        Public Function XLDodajNote(ByVal Sesja As Integer, ByRef IDNoty As Integer, ByVal Info As XLNotaInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Info.GIDTyp = 0 Then Return -3
            If Pusty(Info.Tresc) Then Return 7
            IDNoty = NowyNumer()
            Noty(IDNoty) = New NotaXL With {.Naglowek = Info}
            Wypisz(String.Format("nota {0} otwarta: GIDTyp {1}, {2}", IDNoty, Info.GIDTyp, Info.Tresc))
            Return 0
        End Function

        Public Function XLDodajPozycjeNoty(ByVal Sesja As Integer, ByVal IDNoty As Integer, ByVal Info As XLPozycjaNotyInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Not Noty.ContainsKey(IDNoty) Then Return 5
            If Pusty(Info.Opis) Then Return 7
            If (Pusty(Info.KontoDebet) And Pusty(Info.KontoCredit)) OrElse Info.KontoDebet = Info.KontoCredit Then Return 8046
            Noty(IDNoty).Pozycje.Add(Info)
            Wypisz(String.Format("  pozycja {0} noty {1}: Wn {2} Ma {3} kwota {4}, {5}", Noty(IDNoty).Pozycje.Count, IDNoty, Info.KontoDebet,
                                 Info.KontoCredit, Kwota(Info.Kwota).ToString(CultureInfo.InvariantCulture), Info.Opis))
            Return 0
        End Function

        Public Function XLZamknijNote(ByVal Sesja As Integer, ByVal IDNoty As Integer, ByVal Info As XLNotaInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Not Noty.ContainsKey(IDNoty) Then Return 5
            Wypisz(String.Format("nota {0} zamknięta: pozycji {1}", IDNoty, Noty(IDNoty).Pozycje.Count))
            ' The note and its items are only printed and forgotten, whereas XL saves the note.
            Noty.Remove(IDNoty)
            Return 0
        End Function

        Public Function XLKasujNote(ByVal Sesja As Integer, ByVal IDNoty As Integer, ByVal Info As XLNotaInfo_20241) As Integer
            If Info.Wersja <> WERSJA_API OrElse Not Sesje.ContainsKey(Sesja) Then Return -1
            If Not Noty.Remove(IDNoty) Then Return 5
            Wypisz(String.Format("nota {0} skasowana", IDNoty))
            Return 0
        End Function
    End Module

End Namespace

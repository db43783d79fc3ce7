''' <summary>J1-J8: the main window and the XL functions of FunkcjeXL against the XL API stand-in.</summary>
Public Class FunkcjeXLTests
    Inherits TestOkna

    ''' <summary>
    ''' Logs in with a full set of values; Zaloguj reports success through its Boolean and the
    ''' Zalogowany flag.
    ''' </summary>
    Private Shared Function ZalogujDoXL() As Boolean
        Return Zaloguj("CDN_Firma", "ADMIN", "haslo", "localhost")
    End Function

    Private Shared Function Dekret(ByVal Wn As String, ByVal Ma As String, ByVal Kwota As String, ByVal Id As String) As XLDekretInfo_20241
        Return New XLDekretInfo_20241 With {.KontoDebet = Wn, .KontoCredit = Ma, .Kwota = Kwota, .Identyfikator = Id, .Opis = "Test"}
    End Function

    <Fact>
    Public Sub Program_otwiera_glowne_okno_i_dziala()
        ' Runs the built exe under mono as a separate process. Still running after 5 seconds
        ' counts as working, and Finally kills it so no process outlives the test.
        Dim Program As Process = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ImportDokMag.exe") & """") With {.UseShellExecute = False})
        Try
            Assert.False(Program.WaitForExit(5000))
        Finally
            If Not Program.HasExited Then Program.Kill()
        End Try
        ' Okno is the default form instance made by TestOkna, not the window of the launched
        ' process.
        Assert.Equal("Import dok. magazynowych z Jastrzębia", Okno.Text)
    End Sub

    <Fact>
    Public Sub Zaloguj_otwiera_sesje_a_drugie_wywolanie_nie_loguje_ponownie()
        Assert.True(ZalogujDoXL())
        Assert.True(Zalogowany)
        ' With a session already open, the call returns True without logging in again: wynikXL
        ' stays 0 and the log keeps a single "Zalogowano".
        Assert.True(ZalogujDoXL())
        Assert.Equal(0, wynikXL)
        Assert.Equal({"Zalogowano"}, Log())
        Wyloguj()
        Assert.False(Zalogowany)
    End Sub

    <Fact>
    Public Sub Odrzucone_logowanie_loguje_tekst_swojego_kodu()
        ' An empty database name is refused with code -8. The log line is the function name
        ' followed by the text for that code, and the session stays closed.
        Assert.False(Zaloguj("", "ADMIN", "haslo", "localhost"))
        Assert.Equal(-8, wynikXL)
        Assert.False(Zalogowany)
        Assert.Equal({"XLLogin: Nie podano nazwy bazy danych"}, Log())
    End Sub

    <Fact>
    Public Sub Polaczenie_zwraca_connect_string_otwartej_sesji()
        ZalogujDoXL()
        ' While a session is open, the connect string names the database; after logging out it is
        ' an empty string.
        Assert.Contains("CDN_Firma", Polaczenie())
        Wyloguj()
        Assert.Equal("", Polaczenie())
    End Sub

    <Fact>
    Public Sub XLSprawdzLicencje_odmawia()
        ZalogujDoXL()
        ' A refused licence returns False and logs the function name with the reason.
        Assert.False(FunkcjeXL.XLSprawdzLicencje())
        Assert.Equal("XLSprawdzLicencje: nie pobrano licencji", Log().Last)
    End Sub

    <Fact>
    Public Sub Dokument_z_pozycjami_zamkniety_ma_numer()
        ZalogujDoXL()
        Dim Naglowek As New XLDokumentNagInfo_20241 With {.GIDTyp = 1616}
        UtworzNowyDok(Naglowek)
        DodajPozycjeDok(New XLDokumentElemInfo_20241 With {.Towar = "KABEL-3x2,5", .Ilosc = "100"})
        ' Creating, adding an item and closing succeed silently: wynikXL is 0 and nothing follows
        ' "Zalogowano".
        ZamknijDokument(0, 1)
        Assert.Equal(0, wynikXL)
        Assert.Equal({"Zalogowano"}, Log())
        Assert.NotEqual("", NumerDokumentu(1616, 0, Naglowek.GIDNumer, 0))
        ' GIDNumer -1 matches no document, so the number is an empty string and the failure is
        ' logged.
        Assert.Equal("", NumerDokumentu(1616, 0, -1, 0))
        Assert.Equal("XLPobierzNumerDokumentu: nie znaleziono dokumentu", Log().Last)
    End Sub

    <Fact>
    Public Sub Bledy_dokumentu_opisuje_API_a_bez_otwartego_dokumentu_pozycja_nic_nie_loguje()
        ZalogujDoXL()
        UtworzNowyDok(New XLDokumentNagInfo_20241 With {.GIDTyp = 1616})
        ' An item with no Towar is refused, and document errors are logged with the "!------!
        ' UWAGA: " prefix.
        DodajPozycjeDok(New XLDokumentElemInfo_20241)
        Assert.Equal("!------! UWAGA: XLDodajPozycje: nie podano towaru", Log().Last)
        Wyloguj()
        UtworzNowyDok(New XLDokumentNagInfo_20241 With {.GIDTyp = 1616})
        Assert.Equal("!------! UWAGA: XLNowyDokument: nieaktywna sesja API", Log().Last)
        ' The log is cleared so the asserts below show that, with no open document,
        ' DodajPozycjeDok neither logs nor changes wynikXL.
        Okno.lstLog.Items.Clear()
        DodajPozycjeDok(New XLDokumentElemInfo_20241)
        Assert.Equal(0, wynikXL)
        Assert.Empty(Log())
    End Sub

    <Fact>
    Public Sub OpisBledu_tekst_z_API_z_tabeli_lokalnej_albo_wyjatku_i_licznik_bledow()
        ZalogujDoXL()
        ' The arguments are a function number and an error code. 2/12 takes its text from the API,
        ' 994/101 takes it from the local table with "BŁĄD: ", and 993/-200 has no entry, so the
        ' logged text names the function. The returns 1, 2, 3 count these; the two calls returning
        ' 0 add no log line.
        Assert.Equal(1, OpisBledu(2, 12, 0))
        Assert.Equal(2, OpisBledu(994, 101, 0))
        Assert.Equal(3, OpisBledu(993, -200, 0))
        Assert.Equal(0, OpisBledu(994, 0, 0))
        Assert.Equal(0, OpisBledu(950, 101, 0))
        Assert.Equal({"Zalogowano", "!------! UWAGA: XLDodajPozycje: nie podano towaru", "BŁĄD: Niepoprawny dziennik księgowań",
                      "Nie rozpoznany błąd API w funkcji 993"}, Log())
    End Sub

    <Fact>
    Public Sub Dekret_zbiorczy_ze_skladowymi_ksiegowany_bez_bledow()
        ZalogujDoXL()
        Dim Zbiorczy As New XLDekretZbiorczyInfo_20241 With {.Dziennik = "SPR", .Opis = "Sprzedaż", .NumerDokumentu = "WZ-1/26", .Data = 82010, .DataDokumentu = 82010}
        ' The order is: open the collective decree, add components, delete one, sum, close. Each
        ' step leaves wynikXL at 0 and logs nothing.
        XLDodajDekretZb(Zbiorczy)
        XLDodajDekretSkl(Dekret("731-01", "330-01", "10.50", "A"))
        XLDodajDekretSkl(Dekret("731-02", "330-02", "2.00", "B"))
        ' The delete matches on Identyfikator alone, so a record holding only "B" removes the
        ' second component.
        XLKasujDekretzb(New XLDekretInfo_20241 With {.Identyfikator = "B"})
        XLSumujDekretZb(Zbiorczy)
        XLZamknijDekretZb(Zbiorczy)
        Assert.Equal(0, wynikXL)
        Assert.Equal({"Zalogowano"}, Log())
    End Sub

    <Fact>
    Public Sub Pomylki_dekretow_wracaja_tekstami_tabel_990_do_994()
        ZalogujDoXL()
        Dim Zbiorczy As New XLDekretZbiorczyInfo_20241 With {.Dziennik = "SPR"}
        XLDodajDekretSkl(Dekret("731-01", "330-01", "1.00", "A"))
        ' Closing with no open collective decree logs the same text as adding a component without
        ' one.
        XLZamknijDekretZb(Zbiorczy)
        ' An empty Dziennik is refused. The valid open on the next line succeeds silently, so the
        ' errors after it concern only the components.
        XLDodajDekretZb(New XLDekretZbiorczyInfo_20241)
        XLDodajDekretZb(Zbiorczy)
        XLDodajDekretSkl(Dekret("731-01", "731-01", "1.00", "B"))
        XLDodajDekretSkl(Dekret("731-01", "330-01", "0", "C"))
        ' A single decree with no accounts at all is refused.
        XLDodajDekretPoj()
        Assert.Equal({"Zalogowano", "BŁĄD: Dodawanie dekretu składowego bez otwarcia dekretu zbiorczego",
                      "BŁĄD: Dodawanie dekretu składowego bez otwarcia dekretu zbiorczego", "BŁĄD: Niepoprawny dziennik księgowań",
                      "BŁĄD: Nie można księgować na to samo konto", "BŁĄD: Kwota = 0",
                      "BŁĄD: Dokonywanie zapisu księgowego bez podania żadnego z kont"}, Log())
    End Sub

    <Fact>
    Public Sub Nota_ustawia_NotaID_a_zamkniecie_i_kasowanie_je_czyszcza()
        ZalogujDoXL()
        Dim Pozycja As New XLPozycjaNotyInfo_20241 With {.KontoDebet = "401-01", .KontoCredit = "490", .Kwota = "12.00", .Opis = "Przeksięgowanie kosztów"}
        ' Adding a note sets NotaID to a non-zero value, and closing sets it back to 0. An item
        ' added after the close fails with "brak noty o podanym ID".
        XLDodajNoteMem(New XLNotaInfo_20241 With {.Tresc = "Nota memoriałowa"})
        Assert.NotEqual(0, NotaID)
        XLDodajPozycjeNotyMem(Pozycja)
        XLZamknijNoteMem(New XLNotaInfo_20241)
        Assert.Equal(0, wynikXL)
        Assert.Equal(0, NotaID)
        XLDodajPozycjeNotyMem(Pozycja)
        Assert.Equal("BŁĄD: brak noty o podanym ID", Log().Last)
        XLDodajNoteMem(New XLNotaInfo_20241 With {.Tresc = "Druga nota"})
        ' Deleting an open note also zeroes NotaID. Only "Zalogowano" and the one error are
        ' logged, so there are two lines.
        XLKasujNoteMem(New XLNotaInfo_20241)
        Assert.Equal(0, wynikXL)
        Assert.Equal(0, NotaID)
        Assert.Equal(2, Log().Length)
    End Sub
End Class

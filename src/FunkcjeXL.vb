' Wraps the cdn_api calls the program uses in one module that keeps the API session in shared
' fields. Zaloguj logs in and stores the session number, the API version and the logged-in flag,
' and every later call reads Sesja and Wersja from here, so Zaloguj must run first and Wyloguj
' last. Documents take the path UtworzNowyDok, then DodajPozycjeDok per item, then
' ZamknijDokument, sharing IDDokumentu; notes take XLDodajNoteMem, XLDodajPozycjeNotyMem, then
' XLZamknijNoteMem or XLKasujNoteMem, sharing NotaID. Each wrapper stores the raw result in
' wynikXL, turns an exception into -200, and hands the result to OpisBledu, which logs non-zero
' results through MainFrm.listuj and counts them.
Imports cdn_api
Public Module FunkcjeXL
    ''' <summary>
    ''' Copied into the Wersja field by Zaloguj; the other wrappers read that field, not this
    ''' constant, so before any login they send 0.
    ''' </summary>
    Public Const API_VERSION As Integer = 20241 ' Aktualna wersja API z której korzystamy

    ''' <summary>
    ''' True only between a login that returned 0 or 4 and the next Wyloguj or failed login attempt.
    ''' </summary>
    Public Zalogowany As Boolean

    ''' <summary>
    ''' Raw result of the latest API call made through this module, overwritten by every wrapper;
    ''' -200 marks a caught exception, and ZamknijDokument uses -201 for an exception outside its
    ''' retry loop. Callers read it after a call to learn the outcome.
    ''' </summary>
    Public wynikXL As Integer

    ''' <summary>
    ''' Set from API_VERSION at the start of each real login attempt and passed by every other
    ''' wrapper in its info structure.
    ''' </summary>
    Public Wersja As Integer

    ''' <summary>
    ''' Running error count returned by OpisBledu; it is reset only in Zaloguj, so between logins it
    ''' only grows.
    ''' </summary>
    Private Ilosc_Bledow As Integer
    ''' <summary>
    ''' Session number from XLLogin, used by the note, entry and new-document calls and by Wyloguj;
    ''' 0 means no session.
    ''' </summary>
    Private Sesja As Integer
    ''' <summary>
    ''' Handle of the open document. No line of this module assigns it; it is only passed to
    ''' XLNowyDokument, XLDodajPozycje and XLZamknijDokument, and the latter two run only while it
    ''' is positive.
    ''' </summary>
    Private IDDokumentu As Integer
    ''' <summary>
    ''' Id of the note being built, public so callers can read it; cleared at the start of
    ''' XLDodajNoteMem and after XLZamknijNoteMem or XLKasujNoteMem return.
    ''' </summary>
    Public NotaID As Integer
    ''' <summary>
    ''' Warning flags read from the last document header or item structure and passed to OpisBledu.
    ''' </summary>
    Private Flagi As Integer
    ''' <summary>
    ''' Last error text; some paths pass it to MainFrm.listuj, others only store it.
    ''' </summary>
    Private Komunikat As String

    ''' <summary>
    ''' Logs in to the database Baza using the key server SerwerKlucza and returns the logged-in
    ''' flag, True when the API accepts the login or a session is already open.
    ''' </summary>
    Public Function Zaloguj(ByVal Baza As String, ByVal CDNop As String, ByVal Haslo As String, ByVal SerwerKlucza As String) As Boolean
        Dim LoginInfo As New XLLoginInfo_20241

        Dim NrSesji As Integer


        ' A second call while a session is open does not log in again: it clears the last result
        ' and the error count and returns True. If the flag is set but Sesja is 0, a fresh login
        ' is made.
        If Zalogowany And Sesja > 0 Then            'jeżeli zalogowany a nowa sesja aktywna
            wynikXL = 0
            Ilosc_Bledow = 0
            Zaloguj = Zalogowany
            Exit Function
        End If

        Try
            ' Clearing the flag before the attempt means a failed re-login leaves the module
            ' logged out.
            Zalogowany = False
            Ilosc_Bledow = 0
            Wersja = API_VERSION
            LoginInfo.Wersja = Wersja
            LoginInfo.UtworzWlasnaSesje = 0     ' Łączymy się z pracującą instancją, nie zaś starcujemy nową
            LoginInfo.Winieta = -1              ' Brak okna winietki
            LoginInfo.TrybWsadowy = 1           ' Proces pracuje w trybie bez okienek  - MsgBox( w szczególności)
            LoginInfo.TrybNaprawy = 1
            LoginInfo.ProgramID = "Import dok. magazynowych z Jastrzębia"       ' Nazwa programu pod której ukaże się w monitorze sesji.

            ' Zwróćcie uwagę, że zawsze stosujemy API_VERSION a nie zakodowaną wersję 20014...
            LoginInfo.Baza = Baza + vbNullChar      ' Katalog bazy danych
            LoginInfo.PlikLog = ""
            LoginInfo.SerwerKlucza = SerwerKlucza

            ' Both session numbers are zeroed before the call; NrSesji is copied to Sesja only on
            ' success, so a failure cannot leave an old session number behind.
            Sesja = 0
            NrSesji = 0

            wynikXL = 0
            wynikXL = XLLogin(LoginInfo, NrSesji)
        Catch ex As Exception
            ' An exception becomes -200 and takes the failure branch below, where the generic text
            ' replaces this one, since no case matches -200; the log then shows 'Nieokreślony błąd
            ' logowania do XL = -200'.
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLLogin"
        End Try

        ' Results 0 and 4, both returned on success, store the session number and mark the module as
        ' logged in. Every other code, including the -200 from an exception, is logged with its
        ' message and counted as an error.
        If wynikXL = 0 Or wynikXL = 4 Then         'Jeżeli logowanie powiodło się
            ' The only place Sesja gets a non-zero value.
            Sesja = NrSesji
            Ilosc_Bledow = 0
            Zalogowany = True
        Else                        '' wyniki ujemne:
            ' Default text for codes without a case; for example result 61 becomes 'XLLogin: błąd
            ' zakładania nowej sesji', while 6 keeps this text with the number appended.
            Komunikat = "Nieokreślony błąd logowania do XL = " & wynikXL
            Select Case wynikXL
                Case -9
                    Komunikat = "XLLogin: operator nie jest podpięty do żadnego centrum"
                Case -8
                    Komunikat = "XLLogin: Nie podano nazwy bazy danych"
                Case -7
                    Komunikat = "XLLogin: Baza niezarejestrowana w systemie"
                Case -6
                    Komunikat = "XLLogin: Nie podano hasła lub brak operatora"
                Case -5
                    Komunikat = "XLLogin: nieprawidłowe hasło"
                Case -4
                    Komunikat = "XLLogin: konto operatora zablokowane"
                Case -3
                    Komunikat = "XLLogin: nie podano nazwy programu (pole ProgramID)"
                Case -2
                    Komunikat = "XLLogin: błąd otwarcia pliku tekstowego, do którego mają być zapisywane komunikaty. Nie znaleziono ścieżki lub nazwa pliku jest nieprawidłowa."
                Case -1
                    Komunikat = "XLLogin: podano niepoprawną wersję API"
                Case 0 ' ( wartość zwracana w przypadku powodzenia)

                Case 1
                    Komunikat = "XLLogin: inicjalizacja nie powiodła się"
                Case 2
                    Komunikat = "XLLogin: istnieje już jedna instancja programu i nastąpiło ponowne logowanie (z tego samego komputera i na tego samego operatora)"
                Case 3
                    Komunikat = "XLLogin: istnieje już jedna instancja programu i nastąpiło ponowne logowanie z innego komputera i na tego samego operatora, ale operatora nie posiada prawa do wielokrotnego logowania"
                Case 4 ' (  wartość zwracana w przypadku powodzenia)

                Case 5
                    Komunikat = "XLLogin: występuje przy pracy terminalowej w przypadku, gdy operatora nie ma prawa do wielokrotnego logowania i na pytanie czy usunąć istniejące sesje terminalowe wybrano odpowiedź ‘Nie’"
                Case 61
                    Komunikat = "XLLogin: błąd zakładania nowej sesji"
            End Select
            ' Every failed login is logged and counted here, including codes with no case above.
            MainFrm.listuj(Komunikat)
            Zalogowany = False
            Ilosc_Bledow = Ilosc_Bledow + 1
        End If
        ' A 200 ms pause follows every login attempt, successful or not, before the result is
        ' reported.
        Threading.Thread.Sleep(200)

        If Zalogowany Then
            MainFrm.listuj("Zalogowano")
        End If
        Zaloguj = Zalogowany
    End Function

    ''' <summary>
    ''' Asks the API for the connection string of the current session and returns it, or an empty
    ''' string when the result is negative. The failure text is stored in Komunikat but not logged,
    ''' and there is no Try here, so an exception from XLPolaczenie reaches the caller.
    ''' </summary>
    Public Function Polaczenie() As String

        Dim PolaczenieInfo As New XLPolaczenieInfo_20241
        Polaczenie = ""
        PolaczenieInfo.Wersja = Wersja
        PolaczenieInfo.NTMode = 0
        PolaczenieInfo.Serwer = vbNullChar
        PolaczenieInfo.Baza = vbNullChar
        PolaczenieInfo.ConnectString = vbNullChar 'Pusty ciąg w celu przygotowania struktury pod stringa!!!
        wynikXL = 0
        wynikXL = XLPolaczenie(PolaczenieInfo)
        ' Any result of zero or above counts as success, so positive codes also return whatever
        ' ConnectString holds.
        If wynikXL >= 0 Then
            Polaczenie = PolaczenieInfo.ConnectString
        Else
            Polaczenie = ""
            Komunikat = "XLPolaczenie: nieaktywna sesja API lub nieprawidłowy numer wersji"
        End If
        Return Polaczenie
    End Function

    ''' <summary>
    ''' Ends the session and clears Zalogowany and Sesja. The API is called only when Sesja is
    ''' positive; both fields are cleared even if that call throws, and the exception text is only
    ''' stored in Komunikat. Calling it when not logged in does nothing.
    ''' </summary>
    Public Sub Wyloguj()
        Dim LogoutInfo As New XLLogoutInfo_20241

        If Zalogowany Or Sesja > 0 Then
            LogoutInfo.Wersja = Wersja
            LogoutInfo.TrybUsuwaniaDok = 0

            If Sesja > 0 Then
                Try
                    XLLogoutEx(LogoutInfo, Sesja)
                Catch ex As Exception
                    Komunikat = "Nie rozpoznany błąd API XLLogout"
                End Try
            End If

            Zalogowany = False
            Sesja = 0
        End If

    End Sub

    ''' <summary>
    ''' Creates a new document from the header DokNagInfo in the current session, then passes the
    ''' result and the header's flags to OpisBledu under function code 1, which asks the API to
    ''' describe any non-zero result. Call it after Zaloguj and before DodajPozycjeDok.
    ''' </summary>
    Public Sub UtworzNowyDok(ByVal DokNagInfo As XLDokumentNagInfo_20241)
        Dim i As Integer


        ' Definicje zmiennych

        Dim wynik_lokalny As Integer

        wynikXL = 0

        ' Up to 200 attempts, repeating only while the API answers 106; each repeat waits 40 ms,
        ' so a result that stays 106 gives up after 8000 ms of waiting and 106 is then reported as
        ' the error. Any other result or an exception ends the loop at once.
        For i = 1 To 200            '' Parametr wywołania : Tryb, Flagi, NrDokumentu
            Try
                wynikXL = cdn_api.XLNowyDokument(Sesja, IDDokumentu, DokNagInfo)
            Catch ex As Exception
                wynikXL = -200
                Komunikat = "Nie rozpoznany błąd API XLNowyDokument"
                Exit For
            End Try
            If wynikXL <> 106 Then      ' ' czekaj na zwolnienie pliku do odczytu
                Exit For
            End If
            System.Threading.Thread.Sleep(40)
        Next i
        ' Flags are read after the call and sent as the warning field of the description request.
        Flagi = DokNagInfo.Flagi

        ' ##64 UWAGA: Dokument nie posiada pozycji
        wynik_lokalny = OpisBledu(1, wynikXL, Flagi)
    End Sub

    ''' <summary>
    ''' Adds one item to the open document with the same 106 retry as UtworzNowyDok. When
    ''' IDDokumentu is not positive nothing is called, wynikXL stays 0 and nothing is logged.
    ''' </summary>
    Public Sub DodajPozycjeDok(ByVal DokEleInfo As XLDokumentElemInfo_20241)
        Dim i As Integer
        Dim wynik_lokalny As Integer

        wynikXL = 0
        If IDDokumentu > 0 Then
            For i = 1 To 200
                Try
                    wynikXL = cdn_api.XLDodajPozycje(IDDokumentu, DokEleInfo)
                Catch ex As Exception
                    wynikXL = -200
                    Komunikat = "Nie rozpoznany błąd API XLDodajPozycje"
                    Exit For
                End Try
                If wynikXL <> 106 Then      '' czekaj na zwolnienie pliku do odczytu 
                    Exit For
                End If
                System.Threading.Thread.Sleep(40)
            Next i
        End If
            Flagi = DokEleInfo.Flagi
        ' Result 17 is neither described nor counted, unlike every other non-zero result of this
        ' call.
        If wynikXL <> 17 Then
            wynik_lokalny = OpisBledu(2, wynikXL, Flagi)
        End If

    End Sub

    ''' <summary>
    ''' Closes the open document with the given mode and warehouse flag, using the same 106 retry,
    ''' and describes the result under function code 7 without warning flags. An exception outside
    ''' the loop sets -201 and skips OpisBledu, so it is neither logged nor counted.
    ''' </summary>
    Public Sub ZamknijDokument(ByVal Tryb As Integer, ByVal Magazynowe As Integer)
        Dim i As Integer
        Dim ZamknijDokumentInfo As New XLZamkniecieDokumentuInfo_20241

        Try
            With ZamknijDokumentInfo
                .Wersja = Wersja
                .Tryb = Tryb
                .Magazynowe = Magazynowe
            End With
            wynikXL = 0

            ' Without an open document the loop is skipped and OpisBledu receives 0, which logs
            ' nothing.
            If IDDokumentu > 0 Then
                For i = 1 To 200
                    Try
                        wynikXL = cdn_api.XLZamknijDokument(IDDokumentu, ZamknijDokumentInfo)
                    Catch ex As Exception
                        wynikXL = -200
                        Komunikat = "Nie rozpoznany błąd API XLZamknijDokument"
                        Exit For
                    End Try
                    If wynikXL <> 106 Then
                        Exit For
                    End If
                    System.Threading.Thread.Sleep(40)
                Next i
            End If

            '##64 UWAGA: Nieprawidłowe wybrane operacje dla zamknięcia dokumentu
            Dim wynik_lokalny As Integer
            wynik_lokalny = OpisBledu(7, wynikXL, 0)

        Catch ex As Exception
            wynikXL = -201
            Komunikat = "Błąd w dostępie do danych w  API XLZamknijDokument"
        End Try
    End Sub

    ''' <summary>
    ''' Reports the result wynik_lokalny of the API function coded by Funkcja and returns the
    ''' updated error count, or 0 when nothing was reported. A zero result always returns 0. Codes
    ''' below 900 are described by the API through XLOpisBledu; 986 to 999 pick the local tables
    ''' below. A non-zero result with Funkcja from 900 to 985, 991, or above 999 matches no branch
    ''' and returns 0 without logging.
    ''' </summary>
    Public Function OpisBledu(ByVal Funkcja As Integer, ByVal wynik_lokalny As Integer, ByVal Flagi As Integer) As Integer
        Dim KomunikatInfo As New XLKomunikatInfo_20241
        Dim Opis As String
        OpisBledu = 0

        ' Checked first, so -200 and -201 from caught exceptions never reach XLOpisBledu or the
        ' tables, whatever the function code.
        If wynik_lokalny < -199 Then            '' nieprawidłowe obsłużenie błędu wyjątku w API
            MainFrm.listuj("Nie rozpoznany błąd API w funkcji " & Funkcja)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja < 900 Then
            KomunikatInfo.Wersja = Wersja
            KomunikatInfo.Funkcja = Funkcja
            KomunikatInfo.Blad = wynik_lokalny
            KomunikatInfo.Ostrzezenie = Flagi
            KomunikatInfo.Tryb = 0

            Try
                XLOpisBledu(KomunikatInfo)
                Opis = "!------! UWAGA: " & KomunikatInfo.OpisBledu
            Catch
                wynik_lokalny = -200
                Opis = "Nie rozpoznany błąd API XLOpisBledu"
            End Try
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 999 Then
            Opis = "XLOpisBledu: Nieokreślony błąd API XL"
            Select Case wynik_lokalny
                Case 2
                    Opis = "XLOpisBledu: UWAGA: ustalono wybór z listy, a brak ustawienia trybu selekcji"
                Case 3
                    Opis = "XLOpisBledu: UWAGA: błąd otwarcia tabeli"
                Case 4
                    Opis = "XLOpisBledu: UWAGA: nie znaleziono rekordu o podanym GIDzie"
                Case 5
                    Opis = "XLOpisBledu: UWAGA: ustalono wybór elementu z listy a brak procedury listy dla takiego typu dokumentu"
                Case 6
                    Opis = "XLOpisBledu: UWAGA: ustalono wybór grupy z listy, a brak procedury listy dla takiego typu dokumentu"
                Case 7
                    Opis = "XLOpisBledu: UWAGA: ustalono podgląd elementów listy, a brak procedury listy dla takiego typu dokumentu"
                Case 8
                    Opis = "XLOpisBledu: UWAGA: nieobsługiwany GIDTyp"
                Case Else
                    Opis = "XLOpisBledu: UWAGA: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 998 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny
                Case -1
                    Opis = "UWAGA: API nie zostało aktywowane bądź błąd wersji"
                Case 1
                    Opis = "UWAGA: Niepoprawny zakres"
                Case 2
                    Opis = "UWAGA: Wystąpił niezidentyfikowany błąd, kod EAN nie został wygenerowany"
                Case Else
                    Opis = "UWAGA: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 997 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny
                Case -1
                    Opis = "UWAGA: brak sesji"
                Case 2
                    Opis = "UWAGA: błąd przy zakładaniu logout"
                Case 3
                    Opis = "UWAGA: nie znaleziono obiektu"
                Case 4
                    Opis = "UWAGA: nie znalezniono klasy atrybutu"
                Case 5
                    Opis = "UWAGA: klasa nieprzypisana do definicji obiektu"
                Case 6
                    Opis = "UWAGA: atrybut juz istnieje w kolejce"
                Case 7
                    Opis = "UWAGA: błąd ADO Connection"
                Case 8
                    Opis = "UWAGA: błąd ADO"
                Case 9
                    Opis = "UWAGA: brak zdefiniowanego obiektu"
                Case Else
                    Opis = "UWAGA: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 996 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny
                Case -1
                    Opis = "UWAGA: API nie zostało aktywowane bądź błąd wersji"
                Case 2
                    Opis = "UWAGA: Wystąpił błąd przy próbie zablokowania tabel dla wykonania transakcji"
                Case 11
                    Opis = "UWAGA: nie znaleziono towaru"
                Case 12
                    Opis = "UWAGA: Nie podano towaru"
                Case 106
                    Opis = "UWAGA: Wystąpił błąd DeadLock"
                Case 160
                    Opis = "UWAGA: Nie znaleziono podanej dostawy"
                Case 178
                    Opis = "UWAGA: Partia o takich parametrach nie istnieje"
                Case 210
                    Opis = "UWAGA: Nie znaleziono podanego identyfikatora partii"
                Case Else
                    Opis = "UWAGA: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 995 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny
                Case -1
                    Opis = "UWAGA: API nie zostało aktywowane bądź błąd wersji"
                Case 1
                    Opis = "UWAGA: taki dokument jest już na liście (błąd zwracany przy akcji dodawania)"
                Case 30
                    Opis = "UWAGA: nie znaleziono dokumentu na liście"
                Case Else
                    Opis = "UWAGA: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 994 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny
                Case -1
                    Opis = "BŁĄD: API nie zostało aktywowane bądź błąd wersji"
                Case 101
                    Opis = "BŁĄD: Niepoprawny dziennik księgowań"
                Case 102
                    Opis = "BŁĄD: Niepoprawny bufor księgowań"
                Case 103
                    Opis = "BŁĄD: Kwota = 0"
                Case 104
                    Opis = "BŁĄD: Brak opisu"
                Case 105
                    Opis = "BŁĄD: Dodawanie dekretu składowego bez otwarcia dekretu zbiorczego"
                Case 1002
                    Opis = "BŁĄD: Otwarty poprzedni dekret lub zamknięty modyfikowany dekret"
                Case 1031
                    Opis = "BŁĄD: Uruchomienie tej operacji nie jest możliwe ze względu na brak dostępu do modułu, problem z połączeniem lub niezgodność danych w kluczu ze stanem faktycznym."
                Case 8001
                    Opis = "BŁĄD: Niepoprawne konto księgowań"
                Case 8005
                    Opis = "BŁĄD: Bieżący okres obrachunkowy jest zamknięty do x.  " & vbCrLf & "                             Próbujesz księgować lub kasować księgowanie z datą y."
                Case 8006
                    Opis = "BŁĄD: Data nie mieści się w żadnym z zadeklarowanych okresów obrachunkowych. Załóż okres i powtórz operację"
                Case 8008
                    Opis = "BŁĄD: Zła data . Załóż nowy dekret księgowy. Błąd ten wyświetla się zawsze kiedy data nie mieści się w okresie obrachunkowym"
                Case 8046
                    Opis = "BŁĄD: Nie można księgować na to samo konto"
                Case 8190
                    Opis = "BŁĄD: Dokonywanie zapisu księgowego bez podania żadnego z kont"
                Case Else
                    Opis = "UWAGA: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 993 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny
                Case -1
                    Opis = "BŁĄD: API nie zostało aktywowane bądź błąd wersji"
                Case 101
                    Opis = "BŁĄD: Niepoprawny dziennik księgowań"
                Case 102
                    Opis = "BŁĄD: Niepoprawny bufor księgowań"
                Case 103
                    Opis = "BŁĄD: Kwota = 0"
                Case 104
                    Opis = "BŁĄD: Brak opisu"
                Case 105
                    Opis = "BŁĄD: Dodawanie dekretu składowego bez otwarcia dekretu zbiorczego"
                Case 1002
                    Opis = "BŁĄD: Otwarty poprzedni dekret lub zamknięty modyfikowany dekret"
                Case 8001
                    Opis = "BŁĄD: Niepoprawne konto księgowań"
                Case 8003
                    Opis = "BŁĄD: Konto posiada analitykę"
                Case 8006
                    Opis = "BŁĄD: Data nie mieści się w żadnym z zadeklarowanych okresów obrachunkowych. Załóż okres i powtórz operację"
                Case 8008
                    Opis = "BŁĄD: Zła data . Załóż nowy dekret księgowy. Błąd ten wyświetla się zawsze kiedy data nie mieści się w okresie obrachunkowym"
                Case 8046
                    Opis = "BŁĄD: Nie można księgować na to samo konto"
                Case 8190
                    Opis = "BŁĄD: Dokonywanie zapisu księgowego bez podania żadnego z kont"
                Case Else
                    Opis = "UWAGA: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 992 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny
                Case -1
                    Opis = "BŁĄD: API nie zostało aktywowane bądź błąd wersji"
                Case 101
                    Opis = "BŁĄD: Niepoprawny dziennik księgowań"
                Case 102
                    Opis = "BŁĄD: Niepoprawny bufor księgowań"
                Case 103
                    Opis = "BŁĄD: Kwota = 0"
                Case 104
                    Opis = "BŁĄD: Brak opisu"
                Case 105
                    Opis = "BŁĄD: Dodawanie dekretu składowego bez otwarcia dekretu zbiorczego"
                Case 8001
                    Opis = "BŁĄD: Niepoprawne konto księgowań"
                Case 8006
                    Opis = "BŁĄD: Data nie mieści się w żadnym z zadeklarowanych okresów obrachunkowych. Załóż okres i powtórz operację"
                Case 8008
                    Opis = "BŁĄD: Zła data . Załóż nowy dekret księgowy. Błąd ten wyświetla się zawsze kiedy data nie mieści się w okresie obrachunkowym"
                Case 8046
                    Opis = "BŁĄD: Nie można księgować na to samo konto"
                Case 8190
                    Opis = "BŁĄD: Dokonywanie zapisu księgowego bez podania żadnego z kont"
                Case Else
                    Opis = "UWAGA: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 990 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny
                Case -1
                    Opis = "BŁĄD: API nie zostało aktywowane bądź błąd wersji"
                Case 101
                    Opis = "BŁĄD: Niepoprawny dziennik księgowań"
                Case 102
                    Opis = "BŁĄD: Niepoprawny bufor księgowań"
                Case 103
                    Opis = "BŁĄD: Kwota = 0"
                Case 104
                    Opis = "BŁĄD: Brak opisu"
                Case 105
                    Opis = "BŁĄD: Dodawanie dekretu składowego bez otwarcia dekretu zbiorczego"
                Case 1002
                    Opis = "BŁĄD: Otwarty poprzedni dekret lub zamknięty modyfikowany dekret"
                Case 8001
                    Opis = "BŁĄD: Niepoprawne konto księgowań"
                Case 8003
                    Opis = "BŁĄD: Konto posiada analitykę"
                Case 8006
                    Opis = "BŁĄD: Data nie mieści się w żadnym z zadeklarowanych okresów obrachunkowych. Załóż okres i powtórz operację"
                Case 8008
                    Opis = "BŁĄD: Zła data . Załóż nowy dekret księgowy. Błąd ten wyświetla się zawsze kiedy data nie mieści się w okresie obrachunkowym"
                Case 8046
                    Opis = "BŁĄD: Nie można księgować na to samo konto"
                Case 8190
                    Opis = "BŁĄD: Dokonywanie zapisu księgowego bez podania żadnego z kont"
                Case Else
                    Opis = "BŁĄD: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 989 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny     ' wartości funckji zwrotnych
                Case -3
                    Opis = "BŁĄD: brak GIDTypu noty"
                Case -2
                    Opis = "BŁĄD: błąd zakładania transakcji"
                Case -1
                    Opis = "BŁĄD: niewłaściwy parametr SesjaID"
                Case 1
                    Opis = "BŁĄD: błąd dodawania/aktualizacji/kasowania nagłówka;"
                Case 2
                    Opis = "BŁĄD: błędny numer noty (XLNotaInfo.Numer już istnieje w ramach serii/miesiąca);"
                Case 3
                    Opis = "BŁĄD: brak definicji noty"
                Case 4
                    Opis = "BŁĄD: brak podmiotu (kontrahenta lub pracownika);"
                Case 5
                    Opis = "BŁĄD: Nie znaleziono podanej waluty"
                Case 6
                    Opis = "BŁĄD: brak płatnika"
                Case 7
                    Opis = "BŁĄD: nota nie posiada treści"
                Case 8
                    Opis = "BŁĄD: brak praw do używania tego modułu"
                Case 9
                    Opis = "BŁĄD: seria nie istnieje w systemie"
                Case 8001
                    Opis = "BŁĄD: Niepoprawne konto księgowań lub konto nie znajduje się w bieżącym okresie"
                Case 8046
                    Opis = "BŁĄD: Nie można księgować na to samo konto lub oba konta puste"
                Case 8047
                    Opis = "BŁĄD: po obu stronach pozycji noty konta rozrachunkowe"
                Case Else
                    Opis = "BŁĄD: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow


        ElseIf wynik_lokalny <> 0 And Funkcja = 988 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny     ' wartości funckji zwrotnych
                Case -2
                    Opis = "BŁĄD: błąd zakładania transakcji"
                Case -1
                    Opis = "BŁĄD: niewłaściwy parametr SesjaID"
                Case 3
                    Opis = "BŁĄD: brak definicji noty"
                Case 5
                    Opis = "BŁĄD: brak noty o podanym ID"
                Case 7
                    Opis = "BŁĄD: pozycja noty nie posiada opisu"
                Case 8
                    Opis = "BŁĄD: brak symbolu kwoty"
                Case 9
                    Opis = "BŁĄD: błąd dodawania pozycji noty"
                Case 10
                    Opis = "BŁĄD: błąd synchronizacji konta walutowego"
                Case 8001
                    Opis = "BŁĄD: Niepoprawne konto księgowań lub konto nie znajduje się w bieżącym okresie"
                Case 8046
                    Opis = "BŁĄD: Nie można księgować na to samo konto lub oba konta puste"
                Case 8047
                    Opis = "BŁĄD: z uwagi na płatności,  wygenerowanie noty nie jest możliwe.  W ramach zapisu wprowadzono dekrety dwustronne, zawierające po obydwu stronach konta rozrachunkowe"
                Case Else
                    Opis = "BŁĄD: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 987 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny     ' wartości funckji zwrotnych
                Case -2
                    Opis = "BŁĄD: błąd zakładania transakcji"
                Case -1
                    Opis = "BŁĄD: niewłaściwy parametr SesjaID"
                Case 1
                    Opis = "BŁĄD: błąd dodawania/aktualizacji/kasowania nagłówka"
                Case 2
                    Opis = "BŁĄD: błędny numer noty (XLNotaInfo.Numer już istnieje w ramach serii/miesiąca);"
                Case 3
                    Opis = "BŁĄD: brak definicji noty"
                Case 5
                    Opis = "BŁĄD: brak noty o podanym ID"
                Case 6
                    Opis = "BŁĄD: nota niezgodna z definicją (przychodowa/rozchodowa, podmiot);"
                Case 7
                    Opis = "BŁĄD: nie udało się wygenerowanie płatności;"
                Case Else
                    Opis = "BŁĄD: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow

        ElseIf wynik_lokalny <> 0 And Funkcja = 986 Then
            Opis = "Nieokreślony błąd API XL"

            Select Case wynik_lokalny     ' wartości funckji zwrotnych
                Case -2
                    Opis = "BŁĄD: błąd zakładania transakcji"
                Case -1
                    Opis = "BŁĄD: niewłaściwy parametr SesjaID"
                Case 1
                    Opis = "BŁĄD: błąd dodawania/aktualizacji/kasowania nagłówka"
                Case 5
                    Opis = "BŁĄD: brak noty o podanym ID"
                Case Else
                    Opis = "BŁĄD: Nieznany błąd"
            End Select
            MainFrm.listuj(Opis)
            Ilosc_Bledow = Ilosc_Bledow + 1
            OpisBledu = Ilosc_Bledow
        End If
        Return OpisBledu
    End Function

    ''' <summary>
    ''' Looks up the printable number of the document identified by the four GID parts and returns
    ''' it with trailing spaces removed, or an empty string on any failure. Every failure is logged;
    ''' for -200 the Catch text is kept because the last ElseIf skips it, while -1, 1 and 2 get
    ''' specific texts and other codes a generic one with the number.
    ''' </summary>
    Public Function NumerDokumentu(ByVal GIDTyp As Integer, ByVal GIDFirma As Integer, ByVal GIDNumer As Integer, ByVal GIDLp As Integer) As String
        Dim NumerDokumentuInfo As New XLNumerDokumentuInfo_20241
        Dim Numer As String

        NumerDokumentuInfo.Wersja = Wersja
        NumerDokumentuInfo.GIDTyp = GIDTyp
        NumerDokumentuInfo.GIDFirma = GIDFirma
        NumerDokumentuInfo.GIDNumer = GIDNumer
        NumerDokumentuInfo.GIDLp = GIDLp
        Try
            wynikXL = XLPobierzNumerDokumentu(NumerDokumentuInfo)
        Catch EX As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLPobierzNumerDokumentu"
        End Try

        NumerDokumentu = ""
        Numer = ""

        If wynikXL = 0 Then
            Numer = NumerDokumentuInfo.NumerDokumentu
        Else
            If wynikXL = -1 Then
                Komunikat = "XLPobierzNumerDokumentu: nieaktywna sesja API lub nieprawidłowy numer wersji"

            ElseIf wynikXL = 1 Then
                Komunikat = "XLPobierzNumerDokumentu: nie znaleziono dokumentu"

            ElseIf wynikXL = 2 Then
                Komunikat = "XLPobierzNumerDokumentu: podano nieobsługiwany GIDTyp"

            ElseIf wynikXL <> -200 Then
                Komunikat = "XLPobierzNumerDokumentu: nieokreślony błąd = " & wynikXL
            End If
            MainFrm.listuj(Komunikat)
        End If
        NumerDokumentu = RTrim(Numer)
    End Function

    ''' <summary>
    ''' Asks the API to take a licence and returns True only when Stan comes back as 1; Stan 3 and 4
    ''' are logged as text and still return False. The call is qualified as
    ''' cdn_api.cdn_api.XLSprawdzLicencje because inside this function its own name would resolve to
    ''' the function itself.
    ''' </summary>
    Public Function XLSprawdzLicencje() As Boolean
        Dim XLLicencjaInfo As New XLLicencjaInfo_20241
        XLLicencjaInfo.Wersja = Wersja
        XLLicencjaInfo.Licencja = 1
        XLLicencjaInfo.Odswiez = 1
        ' Stan starts at 0, so a call that leaves it unset counts as a failure.
        XLLicencjaInfo.Stan = 0
        wynikXL = 0
        XLSprawdzLicencje = False
        Try
            wynikXL = cdn_api.cdn_api.XLSprawdzLicencje(XLLicencjaInfo)
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLSprawdzLicencje"
        End Try
        ' Success is decided by Stan alone, not by wynikXL.
        If XLLicencjaInfo.Stan = 1 Then '= 1 - odpowiedź true, licencja została pobrana
            XLSprawdzLicencje = True
        Else
            ' Fallback text; it stays when wynikXL is 0 but Stan has no case, or when wynikXL is
            ' anything other than 0, -1 and 1, so -200 after an exception logs 'Błąd API
            ' XLSprawdzLicencje = -200'.
            Komunikat = "Błąd API XLSprawdzLicencje = " & wynikXL

            If wynikXL = 0 Then
                Select Case XLLicencjaInfo.Stan
                    Case 0 '= 0 - odpowiedź false, nie pobrano licencji
                        Komunikat = "XLSprawdzLicencje: nie pobrano licencji"

                    Case 2 '= 2 - odpowiedź false, nie pobrano licencji - błąd pobrania licencji bądź ilość licencji wyczerpana
                        Komunikat = "XLSprawdzLicencje: nie pobrano licencji - błąd pobrania licencji bądź ilość licencji wyczerpana"

                    Case 3 '= 3 - odpowiedź true, licencja przeterminowana
                        Komunikat = "XLSprawdzLicencje: licencja przeterminowana"

                    Case 4 '= 4 - odpowiedź true, licencja promocyjna
                        Komunikat = "XLSprawdzLicencje: licencja promocyjna"
                End Select
            ElseIf wynikXL = -1 Then
                Komunikat = "XLSprawdzLicencje: Sesja API nieaktywna lub nieprawidłowy numer"   'sesja niezainicjalizowana
            ElseIf wynikXL = 1 Then
                Komunikat = "XLSprawdzLicencje: błąd klucza sprzętowego"
            End If
            MainFrm.listuj(Komunikat)
        End If
    End Function

#Region "Funkcje ksiegowe XL"

    ''' <summary>
    ''' Adds a single accounting entry in the current session from a structure with only its version
    ''' set, and reports the result under table 990.
    ''' </summary>
    Public Sub XLDodajDekretPoj()
        Dim DekretInfo As New XLDekretInfo_20241
        Dim wynik_lokalny As Integer

        With DekretInfo
            .Wersja = Wersja
        End With
        wynikXL = 0
        Try
            wynikXL = XLDodajDekretPojedynczy(Sesja, DekretInfo)
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLDodajDekretPojedynczy"
        End Try
        wynik_lokalny = OpisBledu(990, wynikXL, 0)
    End Sub

    ''' <summary>
    ''' Sends the caller's collective entry with mode 2, overriding any mode the caller set, and
    ''' reports under table 994.
    ''' </summary>
    Public Sub XLDodajDekretZb(ByVal DekretZbiorczyInfo As XLDekretZbiorczyInfo_20241)
        Dim wynik_lokalny As Integer

        With DekretZbiorczyInfo
            .Wersja = Wersja
            .Tryb = 2 '  Dodawanie pojedynczego dekretu + Otwarcie nowego dekretu zbiorczego
        End With

        wynikXL = 0
        Try
            wynikXL = XLDodajDekretZbiorczy(Sesja, DekretZbiorczyInfo)
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLDodajDekretZbiorczy"
        End Try
        wynik_lokalny = OpisBledu(994, wynikXL, 0)
    End Sub

    ''' <summary>
    ''' Adds a component entry with mode 2 and reports under table 993, whose code 105 covers adding
    ''' a component without an open collective entry, so XLDodajDekretZb comes first.
    ''' </summary>
    Public Sub XLDodajDekretSkl(ByVal DekretSkladowyInfo As XLDekretInfo_20241)
        Dim wynik_lokalny As Integer

        With DekretSkladowyInfo
            .Wersja = Wersja
            .Tryb = 2
        End With

        wynikXL = 0
        Try
            wynikXL = XLDodajDekretSkladowy(Sesja, DekretSkladowyInfo)
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLDodajDekretSkładowy"
        End Try
        wynik_lokalny = OpisBledu(993, wynikXL, 0)
    End Sub

    ''' <summary>
    ''' Closes the collective entry with mode 2; results use table 992.
    ''' </summary>
    Public Sub XLZamknijDekretZb(ByVal ZamknijDekretZbiorczyInfo As XLDekretZbiorczyInfo_20241)
        Dim wynik_lokalny As Integer

        With ZamknijDekretZbiorczyInfo
            .Wersja = Wersja
            .Tryb = 2 ' Modyfikowanie/kasowanie pojedynczego dekretu + Zamykanie bieżącego dekretu zbiorczego
        End With

        wynikXL = 0
        Try
            wynikXL = XLZamknijDekretZbiorczy(Sesja, ZamknijDekretZbiorczyInfo)
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLZamknijDekretZbiorczy"
        End Try
        wynik_lokalny = OpisBledu(992, wynikXL, 0)
    End Sub

    ''' <summary>
    ''' Sums the collective entry with mode 2; results use table 992, the same as closing.
    ''' </summary>
    Public Sub XLSumujDekretZb(ByVal SumujDekretZbiorczyInfo As XLDekretZbiorczyInfo_20241)
        Dim wynik_lokalny As Integer

        With SumujDekretZbiorczyInfo
            .Wersja = Wersja
            .Tryb = 2 ' Modyfikowanie/kasowanie pojedynczego dekretu + Sumowanie bieżącego dekretu zbiorczego
        End With

        wynikXL = 0
        Try
            wynikXL = XLSumujDekretZbiorczy(Sesja, SumujDekretZbiorczyInfo)
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLSumujDekretZbiorczy"
        End Try
        wynik_lokalny = OpisBledu(992, wynikXL, 0)
    End Sub

    ''' <summary>
    ''' Deletes an entry with mode 2, also reporting under table 992.
    ''' </summary>
    Public Sub XLKasujDekretzb(ByVal KasujDekretInfo As XLDekretInfo_20241)
        Dim wynik_lokalny As Integer

        With KasujDekretInfo
            .Wersja = Wersja
            .Tryb = 2
        End With

        wynikXL = 0
        Try
            wynikXL = XLKasujDekret(Sesja, KasujDekretInfo)
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLKasujDekret"
        End Try
        wynik_lokalny = OpisBledu(992, wynikXL, 0)
    End Sub

#End Region

#Region "Moduł Noty"
    ''' <summary>
    ''' Creates a note header in the current session and keeps its id in NotaID for the item and
    ''' close calls. Mode 2 and GIDTyp 4145 overwrite whatever the caller set; the result uses table
    ''' 989.
    ''' </summary>
    Public Sub XLDodajNoteMem(ByVal NotaInfo As XLNotaInfo_20241)
        ' Cleared first so no earlier note's id survives; after a normal return NotaID takes
        ' IDNoty's value whatever the result, and stays 0 on an exception.
        NotaID = 0

        Dim wynik_lokalny As Integer
        Dim IDNoty As Integer

        With NotaInfo
            .Wersja = Wersja
            .Tryb = 2
            .GIDTyp = 4145
        End With

        wynikXL = 0
        Try
            wynikXL = XLDodajNote(Sesja, IDNoty, NotaInfo)
            NotaID = IDNoty
        Catch ex As Exception
            wynikXL = -200
            NotaID = 0
            Komunikat = "Nie rozpoznany błąd API XLDodajNote"
        End Try
        wynik_lokalny = OpisBledu(989, wynikXL, 0)
    End Sub

    ''' <summary>
    ''' Adds one item to the note in NotaID, so XLDodajNoteMem must have run first; results use
    ''' table 988, whose code 5 means no note with the given id.
    ''' </summary>
    Public Sub XLDodajPozycjeNotyMem(ByVal PozycjaNotyInfo As XLPozycjaNotyInfo_20241)
        Dim wynik_lokalny As Integer

        With PozycjaNotyInfo
            .Wersja = Wersja
            .Tryb = 2 '     Dodawanie pojedynczej pozycji zamkniętej noty + Ponowne przeliczenie pozycji i wartości noty rozchodowej
        End With

        wynikXL = 0
        Try
            wynikXL = XLDodajPozycjeNoty(Sesja, NotaID, PozycjaNotyInfo)
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLDodajPozycjeNoty"
        End Try
        wynik_lokalny = OpisBledu(988, wynikXL, 0)
    End Sub

    ''' <summary>
    ''' Closes the note in NotaID and clears NotaID once the call returns, whatever the result; on
    ''' an exception NotaID is kept. Results use table 987.
    ''' </summary>
    Public Sub XLZamknijNoteMem(ByVal NotaInfo As XLNotaInfo_20241)
        Dim wynik_lokalny As Integer

        With NotaInfo
            .Wersja = Wersja
            .Tryb = 2 '     Modyfikowanie/kasowanie pojedynczej pozycji zamkniętej noty + Ponowne przeliczenie pozycji i wartości noty
        End With

        wynikXL = 0
        Try
            wynikXL = XLZamknijNote(Sesja, NotaID, NotaInfo)
            NotaID = 0
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLZamknijNote"
        End Try
        wynik_lokalny = OpisBledu(987, wynikXL, 0)
    End Sub

    ''' <summary>
    ''' Deletes the note in NotaID and clears NotaID the same way as XLZamknijNoteMem; results use
    ''' table 986.
    ''' </summary>
    Public Sub XLKasujNoteMem(ByVal NotaInfo As XLNotaInfo_20241)
        Dim wynik_lokalny As Integer

        With NotaInfo
            .Wersja = Wersja
            .Tryb = 2 '    Modyfikowanie/kasowanie pojedynczej pozycji zamkniętej noty + Ponowne przeliczenie pozycji i wartości noty
        End With

        wynikXL = 0
        Try
            wynikXL = XLKasujNote(Sesja, NotaID, NotaInfo)
            NotaID = 0
        Catch ex As Exception
            wynikXL = -200
            Komunikat = "Nie rozpoznany błąd API XLKasujNote"
        End Try
        wynik_lokalny = OpisBledu(986, wynikXL, 0)
    End Sub

#End Region

End Module

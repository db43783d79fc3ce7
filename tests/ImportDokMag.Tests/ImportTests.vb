''' <summary>J12: "Importuj" of the main window books the listed documents in XL, with both stand-ins.</summary>
Public Class ImportTests
    Inherits TestOkna

    ''' <summary>
    ''' Each test creates its own server, so it can change the data before start; Dispose stops it.
    ''' </summary>
    Private Serwer As SerwerTestowy

    Public Overrides Sub Dispose()
        Serwer.Dispose()
        ' Reload discards in-memory setting changes such as the emptied XL_Baza, so they do not
        ' reach the next test.
        Global.ImportDokMag.My.MySettings.Default.Reload()
        MyBase.Dispose()
    End Sub

    Private Sub Importuj_listopad()
        Okno.nudRok.Value = 2026
        Okno.nudMiesiac.Value = 11
        ' Importing runs first. The listing after it logs how many documents are still unimported.
        Okno.btnImportuj.PerformClick()
        Okno.btnPokaz.PerformClick()
    End Sub

    <Fact>
    Public Sub Importuj_ksieguje_kazdy_dokument_z_jego_dekretami()
        Serwer = New SerwerTestowy
        Importuj_listopad()
        Assert.Equal({"Zalogowano", "WZ-101/11/26: zaksięgowano dekretów 2 z 2", "PZ-57/11/26: zaksięgowano dekretów 3 z 3",
                      "RW-12/11/26: zaksięgowano dekretów 2 z 2", "MM-8/11/26: zaksięgowano dekretów 2 z 2",
                      "WZ-118/11/26: zaksięgowano dekretów 2 z 2", "Dokumentów do importu: 0"}, Log())
        ' Importuj logs out of XL when it finishes.
        Assert.False(Zalogowany)
    End Sub

    <Fact>
    Public Sub Dekret_bez_konta_jest_logowany_a_pozostale_ksiegowane()
        ' Removes both account attributes from the first decree of the first document. That decree
        ' is refused while its second decree and all other documents are still booked.
        Serwer = New SerwerTestowy(Sub(Dane)
                                       Dim Dekret As XElement = Dane.Root.Elements("Dokument").First.Elements("Dekret").First
                                       Dekret.Attribute("KontoDebet").Remove()
                                       Dekret.Attribute("KontoCredit").Remove()
                                   End Sub)
        Importuj_listopad()
        Assert.Equal({"Zalogowano", "BŁĄD: Dokonywanie zapisu księgowego bez podania żadnego z kont", "WZ-101/11/26: zaksięgowano dekretów 1 z 2",
                      "PZ-57/11/26: zaksięgowano dekretów 3 z 3"}, Log().Take(4))
        Assert.Equal("Dokumentów do importu: 0", Log().Last)
    End Sub

    <Fact>
    Public Sub Odrzucone_logowanie_nie_ksieguje_niczego()
        Serwer = New SerwerTestowy
        ' An empty database name makes the login fail, so nothing is booked and all five documents
        ' remain to import.
        Global.ImportDokMag.My.MySettings.Default("XL_Baza") = ""
        Importuj_listopad()
        Assert.Equal({"XLLogin: Nie podano nazwy bazy danych", "Dokumentów do importu: 5"}, Log())
    End Sub
End Class

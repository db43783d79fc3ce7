''' <summary>J9-J11 and "Pokaż": the TableAdapters and the main window against the SQL Server stand-in.</summary>
Public Class DaneTests
    Inherits TestOkna

    ''' <summary>
    ''' A new server is started for each test instance from the sample data file, so rows marked as
    ''' imported by one test are back to unimported in the next; Dispose stops it.
    ''' </summary>
    Private ReadOnly Serwer As New SerwerTestowy
    Private ReadOnly Dane As New DsMain
    Private ReadOnly Src As New DsMainTableAdapters.Tamy_ImpDM_Src

    ''' <summary>
    ''' The server is stopped before the base class logs out of XL and drops the window.
    ''' </summary>
    Public Overrides Sub Dispose()
        Serwer.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Fills Tbmy_ImpDM_Src for the year 2026 and the given month, then returns the Dokument column
    ''' in the order the adapter gave the rows. SP, ZAK, WEW and RM are 1/0 switches for document
    ''' groups. Konto is a comma-separated account list, where Nothing means no account filter.
    ''' Import=1 marks the returned documents as imported.
    ''' </summary>
    Private Function Dokumenty(ByVal SP As Integer, ByVal ZAK As Integer, ByVal WEW As Integer, ByVal RM As Integer, ByVal Miesiac As Integer,
                               ByVal Konto As String, Optional ByVal Import As Integer = 0) As String()
        Src.Fill(Dane.Tbmy_ImpDM_Src, SP, ZAK, WEW, RM, 2026, Miesiac, Konto, Import)
        Return Dane.Tbmy_ImpDM_Src.Select(Function(d) d.Dokument).ToArray
    End Function

    <Fact>
    Public Sub Lista_dokumentow_filtrowana_typem_okresem_i_kontami()
        Assert.Equal({"WZ-101/11/26", "PZ-57/11/26", "RW-12/11/26", "MM-8/11/26", "WZ-118/11/26"}, Dokumenty(1, 1, 1, 1, 11, Nothing))
        Assert.Equal({"PZ-61/12/26", "WZ-130/12/26", "PW-4/12/26"}, Dokumenty(1, 1, 1, 1, 12, Nothing))
        ' With only SP on, only the WZ documents remain. ZAK with RM gives PZ and MM, and WEW
        ' alone gives RW.
        Assert.Equal({"WZ-101/11/26", "WZ-118/11/26"}, Dokumenty(1, 0, 0, 0, 11, Nothing))
        Assert.Equal({"PZ-57/11/26", "MM-8/11/26"}, Dokumenty(0, 1, 0, 1, 11, Nothing))
        Assert.Equal({"RW-12/11/26"}, Dokumenty(0, 0, 1, 0, 11, Nothing))
        ' The account list is accepted with or without spaces after the commas, and it narrows
        ' November from five documents to three.
        Assert.Equal({"RW-12/11/26", "MM-8/11/26", "WZ-118/11/26"}, Dokumenty(1, 1, 1, 1, 11, "501, 330-05,601"))
        ' Index 2 is the third row of the last Fill, RW-12/11/26, so Lp is 3. RokMiesiac packs the
        ' year and month as 2026*100+11 = 202611.
        Dim Wiersz As DsMain.Tbmy_ImpDM_SrcRow = Dane.Tbmy_ImpDM_Src(2)
        Assert.Equal({3L, 202611L, 5005L}, {Wiersz.Lp, Wiersz.RokMiesiac, Wiersz.Dekret})
        Assert.Equal(New Date(2026, 11, 28), Wiersz.DataOper)
        Assert.Equal(3915.9D, Wiersz.SumaDT)
        ' DataImportu stays null because every Fill here passed Import=0.
        Assert.True(Wiersz.IsDataImportuNull)
        ' GetData returns a new table and leaves Dane alone; with only SP on, November has two
        ' rows.
        Assert.Equal(2, Src.GetData(1, 0, 0, 0, 2026, 11, Nothing, 0).Count)
    End Sub

    <Fact>
    Public Sub Import_1_oznacza_zwrocone_dokumenty_jako_zaimportowane()
        ' The rows come back even while they are being marked. Afterwards the full query no longer
        ' lists WZ-101 and WZ-118.
        Assert.Equal({"WZ-101/11/26", "WZ-118/11/26"}, Dokumenty(1, 0, 0, 0, 11, Nothing, 1))
        Assert.Equal({"PZ-57/11/26", "RW-12/11/26", "MM-8/11/26"}, Dokumenty(1, 1, 1, 1, 11, Nothing))
    End Sub

    <Fact>
    Public Sub Dekrety_dokumentu()
        Dim Dekr As New DsMainTableAdapters.Tamy_ImpDM_Dekr
        ' Fill returns the row count. Dekret 5002 is the decree number of PZ-57/11/26, whose three
        ' decree rows name it in DokZr.
        Assert.Equal(3, Dekr.Fill(Dane.Tbmy_ImpDM_Dekr, 5002))
        Dim Wiersz As DsMain.Tbmy_ImpDM_DekrRow = Dane.Tbmy_ImpDM_Dekr(1)
        Assert.Equal({"310-09", "300-01", "PZ57-2", "PZ-57/11/26"}, {Wiersz.KontoDebet, Wiersz.KontoCredit, Wiersz.Identyfikator, Wiersz.DokZr})
        Assert.Equal(190D, Wiersz.Kwota)
        ' Data is a day count from 1800-12-28, and DataDokumentu is one day earlier.
        Assert.Equal((New Date(2026, 11, 6) - New Date(1800, 12, 28)).Days, Wiersz.Data)
        Assert.Equal(Wiersz.Data - 1, Wiersz.DataDokumentu)
        ' An unknown decree number yields an empty table, not an error.
        Assert.Empty(Dekr.GetData(1))
    End Sub

    <Fact>
    Public Sub DsMain_przechodzi_przez_XML_i_Clone()
        ' All three tables get rows, so the XML carries each of them.
        Dokumenty(1, 1, 1, 1, 11, Nothing)
        Call New DsMainTableAdapters.Tamy_ImpDM_Dekr().Fill(Dane.Tbmy_ImpDM_Dekr, 5001)
        Dane.Tbmy_ImpDM_Konta.AddTbmy_ImpDM_KontaRow("731")
        Dim Xml As New IO.MemoryStream
        ' WriteSchema embeds the schema, so ReadXml into a fresh DsMain keeps the column types and
        ' the Lp key.
        Dane.WriteXml(Xml, XmlWriteMode.WriteSchema)
        Xml.Position = 0
        Dim Odczyt As New DsMain
        Odczyt.ReadXml(Xml)
        Assert.Equal(Dane.Tbmy_ImpDM_Src.Select(Function(d) d.Dokument), Odczyt.Tbmy_ImpDM_Src.Select(Function(d) d.Dokument))
        ' Row index 4 holds Lp 5. FindByLp looks it up by that key rather than by position.
        Assert.Equal(Dane.Tbmy_ImpDM_Src(4).SumaCT, Odczyt.Tbmy_ImpDM_Src.FindByLp(5).SumaCT)
        Assert.Equal(Dane.Tbmy_ImpDM_Dekr(1).Data, Odczyt.Tbmy_ImpDM_Dekr(1).Data)
        Assert.Equal("731", Odczyt.Tbmy_ImpDM_Konta(0).Konto)
        ' Clone copies the schema with its typed columns but no rows.
        Dim Kopia As DsMain = CType(Dane.Clone, DsMain)
        Assert.Equal(0, Kopia.Tbmy_ImpDM_Src.Count)
        Assert.Equal(Dane.Tbmy_ImpDM_Src.Columns.Count, Kopia.Tbmy_ImpDM_Src.Columns.Count)
        Assert.NotNull(Kopia.Tbmy_ImpDM_Src.DokumentColumn)
    End Sub

    <Fact>
    Public Sub Pokaz_listuje_dokumenty_okresu_typow_i_kont_z_okna()
        Okno.nudRok.Value = 2026
        Okno.nudMiesiac.Value = 11
        ' With ZAK cleared, the two account rows in dgvKonta become the filter: 731 and 330-05
        ' leave WZ-101, MM-8 and WZ-118.
        Okno.chkZAK.Checked = False
        Okno.dgvKonta.Rows.Add("731")
        Okno.dgvKonta.Rows.Add("330-05")
        Okno.btnPokaz.PerformClick()
        Assert.Equal({"WZ-101/11/26", "MM-8/11/26", "WZ-118/11/26"}, Okno.DsMain.Tbmy_ImpDM_Src.Select(Function(d) d.Dokument))
        Assert.Equal(3, Okno.dgvDokumenty.Rows.Count)
        ' The window's last log line after a listing is the count of listed documents.
        Assert.Equal("Dokumentów do importu: 3", Log().Last)
    End Sub

    <Fact>
    Public Sub Blad_bazy_danych_trafia_do_logu()
        ' Stopping the server first makes the query fail. The window catches the database error
        ' and logs it with this prefix instead of throwing.
        Serwer.Dispose()
        Okno.btnPokaz.PerformClick()
        Assert.StartsWith("Błąd bazy danych: ", Log().Last)
    End Sub
End Class

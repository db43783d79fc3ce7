''' <summary>
''' The main window: the period, the document types and the accounts to filter by, the documents
''' of the source database ("Pokaż"), their import into XL ("Importuj") and the log.
''' </summary>
Public Class MainFrm

    ''' <summary>Adds a line to the log. FunkcjeXL writes every message here.</summary>
    Public Sub listuj(ByVal tekst As String)
        lstLog.Items.Add(tekst)
        lstLog.TopIndex = lstLog.Items.Count - 1
    End Sub

    Private Sub MainFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        nudRok.Value = Today.Year
        nudMiesiac.Value = Today.Month
    End Sub

    Private Function Flaga(ByVal pole As CheckBox) As Integer
        Return If(pole.Checked, 1, 0)
    End Function

    ''' <summary>The accounts of the Konta grid joined with ",", Nothing when there are none.</summary>
    Private Function Konta() As String
        dgvKonta.EndEdit()
        Dim lista As New List(Of String)
        For Each wiersz As DataGridViewRow In dgvKonta.Rows
            Dim konto As String = Trim(CStr(wiersz.Cells(colKonto.Index).Value))
            If konto <> "" Then lista.Add(konto)
        Next
        If lista.Count = 0 Then Return Nothing
        Return String.Join(",", lista)
    End Function

    ''' <summary>Fills the documents of the chosen period; with Import = 1 the procedure marks them imported.</summary>
    Private Function WczytajDokumenty(ByVal Import As Integer) As Integer
        Return Tamy_ImpDM_Src.Fill(DsMain.Tbmy_ImpDM_Src, Flaga(chkSP), Flaga(chkZAK), Flaga(chkWEW), Flaga(chkRM),
                                   CInt(nudRok.Value), CInt(nudMiesiac.Value), Konta(), Import)
    End Function

    ''' <summary>XL keeps dates as the number of days since 28 Dec 1800.</summary>
    Private Function DzienXL(ByVal data As Date) As Integer
        Return CInt((data.Date - New Date(1800, 12, 28)).TotalDays)
    End Function

    Private Sub btnPokaz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPokaz.Click
        Try
            listuj("Dokumentów do importu: " & WczytajDokumenty(0))
        Catch ex As Exception
            listuj("Błąd bazy danych: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Books each listed document in XL as one collective entry with a component entry per posting.
    ''' </summary>
    Private Sub btnImportuj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImportuj.Click
        If Not Zaloguj(My.Settings.XL_Baza, My.Settings.XL_Operator, My.Settings.XL_Haslo, My.Settings.XL_SerwerKlucza) Then Exit Sub
        Try
            WczytajDokumenty(1)
            For Each dok As DsMain.Tbmy_ImpDM_SrcRow In DsMain.Tbmy_ImpDM_Src
                Tamy_ImpDM_Dekr.Fill(DsMain.Tbmy_ImpDM_Dekr, dok.Dekret)
                Dim zbiorczy As New XLDekretZbiorczyInfo_20241 With {.Dziennik = dok.DZK_Dziennik, .Opis = dok.DZK_Opis,
                    .NumerDokumentu = dok.Dokument, .Data = DzienXL(dok.DataOper), .DataDokumentu = DzienXL(dok.DataWyst)}
                XLDodajDekretZb(zbiorczy)
                Dim zaksiegowane As Integer = 0
                For Each poz As DsMain.Tbmy_ImpDM_DekrRow In DsMain.Tbmy_ImpDM_Dekr
                    XLDodajDekretSkl(New XLDekretInfo_20241 With {
                        .KontoDebet = If(poz.IsKontoDebetNull, "", poz.KontoDebet),
                        .KontoCredit = If(poz.IsKontoCreditNull, "", poz.KontoCredit),
                        .Kwota = poz.Kwota.ToString(Globalization.CultureInfo.InvariantCulture),
                        .Opis = If(poz.IsOpisNull, "", poz.Opis),
                        .Identyfikator = If(poz.IsIdentyfikatorNull, "", poz.Identyfikator),
                        .Data = poz.Data, .DataDokumentu = poz.DataDokumentu,
                        .NumerDokumentu = If(poz.IsDokZrNull, "", poz.DokZr)})
                    If wynikXL = 0 Then zaksiegowane += 1
                Next
                XLZamknijDekretZb(zbiorczy)
                listuj(String.Format("{0}: zaksięgowano dekretów {1} z {2}", dok.Dokument, zaksiegowane, DsMain.Tbmy_ImpDM_Dekr.Count))
            Next
        Catch ex As Exception
            listuj("Błąd bazy danych: " & ex.Message)
        Finally
            Wyloguj()
        End Try
    End Sub
End Class

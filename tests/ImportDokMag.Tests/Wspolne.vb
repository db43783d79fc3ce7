<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts logged out of XL, with a new shown main window: the default instance that FunkcjeXL
''' logs to, as in the running program.
''' </summary>
Public MustInherit Class TestOkna
    Implements IDisposable

    Protected ReadOnly Okno As MainFrm

    Protected Sub New()
        Wyloguj()
        Global.ImportDokMag.My.MyProject.Forms.MainFrm = Nothing
        Okno = Global.ImportDokMag.My.MyProject.Forms.MainFrm
        Okno.Show()
    End Sub

    Protected Function Log() As String()
        Return Okno.lstLog.Items.Cast(Of String).ToArray
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Wyloguj()
    End Sub
End Class

''' <summary>The SQL Server stand-in on the endpoint of CS_Src, serving the sample data or a changed copy of it.</summary>
Public Class SerwerTestowy
    Implements IDisposable

    Private ReadOnly Serwer As SerwerSql.SerwerTds

    Public Sub New(Optional ByVal Zmiana As Action(Of XDocument) = Nothing)
        Dim Plik As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dane.xml")
        If Zmiana IsNot Nothing Then
            Dim Dane As XDocument = XDocument.Load(Plik)
            Zmiana(Dane)
            Plik = IO.Path.GetTempFileName()
            Dane.Save(Plik)
        End If
        Serwer = New SerwerSql.SerwerTds(Plik)
        Serwer.Start(New SqlClient.SqlConnectionStringBuilder(Global.ImportDokMag.My.MySettings.Default.CS_Src).DataSource)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlClient.SqlConnection.ClearAllPools()
        Serwer.Zatrzymaj()
    End Sub
End Class

Imports System.Data.SQLite
Imports System.IO
Imports System.Reflection
Imports System.Security.AccessControl
Imports Xunit
Imports ZalveVan

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests set shared globals such as strConnectionWrite, strConnectionRead and
''' strSYSProxyServer, so the assembly attribute above runs them one after another instead of in
''' parallel.
''' </summary>
Public Class LizenzDatenTests

    <Fact>
    Public Sub strEncrypt_IsReadBackByStrDecrypt_AndTextWithoutTheMarkPassesThrough()
        Dim strGeheim As String = strEncrypt("Proxy-Passwort äöü")

        ' The encrypted text carries a trailing "||" mark, which is what strDecrypt looks for.
        Assert.EndsWith("||", strGeheim)
        Assert.DoesNotContain("Proxy-Passwort", strGeheim)
        Assert.Equal("Proxy-Passwort äöü", strDecrypt(strGeheim))
        ' Text without that mark comes back from strDecrypt as it is.
        Assert.Equal("Proxy-Passwort", strDecrypt("Proxy-Passwort"))
    End Sub

    <Fact>
    Public Sub strClientInfoEncrypt_IsReadBackByStrClientInfoDecrypt()
        ' A timestamp in the form of a last-start value, which changes from run to run, so the
        ' round trip is not checked against one fixed text only.
        Dim strLetzterStart As String = Now.ToString("yyyyMMddHHmmss")
        Dim strGeheim As String = strClientInfoEncrypt(strLetzterStart)

        Assert.DoesNotContain(strLetzterStart, strGeheim)
        Assert.Equal(strLetzterStart, strClientInfoDecrypt(strGeheim))
    End Sub

    <Fact>
    Public Sub MakeAccountRightsTable_ListsEveryRightAsAllowedOrDenied()
        Dim aktDetail As New modFileDirRights.AccessRightsDetail
        aktDetail.Zulassen = FileSystemRights.ReadAndExecute
        aktDetail.Verweigern = FileSystemRights.Write
        Dim dtRechte As New DataTable

        ' Only the bits in Zulassen and Verweigern matter here, not bolInOrdnung.
        modFileDirRights.MakeAccountRightsTable(aktDetail, dtRechte)

        Assert.Equal({"Berechtigungen", "Zulassen", "Verweigern"}, dtRechte.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Dim aktZeilen = dtRechte.Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("Berechtigungen")), Function(r) (CBool(r("Zulassen")), CBool(r("Verweigern"))))
        ' ReadAndExecute includes every bit of Read, so both rows count as allowed; a right counts
        ' as allowed only when all of its bits are set.
        Assert.Equal((True, False), aktZeilen("Lesen, Ausführen"))
        Assert.Equal((True, False), aktZeilen("Lesen"))
        Assert.Equal((False, True), aktZeilen("Schreiben"))
        ' Modify and FullControl share bits with Write, so one shared denied bit marks them
        ' denied, and they lack bits of Zulassen as well.
        Assert.Equal((False, True), aktZeilen("Ändern"))
        Assert.Equal((False, True), aktZeilen("Vollzugriff"))
    End Sub

    <Fact>
    Public Sub CheckAccountRights_FindsWriteAccessOnAWritableFolder_AndNoneOnAMissingPath()
        Dim strOrdner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString)
        Directory.CreateDirectory(strOrdner)

        Dim aktOrdner As modFileDirRights.AccessRightsDetail = modFileDirRights.CheckAccountRights(strOrdner)
        ' The file inside the new folder does not exist, so CheckAccountRights returns the empty
        ' detail with every flag False.
        Dim aktFehlt As modFileDirRights.AccessRightsDetail = modFileDirRights.CheckAccountRights(Path.Combine(strOrdner, "RENBEDORLic.fgd"))
        ' The folder is removed before the asserts, so a failing assert does not leave it behind.
        Directory.Delete(strOrdner)

        Assert.True(aktOrdner.bolInOrdnung)
        Assert.True(aktOrdner.bolWrite)
        Assert.False(aktFehlt.bolInOrdnung)
        Assert.False(aktFehlt.bolWrite Or aktFehlt.bolFullControl)
    End Sub

    <Fact>
    Public Sub LizenzLoeschen_ListsTheStoredLicence_AndItsDeletionRemovesIt()
        Dim strOrdner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString)
        Directory.CreateDirectory(strOrdner)
        MakeExtractDB("RENBEDORLic", strOrdner, "RENBEDORLic.fgd")
        Dim strDatei As String = Path.Combine(strOrdner, "RENBEDORLic.fgd")
        ' Off Windows the OleDb types in stubs/JetOleDb open this Data Source as an SQLite file;
        ' the read string adds Mode=Read, which opens it read-only there.
        strConnectionWrite = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Data Source='" & strDatei & "';"
        strConnectionRead = strConnectionWrite & "Mode=Read|Share Exclusive;"
        Using conDatei As New SQLiteConnection("Data Source=" & strDatei)
            conDatei.Open()
            Using cmdZeile As New SQLiteCommand("INSERT INTO staLizenzen (IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung) VALUES (@id, 7, @name, 'Wien', 'KEY', 'REG', 'FREI')", conDatei)
                cmdZeile.Parameters.AddWithValue("@id", Guid.NewGuid.ToString)
                cmdZeile.Parameters.AddWithValue("@name", "Muster Bau GmbH")
                cmdZeile.ExecuteNonQuery()
            End Using
        End Using

        Using frmLoeschen As New frmLizenzAssistentLoeschen
            ' With one stored row, its name and place are expected in the first tab's fields.
            frmLoeschen.MakeLizenzListe()
            Assert.Equal("Muster Bau GmbH", frmLoeschen.txtTab1Name.Text)
            Assert.Equal("Wien", frmLoeschen.txtTab1Ort.Text)

            ' what the window does once the service has deactivated the licence
            Dim bolGeloescht As Boolean = GetType(frmLizenzAssistentLoeschen).GetMethod("Datenschreiben", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frmLoeschen, {strOrdner, "Muster Bau GmbH", "Wien", "KEY", "REG", "FREI"})
            Assert.True(bolGeloescht)
        End Using

        Using conDatei As New SQLiteConnection("Data Source=" & strDatei)
            conDatei.Open()
            ' SQLite returns COUNT(*) as a Long, hence 0L.
            Assert.Equal(0L, New SQLiteCommand("SELECT COUNT(*) FROM staLizenzen", conDatei).ExecuteScalar())
        End Using
        ' Recursive, because the folder still holds the database file.
        Directory.Delete(strOrdner, True)
    End Sub

End Class

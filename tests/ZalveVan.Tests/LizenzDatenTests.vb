Imports System.IO
Imports System.Security.AccessControl
Imports Xunit
Imports ZalveVan

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class LizenzDatenTests

    <Fact>
    Public Sub strEncrypt_IsReadBackByStrDecrypt_AndTextWithoutTheMarkPassesThrough()
        Dim strGeheim As String = strEncrypt("Proxy-Passwort äöü")

        Assert.EndsWith("||", strGeheim)
        Assert.DoesNotContain("Proxy-Passwort", strGeheim)
        Assert.Equal("Proxy-Passwort äöü", strDecrypt(strGeheim))
        Assert.Equal("Proxy-Passwort", strDecrypt("Proxy-Passwort"))
    End Sub

    <Fact>
    Public Sub strClientInfoEncrypt_IsReadBackByStrClientInfoDecrypt()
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

        modFileDirRights.MakeAccountRightsTable(aktDetail, dtRechte)

        Assert.Equal({"Berechtigungen", "Zulassen", "Verweigern"}, dtRechte.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Dim aktZeilen = dtRechte.Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("Berechtigungen")), Function(r) (CBool(r("Zulassen")), CBool(r("Verweigern"))))
        Assert.Equal((True, False), aktZeilen("Lesen, Ausführen"))
        Assert.Equal((True, False), aktZeilen("Lesen"))
        Assert.Equal((False, True), aktZeilen("Schreiben"))
        Assert.Equal((False, True), aktZeilen("Ändern"))
        Assert.Equal((False, True), aktZeilen("Vollzugriff"))
    End Sub

    <Fact>
    Public Sub CheckAccountRights_FindsWriteAccessOnAWritableFolder_AndNoneOnAMissingPath()
        Dim strOrdner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString)
        Directory.CreateDirectory(strOrdner)

        Dim aktOrdner As modFileDirRights.AccessRightsDetail = modFileDirRights.CheckAccountRights(strOrdner)
        Dim aktFehlt As modFileDirRights.AccessRightsDetail = modFileDirRights.CheckAccountRights(Path.Combine(strOrdner, "RENBEDORLic.fgd"))
        Directory.Delete(strOrdner)

        Assert.True(aktOrdner.bolInOrdnung)
        Assert.True(aktOrdner.bolWrite)
        Assert.False(aktFehlt.bolInOrdnung)
        Assert.False(aktFehlt.bolWrite Or aktFehlt.bolFullControl)
    End Sub

End Class

Imports System.Web.Services.Protocols
Imports Xunit
Imports ZalveVan

''' <summary>
''' Starts the licence-server stand-in on a free port and points the library's setting at it.
''' </summary>
Public Class LizenzServerErsatz
    Implements IDisposable

    ''' <summary>
    ''' The server process lives as long as the fixture and is killed in Dispose.
    ''' </summary>
    Private ReadOnly prcServer As Process

    Public Sub New()
        ' Port 0 lets the system choose a free port; the listener is stopped at once so the server
        ' process can bind it.
        Dim tcpFrei As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        tcpFrei.Start()
        Dim intPort As Integer = CType(tcpFrei.LocalEndpoint, Net.IPEndPoint).Port
        tcpFrei.Stop()

        Dim strServer As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LicenceServer.exe")
        ' The server runs under mono with the port as its argument; standard output is redirected
        ' so the next line can wait for it.
        Dim aktStart As New ProcessStartInfo("mono", """" & strServer & """ " & intPort) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        prcServer = Process.Start(aktStart)
        prcServer.StandardOutput.ReadLine()         ' die erste Zeile kommt, sobald er lauscht

        ' Every RENBEDORService made in the tests below then talks to the local server.
        Global.ZalveVan.My.MySettings.Default("RENBEDORServiceUrl") = "http://127.0.0.1:" & intPort & "/Service3/Service3.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        prcServer.Kill()
        prcServer.Dispose()
    End Sub
End Class

''' <summary>
''' IClassFixture starts one server for all tests of this class and disposes it after the last one.
''' </summary>
Public Class LizenzServerTests
    Implements IClassFixture(Of LizenzServerErsatz)

    <Fact>
    Public Sub ShowLicense_IsRefusedWithAMessage()
        Using aktService As New RENBEDORService
            ' The key is sent encrypted with strEncrypt; the server refuses it and returns no
            ' activation key.
            Dim aktDetail As LizenzWebDetail = aktService.ShowLicense(strEncrypt("ABCDE-FGHIJ-KLMNO-PQRST-UVWXY-Z1234"))

            Assert.Contains("keine Lizenz", aktDetail.strMeldung)
            Assert.Null(aktDetail.strFreischaltkey)
        End Using
    End Sub

    <Fact>
    Public Sub CheckReaderVersion_RaisesTheServersFault()
        Using aktService As New RENBEDORService
            ' A SOAP fault from the server surfaces as a SoapException whose message names the
            ' method.
            Dim ex As SoapException = Assert.Throws(Of SoapException)(Function() aktService.CheckReaderVersion(4))

            Assert.Contains("CheckReaderVersion", ex.Message)
        End Using
    End Sub

    <Fact>
    Public Sub Requests_GoThroughTheProxySetting_AlsoWithAnUpperCaseScheme()
        ' An upper-case scheme is still expected to be used as the proxy.
        strSYSProxyServer = "HTTP://proxy.example:8080"
        Try
            Using aktService As New RENBEDORService
                Dim aktZiel As New Uri("http://license.example/Service3/Service3.asmx")
                ' GetWebRequest is protected, so it is reached by reflection to inspect the proxy
                ' it sets.
                Dim aktAnfrage As Net.WebRequest = aktService.GetType().GetMethod("GetWebRequest", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(aktService, {aktZiel})

                Assert.Equal(New Uri("http://proxy.example:8080/"), aktAnfrage.Proxy.GetProxy(aktZiel))
            End Using
        Finally
            ' Cleared again so later tests connect without a proxy.
            strSYSProxyServer = ""
        End Try
    End Sub

    <Fact>
    Public Sub OnlineVerbindungTesten_ShowsThatTheConnectionCouldNotBeMade()
        Using frmTesten As New frmZalveVanTesten
            frmTesten.Show()
            ' The expected text reports the failed connection together with the server's fault,
            ' which names CheckReaderVersion.
            frmTesten.butTab1Testen.PerformClick()

            Assert.Contains("konnte NICHT hergestellt werden", frmTesten.txtMeldung.Text)
            Assert.Contains("CheckReaderVersion", frmTesten.txtMeldung.Text)
        End Using
    End Sub

End Class

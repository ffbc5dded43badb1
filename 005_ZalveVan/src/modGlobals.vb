Option Compare Text
''' <summary>
''' All fields are shared process-wide; a value assigned anywhere is seen by every caller until
''' overwritten.
''' </summary>
Module modGlobals
    Public strSYSArbeitsplatz As String          ' Typ des Arbeitsplatzes
    Public bolSYSSPlashClose As Boolean = False  ' Startbildschirm zumachen ?
    Public strAKTGuid As String                  ' Globaler GUID-Schlüssel
    Public strSYSProxyServer As String           ' Proxy-Server
    Public strSYSProxyUser As String             ' Proxy-Benutzer
    Public strSYSProxyPassword As String                 ' Proxy-Passwort
    Public strSYSProxyDomain As String                   ' Proxy-Domain
    Public strSYSMachineID As String                     ' Eindeutige Seriennummer des Arbeitsplatzes von der Lizenzdatenbank
    Public strSYSKunde As String                         ' Lizenznehmer (Firmenname)
    Public strSYSOrt As String                           ' Lizenznehmer (Firmenort)
    Public strSYSLizenzkey As String                     ' Lizenzkey
    Public strSYSZalveVanVersion As String = "1.0.02"     ' RENBEDORLizenz.dll Version
    Public strSYSRegistrierkey As String                 ' Registrier-Key
    Public strSYSFreischaltkey As String                 ' Freischaltcode für manuelle Registrierung
    Public strSYSLizenzkeyZusatz As String               ' neben Haupt-Lizenzkey, weitere Lizenzen (SP, Online, BL)
    Public intSYSLizenzart As Long                       ' Enthält die Lizenzart (Einzelplatz oder Server)
    Public intSYSIDProduktgruppe As Long                 ' Enthält die Produktgruppe 0 = ERP 1 = Handel 2 = ???
    Public intSYSLizenznummer As Long                    ' lizenznummer enthält die Anzahlen der möglichen Mandanten je Kunden
    Public strSYSIDLizenzen As String                    ' Enthält alle Lizenz-ID's
    Public dblSoftwareVersion As Double = 1.0            ' Enthält die Version der RENBEDOR-Produkte (1=RENBEDOR 2=RENBEDOR 3=RBIM)
    ''' <summary>
    ''' Both tables stay Nothing until assigned, so reading them before loading throws.
    ''' </summary>
    Public dtProxy As DataTable                          ' Datatable mit Einträgen aus Proxy-Tabelle
    Public dtLizenzen As DataTable                       ' Datentabelle mit zulässigen IDProdukt
    ''' <summary>
    ''' Starts False, so the licence counts as invalid until a check sets it.
    ''' </summary>
    Public bolSYSLizenzGueltig As Boolean = False        ' Gültiger Lizenzkey
    ''' <summary>
    ''' Nothing means no date is known; check HasValue before reading Value.
    ''' </summary>
    Public datSYSGueltigAb As Date? ' Lizenz gültig ab
    Public datSYSGueltigBis As Date? ' Lizenz gültig bis
    Public datSYSLastStart As Date? = Nothing             ' Letztes Lizenzstart-Datum
    ''' <summary>
    ''' Holds a number, not text: 0 selects NTLM, 1 Basic.
    ''' </summary>
    Public strSYSProxyAuthType As Int16 = 0            ' Proxy-Authentifizierungstype (0=NTLM 1=Basic)
    Public intSYSAPPInt As Int32 = 0                     ' Interval, um Anwendung zu starten
    Public strSYSUpdateDatei As String = "RENBEDORPruefUpdate.exe" ' Updater-Dateiname
    Public strSYSDBPfad As String = ""                  ' Hauptverzeichnis RENBEDORPruefDB
    ''' <summary>
    ''' Both connection strings are empty until assigned at runtime.
    ''' </summary>
    Public strConnectionRead As String = ""
    Public strConnectionWrite As String = ""

End Module

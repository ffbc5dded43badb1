' Loads licence rows and proxy settings from a local OLE DB database into module-wide SYS
' variables and the shared tables dtLizenzen and dtProxy. It also writes licence rows, last-start
' stamps and print-log entries back to that database. MakeStart and LizenzDatenlesen reset the SYS
' state, read staLizenzen, and evaluate every row through GetLizenzGesamtDetail in
' MakeAuswertungLizenzenZusatz. They then check the row with the lowest Lizenznummer against this
' machine, the product group, the expiry date and the decrypted last start, and set
' bolSYSLizenzGueltig from the result. The write methods fill a local table over
' strConnectionWrite, close the connection, change rows in memory, then reopen and push the
' changes through an OleDbCommandBuilder. MakeDruckMeldung calls MakeStart first so the SYS
' licence values are current, then reports the print-log count to a web service.
Imports System.Data.OleDb

Module modDaten

    ''' <summary>
    ''' Read connection shared by MakeStart, LizenzDatenlesen and ProxyDatenlesen; the write methods
    ''' declare a local myConn that hides this field.
    ''' </summary>
    Dim myConn As OleDbConnection
    Dim myConnUser As OleDbConnection

    ''' <summary>
    ''' Reads proxy settings and licence data, then decides licence validity for the product group
    ''' intAPPInt. The result of that decision goes into bolSYSLizenzGueltig and the SYS variables,
    ''' not into the return value. The return value is "" on every path except a failed open.
    ''' </summary>
    Public Function MakeStart(ByVal intAPPInt As Integer) As String

        Dim myCommand As OleDbCommand
        Dim myAdapter As OleDbDataAdapter

        Dim rowAkt As DataRow
        Dim column As DataColumn

        Dim strMeldung As String
        Dim strSQL As String

        strMeldung = ""

        ' The connection is held in the module field so both exit points (the early return after
        ' MakeLastStart and the normal end) can close it.
        myConn = New OleDbConnection(strConnectionRead)

        Try
            myConn.Open()
        Catch excpt As Exception
            ' "Conn" is the only non-empty result; on this path the SYS values are not reset and
            ' keep what an earlier call left.
            strMeldung = "Conn"
            myConn.Dispose()
            Return strMeldung
        End Try

        ' Reset before reading, so an empty table, a failed query or a failed check leaves
        ' bolSYSLizenzGueltig False and the keys empty instead of stale.
        bolSYSLizenzGueltig = False
        strSYSKunde = ""
        strSYSOrt = ""
        strSYSLizenzkey = ""
        strSYSRegistrierkey = ""
        strSYSFreischaltkey = ""
        intSYSLizenznummer = Nothing
        intSYSLizenzart = Nothing
        intSYSIDProduktgruppe = Nothing
        strSYSIDLizenzen = ""
        datSYSGueltigAb = Nothing
        datSYSGueltigBis = Nothing
        datSYSLastStart = Nothing

        ' Read once per call; it is later compared as a Long with CLng, so it must be numeric text
        ' or the conversion throws.
        strSYSMachineID = GetMachineID()

        ' Both shared tables are replaced by fresh instances; reusing the old dtLizenzen would
        ' make the Columns.Add calls below throw because the columns already exist.
        dtProxy.Dispose()
        dtLizenzen.Dispose()

        dtProxy = New DataTable
        dtLizenzen = New DataTable

        strSQL = "SELECT IDProxy, ProxyServer, ProxyUser, ProxyPassword, ProxyDomain, ProxyAuthType"
        strSQL = strSQL & " FROM vgProxy"

        myCommand = New OleDbCommand(strSQL, myConn)

        ' A failing proxy query only shows a message box and continues with an empty dtProxy,
        ' which leaves the proxy settings at their defaults.
        Try
            myAdapter = New OleDbDataAdapter(myCommand)
            myAdapter.Fill(dtProxy)
            myAdapter.Dispose()
            myCommand.Dispose()
        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
        Finally
            myAdapter.Dispose()
            myCommand.Dispose()
        End Try

        ' Defaults apply when vgProxy has no rows; only the first row is used otherwise.
        strSYSProxyServer = ""
        strSYSProxyUser = ""
        strSYSProxyPassword = ""
        strSYSProxyDomain = ""
        strSYSProxyAuthType = Nothing

        If dtProxy.Rows.Count > 0 Then

            rowAkt = dtProxy.Rows(0)

            If Not IsDBNull(rowAkt.Item("ProxyServer")) Then
                strSYSProxyServer = CStr(rowAkt.Item("ProxyServer"))
            End If

            If Not IsDBNull(rowAkt.Item("ProxyUser")) Then
                strSYSProxyUser = CStr(rowAkt.Item("ProxyUser"))
            End If

            If Not IsDBNull(rowAkt.Item("ProxyPassword")) Then
                strSYSProxyPassword = CStr(rowAkt.Item("ProxyPassword"))
            End If

            ' The password is stored encrypted and decrypted only when present, so a NULL and an
            ' empty column both give "".
            If Not strSYSProxyPassword = "" Then
                strSYSProxyPassword = strDecrypt(strSYSProxyPassword)
            End If

            If Not IsDBNull(rowAkt.Item("ProxyDomain")) Then
                strSYSProxyDomain = CStr(rowAkt.Item("ProxyDomain"))
            End If

            If Not IsDBNull(rowAkt.Item("ProxyAuthType")) Then
                ' CShort throws on non-numeric content, and this line is outside any Try.
                strSYSProxyAuthType = CShort(rowAkt.Item("ProxyAuthType"))
            End If

        End If

        ' ORDER BY Lizenznummer makes Rows(0) below the row with the lowest licence number.
        strSQL = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung, LizenzkeyZusatz, FreischaltungAm, IDLizenztyp, IDLizenzart, IDINTProduktgruppe, strWert1, Aenderung"
        strSQL = strSQL & " FROM staLizenzen"
        strSQL = strSQL & " ORDER BY Lizenznummer"

        myCommand = New OleDbCommand(strSQL, myConn)

        Try
            myAdapter = New OleDbDataAdapter(myCommand)
            myAdapter.Fill(dtLizenzen)
            ' DefaultView.Sort affects only views of the table; the order of Rows stays as
            ' returned by the query.
            dtLizenzen.DefaultView.Sort = "Lizenznummer"
            myAdapter.Dispose()
            myCommand.Dispose()

            ' These columns are not in the SELECT; they are added after Fill so
            ' MakeAuswertungLizenzenZusatz can store its per-row evaluation in them.
            dtLizenzen.Columns.Add("Schulversion", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("PDFDrucken", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("PDFSpeichern", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("PDFTextKopieren", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("Drucken", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("GueltigAb", System.Type.GetType("System.DateTime"))
            dtLizenzen.Columns.Add("Gueltig", System.Type.GetType("System.Boolean"))
            MakeAuswertungLizenzenZusatz(dtLizenzen)

        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
        Finally
            myAdapter.Dispose()
            myCommand.Dispose()
        End Try

        ' Marks the evaluated values as unchanged so the table carries no pending row states.
        dtLizenzen.AcceptChanges()

        Dim aktLizenzGesamtDetail As LizenzDetail

        Dim strSYSLastStart As String
        Dim datLastStart As DateTime
        Dim datSYSLastStartEinsteigerKauf As DateTime


        ' Only the first row decides the global licence state; the other rows only receive their
        ' per-row flags.
        If dtLizenzen.Rows.Count > 0 Then

            rowAkt = dtLizenzen.Rows(0)

            If Not IsDBNull(rowAkt.Item("Name")) Then
                strSYSKunde = CStr(rowAkt.Item("Name"))
            End If

            If Not IsDBNull(rowAkt.Item("Ort")) Then
                strSYSOrt = CStr(rowAkt.Item("Ort"))
            End If

            If Not IsDBNull(rowAkt.Item("Lizenzkey")) Then
                strSYSLizenzkey = CStr(rowAkt.Item("Lizenzkey"))
            End If

            If Not IsDBNull(rowAkt.Item("Registrierung")) Then
                strSYSRegistrierkey = CStr(rowAkt.Item("Registrierung"))
            End If

            If Not IsDBNull(rowAkt.Item("Freischaltung")) Then
                strSYSFreischaltkey = CStr(rowAkt.Item("Freischaltung"))
            End If

            ' strWert1 holds an encrypted last-start stamp in the 14-digit form yyyyMMddHHmmss, as
            ' written by MakeLastStart and LizenzDatenschreiben. If decryption or parsing fails,
            ' datSYSLastStart stays at its reset value without any message.
            If Not IsDBNull(rowAkt.Item("strWert1")) Then
                strSYSLastStart = CStr(rowAkt.Item("strWert1"))
                If Not strSYSLastStart = "" Then
                    strSYSLastStart = strClientInfoDecrypt(strSYSLastStart)
                    Try
                        datLastStart = DateTime.ParseExact(strSYSLastStart, "yyyyMMddHHmmss", New System.Globalization.DateTimeFormatInfo())
                        datSYSLastStart = datLastStart

                    Catch ex As Exception

                    End Try
                End If
            End If

            ' The additional key comes from the global strSYSLizenzkeyZusatz, which this method
            ' neither resets nor reads from the row, so it carries whatever value it held before.
            aktLizenzGesamtDetail = GetLizenzGesamtDetail(strSYSKunde, strSYSOrt, strSYSLizenzkey, strSYSRegistrierkey, strSYSFreischaltkey, strSYSLizenzkeyZusatz)

            ' Four nested gates must all pass before any licence value is copied: no message from
            ' GetLizenzGesamtDetail, the valid flag, Lizenzart between 1 and 4, and the
            ' key-derived hardware number equal to this machine's ID.
            If aktLizenzGesamtDetail.strMeldung = "" Then

                If aktLizenzGesamtDetail.bolGueltig = True Then

                    If aktLizenzGesamtDetail.intLizenzart = 1 Or aktLizenzGesamtDetail.intLizenzart = 2 Or aktLizenzGesamtDetail.intLizenzart = 3 Or aktLizenzGesamtDetail.intLizenzart = 4 Then

                        If aktLizenzGesamtDetail.intHDNrGesamt = CLng(strSYSMachineID) Then

                            intSYSLizenzart = aktLizenzGesamtDetail.intLizenzart
                            intSYSIDProduktgruppe = aktLizenzGesamtDetail.intIDProduktgruppe
                            intSYSLizenznummer = aktLizenzGesamtDetail.intLizenznummer
                            datSYSGueltigAb = aktLizenzGesamtDetail.datGueltigAb
                            datSYSGueltigBis = aktLizenzGesamtDetail.datGueltigBis

                            ' The last gate needs a last-start value: the product group must equal
                            ' intAPPInt, expiry must be after Now, and the last start must be
                            ' before Now, so a stamp in the future blocks validity.
                            If Not IsNothing(datSYSLastStart) Then

                                datSYSLastStartEinsteigerKauf = CDate(datSYSLastStart)

                                ' Example: intAPPInt 5, intIDProduktgruppe 5, datGueltigBis next
                                ' month and last start an hour ago pass this check; group 6 or an
                                ' expired datGueltigBis leaves bolSYSLizenzGueltig False.
                                If intSYSIDProduktgruppe = intAPPInt And aktLizenzGesamtDetail.datGueltigBis > Now And datSYSLastStartEinsteigerKauf < Now Then
                                    ' The read connection is closed before MakeLastStart, which
                                    ' opens its own write connection. Validity is set only if the
                                    ' new stamp is written, so a failed write leaves the licence
                                    ' invalid while "" is still returned.
                                    myConn.Close()
                                    myConn.Dispose()

                                    If MakeLastStart() = True Then
                                        bolSYSLizenzGueltig = True
                                    End If

                                    Return strMeldung
                                End If

                            End If

                        End If

                    End If

                End If

            End If

        End If

        myConn.Close()
        myConn.Dispose()

        Return strMeldung

    End Function

    ''' <summary>
    ''' Computes per-row flags for every licence row from GetLizenzGesamtDetail. Each row starts as
    ''' Schulversion True with everything else False. Lizenzart 1 and 2 become Gueltig only when the
    ''' hardware number matches this machine, while 3 and 4 become Gueltig without that check.
    ''' Lizenzart 1 and 3 clear Schulversion. For example, a valid Lizenzart 3 row ends with Gueltig
    ''' True and Schulversion False, and a Lizenzart 2 row from another machine ends with Gueltig
    ''' False and Schulversion True. The PDF and Drucken columns end False on every path.
    ''' </summary>
    Private Sub MakeAuswertungLizenzenZusatz(ByRef dtAkt As DataTable)

        Dim rowAkt As DataRow

        Dim strName As String
        Dim strOrt As String
        Dim strLizenzkey As String
        Dim strRegistrierkey As String
        Dim strFreischaltkey As String
        Dim strLizenzkeyZusatz As String

        For Each rowAkt In dtAkt.Rows

            rowAkt("Schulversion") = True
            rowAkt("PDFDrucken") = False
            rowAkt("PDFSpeichern") = False
            rowAkt("PDFTextKopieren") = False
            rowAkt("Drucken") = False
            rowAkt("Gueltig") = False

            Dim bolWeiter As Boolean = False

            ' ToString turns DBNull into "", so NULL columns reach GetLizenzGesamtDetail as empty
            ' strings instead of throwing.
            strName = rowAkt("Name").ToString
            strOrt = rowAkt("Ort").ToString
            strLizenzkey = rowAkt("Lizenzkey").ToString
            strRegistrierkey = rowAkt("Registrierung").ToString
            strFreischaltkey = rowAkt("Freischaltung").ToString
            strLizenzkeyZusatz = rowAkt("LizenzkeyZusatz").ToString

            Dim aktLizenzDetailGesamt As LizenzDetail = GetLizenzGesamtDetail(strName, strOrt, strLizenzkey, strRegistrierkey, strFreischaltkey, strLizenzkeyZusatz)

            If aktLizenzDetailGesamt.strMeldung = "" Then

                If aktLizenzDetailGesamt.bolGueltig = True Then

                    If aktLizenzDetailGesamt.intLizenzart = 1 Or aktLizenzDetailGesamt.intLizenzart = 2 Then

                        ' Relies on strSYSMachineID already being set; both callers set it before
                        ' filling the table.
                        If aktLizenzDetailGesamt.intHDNrGesamt = CLng(strSYSMachineID) Then

                            rowAkt("PDFDrucken") = False
                            rowAkt("PDFSpeichern") = False
                            rowAkt("PDFTextKopieren") = False
                            rowAkt("Drucken") = False
                            rowAkt("Gueltig") = True
                        End If

                    ElseIf aktLizenzDetailGesamt.intLizenzart = 3 Or aktLizenzDetailGesamt.intLizenzart = 4 Then
                        rowAkt("PDFDrucken") = False
                        rowAkt("PDFSpeichern") = False
                        rowAkt("PDFTextKopieren") = False
                        rowAkt("Drucken") = False
                        rowAkt("Gueltig") = True
                    End If

                    ' This check runs independently of the hardware check, so a Lizenzart 1 row
                    ' from another machine still loses Schulversion while Gueltig stays False.
                    If aktLizenzDetailGesamt.intLizenzart = 1 Or aktLizenzDetailGesamt.intLizenzart = 3 Then
                        rowAkt("Schulversion") = False
                    End If

                End If

            End If

        Next

        dtAkt.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Same licence evaluation as MakeStart, but with these differences: proxy data is left alone,
    ''' a GueltigBis column is added, and LizenzkeyZusatz is read into the global. It also sets
    ''' bolSYSLizenzGueltig directly without writing a last-start stamp, so it can check the licence
    ''' without changing the database. Callers read the outcome from the SYS variables.
    ''' </summary>
    Public Function LizenzDatenlesen(ByVal intAPPInt As Integer) As Short

        Dim myCommand As OleDbCommand
        Dim myAdapter As OleDbDataAdapter

        Dim rowAkt As DataRow

        Dim strSQL As String

        LizenzDatenlesen = 0

        myConn = New OleDbConnection(strConnectionRead)

        Try
            myConn.Open()
        Catch excpt As Exception
            myConn.Dispose()
            ' A failed open leaves before the reset, so the SYS values from a previous call
            ' survive.
            Exit Function
        End Try

        bolSYSLizenzGueltig = False
        strSYSKunde = ""
        strSYSOrt = ""
        strSYSLizenzkey = ""
        strSYSRegistrierkey = ""
        strSYSFreischaltkey = ""
        intSYSLizenznummer = Nothing
        intSYSLizenzart = Nothing
        intSYSIDProduktgruppe = Nothing
        strSYSIDLizenzen = ""
        datSYSGueltigAb = Nothing
        datSYSGueltigBis = Nothing
        datSYSLastStart = Nothing

        strSYSMachineID = GetMachineID()

        ' Only dtLizenzen is replaced here; dtProxy keeps its current contents.
        dtLizenzen.Dispose()

        dtLizenzen = New DataTable

        strSQL = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung, LizenzkeyZusatz, FreischaltungAm, IDLizenztyp, IDLizenzart, IDINTProduktgruppe, strWert1, Aenderung"
        strSQL = strSQL & " FROM staLizenzen"
        strSQL = strSQL & " ORDER BY Lizenznummer"

        myCommand = New OleDbCommand(strSQL, myConn)

        Try
            myAdapter = New OleDbDataAdapter(myCommand)
            myAdapter.Fill(dtLizenzen)
            dtLizenzen.DefaultView.Sort = "Lizenznummer"
            myAdapter.Dispose()
            myCommand.Dispose()

            dtLizenzen.Columns.Add("Schulversion", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("PDFDrucken", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("PDFSpeichern", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("PDFTextKopieren", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("Drucken", System.Type.GetType("System.Boolean"))
            dtLizenzen.Columns.Add("GueltigAb", System.Type.GetType("System.DateTime"))
            dtLizenzen.Columns.Add("GueltigBis", System.Type.GetType("System.DateTime"))
            dtLizenzen.Columns.Add("Gueltig", System.Type.GetType("System.Boolean"))
            MakeAuswertungLizenzenZusatz(dtLizenzen)

        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
        Finally
            myAdapter.Dispose()
            myCommand.Dispose()
        End Try

        dtLizenzen.AcceptChanges()

        Dim aktLizenzGesamtDetail As LizenzDetail

        Dim strSYSLastStart As String
        Dim datLastStart As DateTime
        Dim datSYSLastStartEinsteigerKauf As DateTime

        If dtLizenzen.Rows.Count > 0 Then

            rowAkt = dtLizenzen.Rows(0)

            If Not IsDBNull(rowAkt.Item("Name")) Then
                strSYSKunde = CStr(rowAkt.Item("Name"))
            End If

            If Not IsDBNull(rowAkt.Item("Ort")) Then
                strSYSOrt = CStr(rowAkt.Item("Ort"))
            End If

            If Not IsDBNull(rowAkt.Item("Lizenzkey")) Then
                strSYSLizenzkey = CStr(rowAkt.Item("Lizenzkey"))
            End If

            If Not IsDBNull(rowAkt.Item("Registrierung")) Then
                strSYSRegistrierkey = CStr(rowAkt.Item("Registrierung"))
            End If

            If Not IsDBNull(rowAkt.Item("Freischaltung")) Then
                strSYSFreischaltkey = CStr(rowAkt.Item("Freischaltung"))
            End If

            ' Sets the global additional key that GetLizenzGesamtDetail receives here and in later
            ' MakeStart calls.
            If Not IsDBNull(rowAkt.Item("LizenzkeyZusatz")) Then
                strSYSLizenzkeyZusatz = CStr(rowAkt.Item("LizenzkeyZusatz"))
            End If

            If Not IsDBNull(rowAkt.Item("strWert1")) Then
                strSYSLastStart = CStr(rowAkt.Item("strWert1"))
                If Not strSYSLastStart = "" Then
                    strSYSLastStart = strClientInfoDecrypt(strSYSLastStart)
                    Try
                        datLastStart = DateTime.ParseExact(strSYSLastStart, "yyyyMMddHHmmss", New System.Globalization.DateTimeFormatInfo())
                        datSYSLastStart = datLastStart
                    Catch ex As Exception

                    End Try
                End If
            End If

            aktLizenzGesamtDetail = GetLizenzGesamtDetail(strSYSKunde, strSYSOrt, strSYSLizenzkey, strSYSRegistrierkey, strSYSFreischaltkey, strSYSLizenzkeyZusatz)

            If aktLizenzGesamtDetail.strMeldung = "" Then

                If aktLizenzGesamtDetail.bolGueltig = True Then

                    If aktLizenzGesamtDetail.intLizenzart = 1 Or aktLizenzGesamtDetail.intLizenzart = 2 Or aktLizenzGesamtDetail.intLizenzart = 3 Or aktLizenzGesamtDetail.intLizenzart = 4 Then

                        If aktLizenzGesamtDetail.intHDNrGesamt = CLng(strSYSMachineID) Then

                            intSYSLizenzart = aktLizenzGesamtDetail.intLizenzart
                            intSYSIDProduktgruppe = aktLizenzGesamtDetail.intIDProduktgruppe
                            intSYSLizenznummer = aktLizenzGesamtDetail.intLizenznummer
                            datSYSGueltigAb = aktLizenzGesamtDetail.datGueltigAb
                            datSYSGueltigBis = aktLizenzGesamtDetail.datGueltigBis

                            If Not IsNothing(datSYSLastStart) Then

                                datSYSLastStartEinsteigerKauf = CDate(datSYSLastStart)

                                ' Same condition as in MakeStart, but validity does not depend on
                                ' a stamp write.
                                If intSYSIDProduktgruppe = intAPPInt And aktLizenzGesamtDetail.datGueltigBis > Now And datSYSLastStartEinsteigerKauf < Now Then
                                    bolSYSLizenzGueltig = True
                                End If

                            End If

                        End If

                    End If

                End If

            End If

        End If

        myConn.Close()
        myConn.Dispose()

    End Function

    ''' <summary>
    ''' Reloads only the proxy settings, from the first vgProxy row, into the SYS proxy variables
    ''' and replaces dtProxy.
    ''' </summary>
    Public Sub ProxyDatenlesen()

        Dim myCommand As OleDbCommand
        Dim myAdapter As OleDbDataAdapter
        Dim rowAkt As DataRow

        Dim strSQL As String

        myConn = New OleDbConnection(strConnectionRead)

        Try
            myConn.Open()
        Catch excpt As Exception
            myConn.Dispose()
            Exit Sub
        End Try


        strSYSProxyServer = ""
        strSYSProxyUser = ""
        strSYSProxyPassword = ""
        strSYSProxyDomain = ""
        strSYSProxyAuthType = Nothing

        ' A fresh table keeps earlier proxy rows from being mixed with the new query result.
        dtProxy.Dispose()
        dtProxy = New DataTable

        strSQL = "SELECT IDProxy, ProxyServer, ProxyUser, ProxyPassword, ProxyDomain, ProxyAuthType"
        strSQL = strSQL & " FROM vgProxy"

        myCommand = New OleDbCommand(strSQL, myConn)

        Try
            myAdapter = New OleDbDataAdapter(myCommand)
            myAdapter.Fill(dtProxy)
            myAdapter.Dispose()
            myCommand.Dispose()
        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
        Finally
            myAdapter.Dispose()
            myCommand.Dispose()
        End Try

        If dtProxy.Rows.Count > 0 Then

            rowAkt = dtProxy.Rows(0)

            If Not IsDBNull(rowAkt.Item("ProxyServer")) Then
                strSYSProxyServer = CStr(rowAkt.Item("ProxyServer"))
            End If

            If Not IsDBNull(rowAkt.Item("ProxyUser")) Then
                strSYSProxyUser = CStr(rowAkt.Item("ProxyUser"))
            End If

            If Not IsDBNull(rowAkt.Item("ProxyPassword")) Then
                strSYSProxyPassword = CStr(rowAkt.Item("ProxyPassword"))
            End If

            If Not strSYSProxyPassword = "" Then
                strSYSProxyPassword = strDecrypt(strSYSProxyPassword)
            End If

            If Not IsDBNull(rowAkt.Item("ProxyDomain")) Then
                strSYSProxyDomain = CStr(rowAkt.Item("ProxyDomain"))
            End If

            If Not IsDBNull(rowAkt.Item("ProxyAuthType")) Then
                strSYSProxyAuthType = CShort(rowAkt.Item("ProxyAuthType"))
            End If


        End If

        myConn.Close()
        myConn.Dispose()

    End Sub

    ''' <summary>
    ''' Inserts or updates the licence row that has the given Lizenzkey, filling it from
    ''' aktLizenzGesamtDetail plus the customer name and place. It returns True only when both the
    ''' read and the update succeed; an error shows a message box and returns False. It works on a
    ''' local table, so dtLizenzen and the SYS values stay unchanged until LizenzDatenlesen or
    ''' MakeStart runs again.
    ''' </summary>
    Public Function LizenzDatenschreiben(strKunde As String, strOrt As String, aktLizenzGesamtDetail As LizenzDetail) As Boolean

        Dim strSQL As String
        Dim rowAkt As DataRow
        Dim aktRows() As DataRow

        Dim dtLizenzen As DataTable

        Dim myCommand As OleDbCommand
        Dim myAdapter As OleDbDataAdapter
        Dim myBuilder As OleDbCommandBuilder

        LizenzDatenschreiben = False

        dtLizenzen = New DataTable

        Dim myConn As OleDbConnection = New OleDbConnection(strConnectionWrite)

        Try
            myConn.Open()

            dtLizenzen.Dispose()
            dtLizenzen = New DataTable
            strSQL = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung, LizenzkeyZusatz, FreischaltungAm, IDLizenztyp, IDLizenzart, IDINTProduktgruppe, strWert1"
            strSQL = strSQL & " FROM staLizenzen"

            myCommand = New OleDbCommand(strSQL, myConn)

            myAdapter = New OleDbDataAdapter(myCommand)
            myAdapter.Fill(dtLizenzen)

            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()

        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()
            myConn.Dispose()
            Exit Function
        Finally

        End Try

        ' DataTable.Select filter: single quotes are doubled, so a key O'K becomes the literal
        ' 'O''K'. If several rows share the key, only the first one is updated.
        aktRows = dtLizenzen.Select("Lizenzkey='" & Replace(aktLizenzGesamtDetail.Lizenzkey, "'", "''") & "'", "")

        If aktRows.Length > 0 Then
            rowAkt = aktRows(0)
        Else
            rowAkt = dtLizenzen.NewRow
            ' Only a new row gets a GUID key, an activation time and an initial last-start stamp;
            ' an existing row keeps its FreischaltungAm and strWert1.
            rowAkt("IDLizenzen") = System.Guid.NewGuid.ToString
            rowAkt("FreischaltungAm") = Now
            rowAkt("strWert1") = strClientInfoEncrypt(Now.ToString("yyyyMMddHHmmss"))
            dtLizenzen.Rows.Add(rowAkt)
        End If

        ' These fields are written on both the insert path and the update path.
        rowAkt("Lizenznummer") = aktLizenzGesamtDetail.intLizenznummer
        rowAkt("Name") = strKunde
        rowAkt("Ort") = strOrt
        rowAkt("Lizenzkey") = aktLizenzGesamtDetail.Lizenzkey
        rowAkt("Registrierung") = aktLizenzGesamtDetail.Registrierkey
        rowAkt("Freischaltung") = aktLizenzGesamtDetail.Freischaltkey
        rowAkt("LizenzkeyZusatz") = aktLizenzGesamtDetail.LizenzkeyZusatz
        rowAkt("IDLizenzart") = aktLizenzGesamtDetail.intLizenzart
        rowAkt("IDINTProduktgruppe") = aktLizenzGesamtDetail.intIDProduktgruppe

        Try
            myConn.Open()
            strSQL = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung, LizenzkeyZusatz, FreischaltungAm, IDLizenztyp, IDLizenzart, IDINTProduktgruppe, strWert1"
            strSQL = strSQL & " FROM staLizenzen"

            ' The command builder derives INSERT and UPDATE statements from this SELECT, which
            ' needs the key column IDLizenzen in its column list.
            myAdapter = New OleDbDataAdapter(strSQL, myConn)
            myBuilder = New OleDbCommandBuilder(myAdapter)

            myAdapter.InsertCommand = myBuilder.GetInsertCommand
            myAdapter.UpdateCommand = myBuilder.GetUpdateCommand

            ' Rows added above are sent as INSERT and changed rows as UPDATE; untouched rows
            ' produce no statement.
            myAdapter.Update(dtLizenzen)
            dtLizenzen.AcceptChanges()

            myConn.Close()

        Catch excpt As Exception
            myBuilder.Dispose()
            myAdapter.Dispose()
            myConn.Close()
            myConn.Dispose()
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            Exit Function
        Finally

        End Try

        myConn.Dispose()

        LizenzDatenschreiben = True

    End Function

    ''' <summary>
    ''' Removes every licence row: fills IDLizenzen and Lizenznummer, marks each row deleted, and
    ''' sends the deletions through an adapter whose command builder supplies the DELETE statements.
    ''' It returns True only if both phases succeed; an empty table also counts as success.
    ''' </summary>
    Public Function LizenzLoeschen() As Boolean

        Dim strSQL As String
        Dim rowAkt As DataRow

        Dim dtLizenzen As DataTable

        Dim myCommand As OleDbCommand
        Dim myAdapter As OleDbDataAdapter
        Dim myBuilder As OleDbCommandBuilder

        LizenzLoeschen = False

        dtLizenzen = New DataTable

        Dim myConn As OleDbConnection = New OleDbConnection(strConnectionWrite)

        Try
            myConn.Open()

            dtLizenzen.Dispose()
            dtLizenzen = New DataTable
            strSQL = "SELECT IDLizenzen, Lizenznummer"
            strSQL = strSQL & " FROM staLizenzen"

            myCommand = New OleDbCommand(strSQL, myConn)

            myAdapter = New OleDbDataAdapter(myCommand)
            myAdapter.Fill(dtLizenzen)

            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()

        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()
            myConn.Dispose()
            Exit Function
        Finally

        End Try

        ' Rows loaded by Fill are Unchanged, so Delete only marks them as deleted and leaves them
        ' in the collection, which keeps this loop valid.
        For Each rowAkt In dtLizenzen.Rows
            rowAkt.Delete()
        Next

        Try
            myConn.Open()
            strSQL = "SELECT IDLizenzen, Lizenznummer"
            strSQL = strSQL & " FROM staLizenzen"

            myAdapter = New OleDbDataAdapter(strSQL, myConn)
            myBuilder = New OleDbCommandBuilder(myAdapter)

            myAdapter.InsertCommand = myBuilder.GetInsertCommand
            myAdapter.UpdateCommand = myBuilder.GetUpdateCommand

            myAdapter.Update(dtLizenzen)
            dtLizenzen.AcceptChanges()

            myConn.Close()

        Catch excpt As Exception
            myBuilder.Dispose()
            myAdapter.Dispose()
            myConn.Close()
            myConn.Dispose()
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            Exit Function
        Finally

        End Try


        myConn.Dispose()

        LizenzLoeschen = True

    End Function

    ''' <summary>
    ''' Writes the current time, encrypted once, into strWert1 of every licence row, so all rows
    ''' carry the same stamp. MakeStart and LizenzDatenlesen later decrypt this stamp and require it
    ''' to be before Now. It returns True only when the update succeeds.
    ''' </summary>
    Public Function MakeLastStart() As Boolean

        Dim strSQL As String
        Dim rowAkt As DataRow

        Dim dtLizenzen As DataTable

        Dim myCommand As OleDbCommand
        Dim myAdapter As OleDbDataAdapter
        Dim myBuilder As OleDbCommandBuilder

        MakeLastStart = False

        dtLizenzen = New DataTable

        Dim myConn As OleDbConnection = New OleDbConnection(strConnectionWrite)

        Try
            myConn.Open()

            dtLizenzen.Dispose()
            dtLizenzen = New DataTable
            strSQL = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung, LizenzkeyZusatz, FreischaltungAm, IDLizenztyp, IDLizenzart, IDINTProduktgruppe, strWert1"
            strSQL = strSQL & " FROM staLizenzen"

            myCommand = New OleDbCommand(strSQL, myConn)

            myAdapter = New OleDbDataAdapter(myCommand)
            myAdapter.Fill(dtLizenzen)

            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()

        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()
            myConn.Dispose()
            Exit Function
        Finally

        End Try

        Dim strLastStart As String

        ' The plain text is the 14-digit yyyyMMddHHmmss form that the readers parse with
        ' ParseExact.
        strLastStart = strClientInfoEncrypt(Now.ToString("yyyyMMddHHmmss"))

        For Each rowAkt In dtLizenzen.Rows
            rowAkt("strWert1") = strLastStart
        Next

        Try
            myConn.Open()
            strSQL = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung, LizenzkeyZusatz, FreischaltungAm, IDLizenztyp, IDLizenzart, IDINTProduktgruppe, strWert1"
            strSQL = strSQL & " FROM staLizenzen"

            myAdapter = New OleDbDataAdapter(strSQL, myConn)
            myBuilder = New OleDbCommandBuilder(myAdapter)

            myAdapter.InsertCommand = myBuilder.GetInsertCommand
            myAdapter.UpdateCommand = myBuilder.GetUpdateCommand

            myAdapter.Update(dtLizenzen)
            dtLizenzen.AcceptChanges()

            myConn.Close()

        Catch excpt As Exception
            myBuilder.Dispose()
            myAdapter.Dispose()
            myConn.Close()
            myConn.Dispose()
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            Exit Function
        Finally

        End Try

        myConn.Dispose()

        MakeLastStart = True

    End Function

    ''' <summary>
    ''' Appends one print-log row to proDruck, containing a GUID and the encrypted current time. The
    ''' preceding Fill supplies the column schema for NewRow; the loaded rows stay Unchanged and are
    ''' not sent again, so Update issues a single INSERT.
    ''' </summary>
    Public Function MakeDruck() As Boolean

        Dim strSQL As String
        Dim rowAkt As DataRow

        Dim dtProt As DataTable

        Dim myCommand As OleDbCommand
        Dim myAdapter As OleDbDataAdapter
        Dim myBuilder As OleDbCommandBuilder

        MakeDruck = False

        dtProt = New DataTable

        Dim myConn As OleDbConnection = New OleDbConnection(strConnectionWrite)

        Dim strDruck As String

        Try
            myConn.Open()

            dtProt.Dispose()
            dtProt = New DataTable
            strSQL = "SELECT IDDruckProt, Prot"
            strSQL = strSQL & " FROM proDruck"

            myCommand = New OleDbCommand(strSQL, myConn)

            myAdapter = New OleDbDataAdapter(myCommand)
            myAdapter.Fill(dtProt)

            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()

        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()
            myConn.Dispose()
            Exit Function
        Finally

        End Try

        ' Same stamp format as strWert1: 14 digits yyyyMMddHHmmss, then encrypted.
        strDruck = Now.ToString("yyyyMMddHHmmss")
        strDruck = strClientInfoEncrypt(strDruck)

        rowAkt = dtProt.NewRow
        rowAkt("IDDruckProt") = System.Guid.NewGuid.ToString
        rowAkt("Prot") = strDruck
        dtProt.Rows.Add(rowAkt)

        Try
            myConn.Open()
            strSQL = "SELECT IDDruckProt, Prot"
            strSQL = strSQL & " FROM proDruck"

            myAdapter = New OleDbDataAdapter(strSQL, myConn)
            myBuilder = New OleDbCommandBuilder(myAdapter)

            myAdapter.InsertCommand = myBuilder.GetInsertCommand
            myAdapter.UpdateCommand = myBuilder.GetUpdateCommand

            myAdapter.Update(dtProt)
            dtProt.AcceptChanges()

            myConn.Close()

        Catch excpt As Exception
            myBuilder.Dispose()
            myAdapter.Dispose()
            myConn.Close()
            myConn.Dispose()
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            Exit Function
        Finally

        End Try

        myConn.Dispose()

        MakeDruck = True

    End Function

    ''' <summary>
    ''' Sends the number of print-log rows, together with operating-system details and the licence
    ''' keys, to a web service. It calls MakeStart first so the SYS licence values are current; that
    ''' call may also write a new last-start stamp. It returns True only if the service answers with
    ''' bolInOrdnung True.
    ''' </summary>
    Public Function MakeDruckMeldung() As Boolean

        Dim strSQL As String

        Dim myCommand As OleDbCommand
        Dim myAdapter As OleDbDataAdapter

        MakeDruckMeldung = False

        ' The return value of MakeStart is ignored, so the report is sent even when the read
        ' connection failed and the SYS values keep older contents.
        Call MakeStart(intSYSAPPInt)

        Dim dsPruef As DataSet
        Dim lngAnzahl As Long

        dsPruef = New DataSet
        lngAnzahl = 0

        Dim myConn As OleDbConnection = New OleDbConnection(strConnectionWrite)

        Try
            myConn.Open()

            dsPruef.Tables.Add("ABSDruckDetail")
            strSQL = "SELECT IDDruckProt, Prot"
            strSQL = strSQL & " FROM proDruck"

            myCommand = New OleDbCommand(strSQL, myConn)

            myAdapter = New OleDbDataAdapter(myCommand)
            ' The full proDruck rows stay in dsPruef and are sent along with the count.
            myAdapter.Fill(dsPruef, "ABSDruckDetail")

            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()

            ' The count covers every log row in proDruck, not just rows added in this session.
            lngAnzahl = dsPruef.Tables("ABSDruckDetail").Rows.Count

        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical)
            myAdapter.Dispose()
            myCommand.Dispose()
            myConn.Close()
            myConn.Dispose()
            Exit Function
        Finally

        End Try

        myConn.Dispose()

        Dim myService As RENBEDORService

        myService = New RENBEDORService

        Dim strMeldung As String = ""

        Try

            Dim AppUPDResult As UpdateWebBegin

            ' ABSDruck is a Name/Inhalt table; MakeOperatingSystemInformation receives it before
            ' the count row is appended.
            dsPruef.Tables.Add("ABSDruck")
            dsPruef.Tables("ABSDruck").Columns.Add("Name", System.Type.GetType("System.String"))
            dsPruef.Tables("ABSDruck").Columns.Add("Inhalt", System.Type.GetType("System.String"))
            Call MakeOperatingSystemInformation(dsPruef.Tables("ABSDruck"))

            Dim rowAkt As DataRow

            rowAkt = dsPruef.Tables("ABSDruck").NewRow
            rowAkt.BeginEdit()
            ' Both name and value are encrypted; a count of 12 is sent as the encrypted text of
            ' "12".
            rowAkt("Name") = strClientInfoEncrypt("ABSDruckAnzahl")
            rowAkt("Inhalt") = strClientInfoEncrypt(CStr(lngAnzahl))
            rowAkt.EndEdit()
            dsPruef.Tables("ABSDruck").Rows.Add(rowAkt)

            ' The licence identity comes from the SYS variables that MakeStart just set, together
            ' with this machine's ID.
            AppUPDResult = myService.AppABSDruckMeldung(strSYSKunde, strSYSOrt, strSYSMachineID, strSYSLizenzkey, strSYSRegistrierkey, strSYSFreischaltkey, dsPruef)

            dsPruef.Dispose()

            If AppUPDResult.bolInOrdnung = True Then
                MakeDruckMeldung = True
            End If


        Catch Ex As Exception
            ' Any failure while building the data or calling the service ends here, shows an error
            ' dialog and leaves the result False.
            MessageBox.Show("Es ist ein Fehler aufgetreten: " & vbNewLine & vbNewLine & Ex.Message, _
            "RENBEDOR Lizenz", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error, _
            MessageBoxDefaultButton.Button1)
        Finally
            ' The service object is disposed on both success and failure.
            myService.Dispose()
        End Try

    End Function

End Module

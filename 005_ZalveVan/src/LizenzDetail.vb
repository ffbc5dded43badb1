''' <summary>
''' What a licence's key set holds once checked (modLizenz.GetLizenzGesamtDetail). A non-empty
''' strMeldung is an error text for the user; bolGueltig is set only for keys that check. The keys
''' are those that were checked.
''' </summary>
Public Structure LizenzDetail
    Dim strMeldung As String
    Dim bolGueltig As Boolean
    Dim intLizenzart As Long            ' 1-2 an diesen Rechner gebunden, 3-4 jeder Rechner, 5-6 lebenslang
    Dim intHDNrGesamt As Long           ' Rechner-ID, an die die Lizenz gebunden ist
    Dim intIDProduktgruppe As Long
    Dim intLizenznummer As Long
    Dim datGueltigAb As Date
    Dim datGueltigBis As Date
    Dim Lizenzkey As String
    Dim Registrierkey As String
    Dim Freischaltkey As String
    Dim LizenzkeyZusatz As String
End Structure

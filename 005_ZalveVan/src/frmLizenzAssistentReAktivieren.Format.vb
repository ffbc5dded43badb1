Partial Public Class frmLizenzAssistentReAktivieren

    ''' <summary>
    ''' Colours each licence row by its check: green when valid, red otherwise.
    ''' </summary>
    Private Sub dgLizenzenMakeFormat()
        For Each aktRow As Infragistics.Win.UltraWinGrid.UltraGridRow In dgLizenzen.Rows
            aktRow.Appearance.ForeColor = If(Equals(aktRow.Cells("Gueltig").Value, True), Color.Green, Color.Red)
        Next
    End Sub

End Class

namespace AsBer.Verwaltung
{
    /// <summary>
    /// The user-DB table a company dialog works on.
    /// </summary>
    public enum Firmentyp
    {
        /// <summary>
        /// Construction company that built the layers (table Baufirma).
        /// </summary>
        Baufirma,

        /// <summary>
        /// Company that writes the report, the "Berichtersteller" (table Firma).
        /// </summary>
        Firma
    }
}

namespace AsBer.Helpers
{
    /// <summary>
    /// The asphalt properties that carry a quality deduction.
    /// </summary>
    public enum AsphaltEigenschaftTyp
    {
        Bindemittelgehalt,
        Siebdurchgang0063,
        Siebdurchgang2,
        SiebdurchgangGrobsieb,
        Spurbildung,
        PSV,
        Kalkhydrat,
        Schichtdicke,
        Verdichtungsgrad,
        Hohlraumgehalt,
        Schichtverbund,
        Ebenheit
    }
}

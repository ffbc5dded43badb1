namespace AsBer.MGA
{
    /// <summary>
    /// Plain value holder for the limits and factors of one property, as the limit panels hand
    /// them to the input controls; every value is 0 (or null) until set.
    /// </summary>
    public class HerkunftWerte
    {
        public double SollwertUnterGrenze { get; set; }
        public double SollwertOberGrenze { get; set; }
        public double SollwertAbsolut { get; set; }
        public double KeineUebernahmeUnterGrenze { get; set; }
        public double KeineUebernahmeOberGrenze { get; set; }
        public double? Abzugsfaktor1 { get; set; }
        public double? Abzugsfaktor2 { get; set; }
        public double? Abzugsfaktor3 { get; set; }
        public double MindestAbzugfaktor { get; set; }
        public bool HRGQualitaetsabzugUnterschreitung { get; set; }
    }
}

/*
 * Holds four double values with public getters and setters and no logic of its own.
 */
namespace AsBer.Schichtdicke
{
    public class HerkunftWerteSchichtdicke
    {
        public double Sollwert { get; set; }
        public double KeineUebernahme { get; set; }
        public double MaxVerguetung { get; set; }
        public double Abzugsfaktor { get; set; }
    }
}

using System;
using Xunit;

namespace AsBer.Tests
{
    public class LicenceTests
    {
        [Fact]
        public void CheckLicense_AsTheProgramCallsIt_RefusesWithAnErrorText()
        {
            var licence = new RENBEDORLizenzAbo.RENBEDORLizenzAbo("RENBEDORAsBer", 11);

            bool valid = licence.CheckLicense(out string customer, out DateTime validUntil, out string error);

            Assert.False(valid);
            Assert.Null(customer);
            Assert.StartsWith("Fehler beim Lizenzieren:", error);
            // The licence database's provider fails in its constructor under Mono, and the half-built
            // connection's finalizer throws; the run must survive it.
            GC.Collect();
            GC.WaitForPendingFinalizers();
        }
    }
}

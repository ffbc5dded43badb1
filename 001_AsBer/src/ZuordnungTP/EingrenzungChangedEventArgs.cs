/*
 * Carries the new core names and areas from the limiting dialog to EingrenzungChanged handlers.
 */
using System;

namespace AsBer.ZuordnungTP
{
    /// <summary>
    /// EventArgs bei Änderung einer Eingrenzung
    /// </summary>
    internal class EingrenzungChangedEventArgs : EventArgs
    {
        public System.Collections.Generic.List<(string name, float fläche)> LstNewBK { get; private set; }

        public EingrenzungChangedEventArgs(System.Collections.Generic.List<(string name, float fläche)> lstBKs)
        {
            // Stores the given list reference, not a copy.
            this.LstNewBK = lstBKs;
        }
    }
}

using Telerik.WinControls;
using Telerik.WinControls.UI;
namespace ZenmeVia
{
    /// <summary>
    /// Drop-down list whose selection cannot be changed by scrolling the mouse wheel over it.
    /// </summary>
    public class RadDropDownListEnhanced : RadDropDownList
    {
		public RadDropDownListEnhanced()
		{
			// Stops MouseWheel from changeing value..
			this.EnableMouseWheel = false;
		}
    }
}

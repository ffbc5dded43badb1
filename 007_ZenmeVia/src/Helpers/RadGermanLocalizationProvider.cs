using Telerik.WinControls;

namespace ZenmeVia.Helpers
{
	/// <summary>
	/// German localization provider for Telerik message boxes.
	/// </summary>
	public class RadGermanLocalizationProvider : RadMessageLocalizationProvider
	{
		/// <summary>
		/// This method gets the localized string for the specified string id.
		/// </summary>
		/// <param name="id">The id for which to return localized string.</param>
		/// <returns>Localized string for the specified id.</returns>
		public override string GetLocalizedString(string id)
		{
			// Only standard message box button ids are translated; any other id falls back to the
			// base provider.
			switch (id)
			{
				// Abort and Cancel share the caption "Abbrechen", so two such buttons would look
				// identical.
				case "Abort":
					return "Abbrechen";
				case "Cancel":
					return "Abbrechen";
				case "Ignore":
					return "Ignorieren";
				case "No":
					return "Nein";
				case "OK":
					return "OK";
				case "Retry":
					return "Wiederholen";
				case "Yes":
					return "Ja";
				default:
					return base.GetLocalizedString(id);
			}
		}
	}
}

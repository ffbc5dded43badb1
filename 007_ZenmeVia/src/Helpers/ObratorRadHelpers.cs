using System;
using System.Drawing;
using System.Windows.Forms;

namespace ZenmeVia.Helpers
{
	/// <summary>
	/// Serializable so the settings can be persisted and reloaded between sessions.
	/// </summary>
	[Serializable]
	public class ObratorRadFormSettings
	{
		public Size FormSize { get; set; }
		public Point FormLocation { get; set; }
		public FormWindowState FormWinState { get; set; }
		public int SplitterDistance { get; set; }

		/// <summary>
		/// Defaults apply when nothing is stored: 1024x768 at the origin, normal state, splitter at
		/// 400.
		/// </summary>
		public ObratorRadFormSettings()
		{
			this.FormSize = new Size(1024, 768);
			this.FormLocation = new Point(0, 0);
			this.FormWinState = FormWindowState.Normal;
			this.SplitterDistance = 400;
		}
	}

	public static class ObratorRadHelpers
	{
		/// <summary>
		/// Loads form settings into form.
		/// </summary>
		/// <param name="settings">The setting to load</param>
		/// <param name="form">The form</param>
		/// <param name="sc">The optional split container</param>
		public static void LoadFormSize(ObratorRadFormSettings settings, Form form, SplitContainer sc = null)
		{
			// Do nothing
			if (settings == null) return;

			// A null form or a too-small splitter distance is not guarded here.
			form.Size = settings.FormSize;
			// A saved location is only used if its top-left corner lies inside some screen's
			// working area, so a disconnected monitor cannot leave the window unreachable.
			if (IsOnScreen(settings.FormLocation))form.Location = settings.FormLocation;
			// The state is set after size and location so a maximized form still keeps its normal
			// bounds for restoring.
			form.WindowState = settings.FormWinState;
			if (sc != null) sc.SplitterDistance = settings.SplitterDistance;

		}

		/// <summary>
		/// Returns true if on location is on a screen. Used to check if form isn't off screen.
		/// </summary>
		/// <param name="formLocation">The form location</param>
		/// <returns>True if on screen</returns>
		private static bool IsOnScreen(Point formLocation)
		{
			// Check if the application has been saved off screen
			foreach (Screen screen in Screen.AllScreens)
			{
				if (screen.WorkingArea.Contains(formLocation))
				{
					return true;
				}
			}
			return false;
		}

		/// <summary>
		/// Maximized and minimized forms store RestoreBounds, so the normal window size is what
		/// gets saved.
		/// </summary>
		public static ObratorRadFormSettings SaveFormSize(Form form, int splitterDist = 0)
		{
			var settings = new ObratorRadFormSettings();

			if (form.WindowState == FormWindowState.Maximized) // Getting maximized windows settings right.
			{
				settings.FormSize = form.RestoreBounds.Size;
				settings.FormLocation = form.RestoreBounds.Location;
				settings.FormWinState = FormWindowState.Maximized;
			}
			else
			{
				if (form.WindowState == FormWindowState.Minimized)
				{
					settings.FormLocation = form.RestoreBounds.Location;
					settings.FormSize = form.RestoreBounds.Size;
				}
				else
				{
					settings.FormLocation = form.Location;
					settings.FormSize = form.Size;
				}
				// A minimized form is saved as Normal so it never reopens minimized.
				settings.FormWinState = FormWindowState.Normal;
			}

			// A distance of zero means no splitter and leaves the stored or default value.
			if (splitterDist != 0) settings.SplitterDistance = splitterDist;

			return settings;
		}

		/// <summary>
		/// Same as the other overload but updates an existing settings object in place; settings
		/// must not be null.
		/// </summary>
		public static void SaveFormSize(Form form, ObratorRadFormSettings settings, int splitterDist = 0)
		{

			if (form.WindowState == FormWindowState.Maximized) // Getting maximized windows settings right.
			{
				settings.FormSize = form.RestoreBounds.Size;
				settings.FormLocation = form.RestoreBounds.Location;
				settings.FormWinState = FormWindowState.Maximized;
			}
			else
			{
				if (form.WindowState == FormWindowState.Minimized)
				{
					settings.FormLocation = form.RestoreBounds.Location;
					settings.FormSize = form.RestoreBounds.Size;
				}
				else
				{
					settings.FormLocation = form.Location;
					settings.FormSize = form.Size;
				}
				settings.FormWinState = FormWindowState.Normal;
			}

			if (splitterDist != 0) settings.SplitterDistance = splitterDist;
		}
	}
}

/*
 * Holds the add-in's settings as public read-write properties that SettingsManager writes to XML
 * and reads back with XmlSerializer. Deserializing first builds a new instance and then sets only
 * the elements the file contains, so any property absent from a saved file keeps the initializer
 * shown here.
 */
namespace ArcGISCommon
{
	/// <summary>
	/// The add-in's stored settings. A new instance holds the values of a store that was never saved.
	/// </summary>
	public class Settings
	{
		/// <summary>
		/// The settings tests compare this default character for character, so changing it means
		/// changing them too.
		/// </summary>
		public string ChimpUrl { get; set; } = "https://imagery.vendor.example/service/";
		public bool DisplayCompass { get; set; } = true;
		/// <summary>
		/// 0 is meters and 1 is feet.
		/// </summary>
		public int Units { get; set; } = 1;
		/// <summary>
		/// Flags without an initializer start false.
		/// </summary>
		public bool DisplayFootprint { get; set; }
		public bool DisplayLocation { get; set; }
		public bool DisplayViewRegion { get; set; }
		public bool DisplayViewOptimized { get; set; }
		public bool RotateMap { get; set; }
		public bool ZoomToPolygon { get; set; }
		public bool SyncImageToMap { get; set; }
		public bool SyncMapToImage { get; set; }
		/// <summary>
		/// Of OverlaySelected, OverlayAll and OverlayNone, only OverlayNone starts true.
		/// </summary>
		public bool OverlaySelected { get; set; }
		public bool OverlayAll { get; set; }
		public bool OverlayNone { get; set; } = true;
		public bool OverlayOpacity { get; set; }
		public bool ExternalCoordConvr { get; set; }
		public int ExtractType { get; set; }
		public string ExtractFileName { get; set; } = "";
		public bool RemoveExtractedCompass { get; set; }
		public bool RemoveExtractedOverlays { get; set; }
		public bool RemoveExtractedShotDate { get; set; }
		/// <summary>
		/// Defaults to 1000; the round-trip test saves 20 to prove a stored value replaces it.
		/// </summary>
		public int PointCountLimit { get; set; } = 1000;
		public bool CheckUpdates { get; set; }
		public bool DisplayCountourLines { get; set; }
		public string MajorDistance { get; set; } = "";
		public string MinorDistance { get; set; } = "";
		/// <summary>
		/// Colors are "#RRGGBB" hex text, and both start as black; the round-trip test stores
		/// "#0A00FF".
		/// </summary>
		public string MajorColor { get; set; } = "#000000";
		public string MinorColor { get; set; } = "#000000";
		public string UserName { get; set; } = "";
		public string Password { get; set; } = "";
		public string RememberMe { get; set; } = "TRUE";
	}
}

using System;
using System.IO;
using System.Xml.Serialization;

namespace ArcGISCommon
{
	/// <summary>
	/// Keeps Settings as XML in the Jallenex folder under ApplicationData.
	/// </summary>
	public class SettingsManager : ISettingsManager<Settings>
	{
		static readonly XmlSerializer Serializer = new XmlSerializer(typeof(Settings));

		static string SettingsFile
		{
			get
			{
				return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Jallenex", "ArcGisProConnectSettings.xml");
			}
		}

		/// <summary>
		/// With no file saved yet, this gives the defaults of a new Settings.
		/// </summary>
		public Settings LoadSettings()
		{
			if (!File.Exists(SettingsFile))
			{
				return new Settings();
			}
			using (var inputStream = File.OpenRead(SettingsFile))
			{
				return LoadSettings(inputStream);
			}
		}

		public Settings LoadSettings(Stream inputStream)
		{
			return (Settings)Serializer.Deserialize(inputStream);
		}

		public void SaveSettings(Settings settings)
		{
			Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile));
			using (var outputStream = File.Create(SettingsFile))
			{
				SaveSettings(settings, outputStream);
			}
		}

		public void SaveSettings(Settings settings, Stream outputStream)
		{
			Serializer.Serialize(outputStream, settings);
		}
	}
}

/*
 * Uses xUnit to test orientation parsing and angles, the CSV-to-point conversion through a
 * delaying stub converter, Proxy equality and conversion, and SettingsManager storing and loading
 * XML. The parser test switches the current culture to German and restores it in finally, so other
 * tests keep their culture even if the call throws. xUnit builds a new SettingsManagerTests per
 * test, so each settings test gets its own random ApplicationData folder.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading.Tasks;
using ArcGISCommon;
using Xunit;

namespace ArcGISCommon.Tests
{
	public class ImageOrientationUtilsTests
	{
		[Fact]
		public void OnlyTheFiveUpperCaseLettersGiveAnOrientation()
		{
			Assert.Equal(
				new List<ImageOrientation> { ImageOrientation.North, ImageOrientation.South, ImageOrientation.East, ImageOrientation.West, ImageOrientation.Ortho },
				new[] { "N", "S", "E", "W", "O" }.Select(ImageOrientationUtils.StringOrientationToImageOrientation).ToList());
			// Parsing is case-sensitive: lower-case "n" throws rather than mapping to North.
			Assert.Throws<ArgumentException>(() => ImageOrientationUtils.StringOrientationToImageOrientation("n"));
		}

		[Fact]
		public void AnglesRunCounterclockwiseFromEastAndOrthoIsNorth()
		{
			// East is 0 and each counterclockwise quarter turn adds 90, giving North 90, West 180
			// and South 270.
			Assert.Equal(
				new[] { 0.0, 90.0, 180.0, 270.0, 90.0 },
				new[] { ImageOrientation.East, ImageOrientation.North, ImageOrientation.West, ImageOrientation.South, ImageOrientation.Ortho }.Select(o => o.ToAngleInDegrees()));
		}
	}

	public class LatLongCsvParserTests
	{
		// The host hands these in; here a WGS84 layer whose map point is x = longitude, y = latitude.
		class Wgs84Layer : ILayer, ISpatialReference
		{
			public ISpatialReference GetSpatialReference() => this;
		}

		class MapPoint : IMapPoint
		{
			public double X { get; set; }
			public double Y { get; set; }
		}

		class PlainConverter : ISpatialConverter
		{
			public async Task<IMapPoint> LatLongToMapPointAsync(double latitude, double longitude, double elevation, ILayer layer)
			{
				// A later point finishing sooner must not change the order.
				await Task.Delay(latitude > 41 ? 1 : 30);
				return new MapPoint { X = longitude, Y = latitude };
			}
		}

		[Fact]
		public async Task PointsKeepTheInputOrderAndRepeatTheFirstLast()
		{
			// Dot decimals are read the same where the culture writes a comma.
			var culture = System.Globalization.CultureInfo.CurrentCulture;
			System.Globalization.CultureInfo.CurrentCulture = new System.Globalization.CultureInfo("de-DE");
			IList<IMapPoint> points;
			try
			{
				// The pairs are (40.5, -75.25), (41, -76) and (42, -77); only latitude 42 is above
				// 41, so the third conversion ends after 1 ms while the first two wait 30 ms.
				points = await new LatLongCsvParser(new PlainConverter()).CsvToPointsAsync("40.5,-75.25,41,-76,42,-77", new Wgs84Layer());
			}
			finally
			{
				System.Globalization.CultureInfo.CurrentCulture = culture;
			}

			// Three pairs give four points, with the first point appended again at the end.
			Assert.Equal(new[] { -75.25, -76, -77, -75.25 }, points.Select(p => p.X));
			Assert.Equal(new[] { 40.5, 41, 42, 40.5 }, points.Select(p => p.Y));
		}
	}

	public class ProxyTests
	{
		class DerivedProxy : Proxy<string>
		{
			public DerivedProxy(string target) : base(target) { }
		}

		[Fact]
		public void ProxiesOfTheSameTypeCompareByTarget()
		{
			var proxy = new Proxy<string>("a");
			// The new string call builds a separate instance equal to "a", so these checks test
			// value equality of targets, not reference identity.
			var same = new Proxy<string>(new string('a', 1));

			Assert.True(proxy == same);
			Assert.True(proxy.Equals((object)same));
			Assert.Equal(proxy.GetHashCode(), same.GetHashCode());
			Assert.True(proxy != new Proxy<string>("b"));
			// == must accept null operands without throwing.
			Assert.False(proxy == null);
			Assert.True((Proxy<string>)null == null);
			// A subclass with the same target is not equal, so equality needs the same runtime
			// type.
			Assert.False(proxy.Equals((object)new DerivedProxy("a")));
			Assert.False(new Proxy<string>(null).HasTarget());
			string target = proxy;
			Assert.Equal("a", target);
		}
	}

	public class SettingsManagerTests
	{
		/// <summary>
		/// The folder is not created here; SaveSettings creates the directories it needs.
		/// </summary>
		readonly string applicationData = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());

		public SettingsManagerTests()
		{
			// Mono takes ApplicationData from XDG_CONFIG_HOME: the user's own settings stay untouched.
			Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", applicationData);
		}

		[Fact]
		public void AStoreNeverSavedGivesTheFormsInitialValues()
		{
			// No file exists in the new folder, so LoadSettings returns new Settings().
			var settings = new SettingsManager().LoadSettings();

			Assert.Equal(1, settings.Units);
			Assert.True(settings.DisplayCompass && settings.OverlayNone);
			Assert.False(settings.SyncImageToMap || settings.RotateMap || settings.CheckUpdates);
			Assert.Equal(1000, settings.PointCountLimit);
			Assert.Equal("#000000", settings.MajorColor);
			Assert.Equal("https://imagery.vendor.example/service/", settings.ChimpUrl);
			Assert.Equal("TRUE", settings.RememberMe);
		}

		[Fact]
		public void SavedSettingsLoadBackFromTheJallenexFolderAndFromAStream()
		{
			var settingsManager = new SettingsManager();
			settingsManager.SaveSettings(new Settings { Units = 0, SyncMapToImage = true, MajorColor = "#0A00FF", PointCountLimit = 20 });

			var loaded = settingsManager.LoadSettings();
			Assert.True(File.Exists(Path.Combine(applicationData, "Jallenex", "ArcGisProConnectSettings.xml")));
			Assert.Equal(0, loaded.Units);
			Assert.True(loaded.SyncMapToImage);
			Assert.Equal("#0A00FF", loaded.MajorColor);

			var stream = new MemoryStream();
			settingsManager.SaveSettings(loaded, stream);
			// Serialize leaves the position at the end of the stream; without rewinding,
			// Deserialize would find no root element and throw.
			stream.Position = 0;
			Assert.Equal(20, settingsManager.LoadSettings(stream).PointCountLimit);
		}
	}
}

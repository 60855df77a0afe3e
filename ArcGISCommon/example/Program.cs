using System;
using System.Threading.Tasks;

namespace ArcGISCommon.Example
{
	/// <summary>
	/// Does the host's part: example "LAT,LONG,LAT,LONG,..." ORIENTATION_LETTER
	/// </summary>
	public static class Program
	{
		// The host's map types, reduced to a WGS84 layer whose map point is x = longitude, y = latitude.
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
			public Task<IMapPoint> LatLongToMapPointAsync(double latitude, double longitude, double elevation, ILayer layer)
			{
				return Task.FromResult<IMapPoint>(new MapPoint { X = longitude, Y = latitude });
			}
		}

		public static void Main(string[] args)
		{
			var points = new LatLongCsvParser(new PlainConverter()).CsvToPointsAsync(args[0], new Wgs84Layer()).Result;
			foreach (var point in points)
			{
				Console.WriteLine($"x {point.X} y {point.Y}");
			}
			var orientation = ImageOrientationUtils.StringOrientationToImageOrientation(args[1]);
			Console.WriteLine($"{orientation}: {orientation.ToAngleInDegrees()} degrees");
		}
	}
}

using System.Collections.Generic;
using System.Threading.Tasks;

namespace ArcGISCommon
{
	public class LatLongCsvParser 
	{
		ISpatialConverter _spatialConverter;

		public LatLongCsvParser(ISpatialConverter spatialConverter)
		{
			_spatialConverter = spatialConverter;
		}

		public async Task<IList<IMapPoint>> CsvToPointsAsync(string latLongCsv, ILayer layer)
		{
			// Expects alternating latitude,longitude values with dot decimals, whatever the culture;
			// an odd count makes the last i + 1 index throw IndexOutOfRangeException.
			var latLongPairs = latLongCsv.Split(',');
			var mapPoints = new List<IMapPoint>();

			for (var i = 0; i < latLongPairs.Length; i += 2)
			{
				var latitude = System.Convert.ToDouble(latLongPairs[i], System.Globalization.CultureInfo.InvariantCulture);
				var longitude = System.Convert.ToDouble(latLongPairs[i + 1], System.Globalization.CultureInfo.InvariantCulture);

				// Conversions run one at a time, so points keep the input order.
				var mapPoint = await _spatialConverter.LatLongToMapPointAsync(latitude, longitude, 0, layer);
				mapPoints.Add(mapPoint);			
			}
			// Add an extra closing point to the polygon
			mapPoints.Add(mapPoints[0]);
			return mapPoints;
		}
	}
}

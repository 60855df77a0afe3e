/*
 * Declares the contracts the rest of the library codes against: annotations that can be shown,
 * hidden and given geometry asynchronously, plain geometry and spatial-reference types, builders
 * that turn coordinates into points and polylines, a converter from latitude and longitude to map
 * points, and a generic settings loader and saver. No implementations appear here, so projection,
 * drawing and storage happen wherever these interfaces are implemented.
 */
namespace ArcGISCommon
{
	public interface IAnnotation
	{
		bool IsVisible { get; }

		System.Threading.Tasks.Task ShowAsync();
		System.Threading.Tasks.Task HideAsync();
	}

	public interface ICIMSymbol
	{
	}

	public interface ICIMSymbolReference
	{
		ICIMSymbol Symbol { get; set; }
	}

	/// <summary>
	/// A footprint annotation has a location, a view outline and an image outline, and each has its
	/// own enable setter.
	/// </summary>
	public interface IFootprintAnnotation : IAnnotation
	{
		System.Threading.Tasks.Task SetLocationAsync(IMapPoint mapPoint);
		System.Threading.Tasks.Task SetImageOrientationAsync(ImageOrientation orientation);
		System.Threading.Tasks.Task SetViewPolygonAsync(IPolyline polygon);
		System.Threading.Tasks.Task SetImagePolygonAsync(IPolyline polygon);
		System.Threading.Tasks.Task SetLocationAnnotationEnabledAsync(bool enabled);
		System.Threading.Tasks.Task SetViewAnnotationEnabledAsync(bool enabled);
		System.Threading.Tasks.Task SetImageAnnotationEnabledAsync(bool enabled);
	}

	public interface ILayer
	{
		ISpatialReference GetSpatialReference();
	}

	public interface IMapPoint
	{
		double X { get; }
		double Y { get; }
	}

	public interface IMapPointBuilder
	{
		IMapPoint CreateMapPoint(double x, double y, ISpatialReference spatialReference);
	}

	public interface IPointAnnotation : IAnnotation
	{
		ICIMSymbolReference SymbolReference { get; set; }
		System.Threading.Tasks.Task SetGeometryAsync(IMapPoint point);
		System.Threading.Tasks.Task SetAngleAsync(double angle);
	}

	public interface IPolyline
	{
	}

	public interface IPolylineAnnotation : IAnnotation
	{
		System.Threading.Tasks.Task SetGeometryAsync(IPolyline polyline);
	}

	public interface IPolylineBuilder
	{
		/// <summary>
		/// Each call adds one part built from the given points, and ToGeometry then produces the
		/// polyline.
		/// </summary>
		void AddPart(System.Collections.Generic.IEnumerable<IMapPoint> points);
		IPolyline ToGeometry();
	}

	public enum ImageOrientation
	{
		North,
		South,
		East,
		West,
		Ortho
	}

	public interface ISettingsManager<TSettings>
	{
		TSettings LoadSettings();
		TSettings LoadSettings(System.IO.Stream inputStream);
		void SaveSettings(TSettings settings);
		void SaveSettings(TSettings settings, System.IO.Stream outputStream);
	}

	public interface ISpatialReference
	{
	}

	public interface ISpatialConverter
	{
		/// <summary>
		/// LatLongCsvParser calls this once for each coordinate pair and always passes an elevation
		/// of 0.
		/// </summary>
		System.Threading.Tasks.Task<IMapPoint> LatLongToMapPointAsync(double latitude, double longitude, double elevation, ILayer layer);
	}
}

/*
 * Maps one-letter orientation codes to ImageOrientation values, and maps those values to angles in
 * degrees.
 */
namespace ArcGISCommon
{
	public static class ImageOrientationUtils
	{
		/// <summary>
		/// Matching is exact and case-sensitive, so lowercase, null or any other text throws
		/// ArgumentException.
		/// </summary>
		public static ImageOrientation StringOrientationToImageOrientation(string orientation)
		{
			switch (orientation)
			{
				case "N":
					return ImageOrientation.North;
				case "S":
					return ImageOrientation.South;
				case "E":
					return ImageOrientation.East;
				case "W":
					return ImageOrientation.West;
				case "O":
					return ImageOrientation.Ortho;
				default:
					throw new System.ArgumentException($"Invalid orientation: {orientation}");
			}
		}
		/// <summary>
		/// East is 0 and each step through North, West and South adds 90. Ortho and any unlisted
		/// value fall back to 90, the same angle as North.
		/// </summary>
		public static double ToAngleInDegrees(this ImageOrientation orientation)
		{
			switch (orientation)
			{
				case ImageOrientation.East:
					return 0.0;
				case ImageOrientation.North:
					return 90.0;
				case ImageOrientation.West:
					return 180.0;
				case ImageOrientation.South:
					return 270.0;
				default:
					return 90.0;
			}
		}
	}
}

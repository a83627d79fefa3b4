/*
 * Three polyline drawing styles, numbered 0 to 2. The Guid gives the enum a fixed COM identity.
 */
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[Guid("A936A1E1-4D07-11CF-A48D-00AA005119FB")]
	public enum PolylineRendition
	{
		Polyline3D = 0,
		Polyline2DThin = 1,
		Polyline2DThick = 2
	}
}

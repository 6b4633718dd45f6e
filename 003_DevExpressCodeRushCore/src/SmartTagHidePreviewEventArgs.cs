using System.Drawing;

namespace DevExpress.CodeRush.Core
{
	/// <summary>
	/// Provides rectangle parameter to the 
	/// <see cref="SmartTagHidePreviewEventHandler"/> delegate.
	/// </summary>
	public class SmartTagHidePreviewEventArgs : SmartTagPreviewEventArgs
	{
		/// <summary>
		/// Create a new instance of the <see cref="SmartTagPreviewEventArgs"/> class specifying a rectangle that is limited by a bounding box for hiding preview for a <see cref="ISmartTagItem"/> instance.
		/// </summary>
		/// <param name="rect">A rectangle that is limited by a bounding box for hiding preview for a <see cref="ISmartTagItem"/>.</param>
		/// <remarks>
		/// Called by CodeRush Core. You cannot create an instance of this class by yourself.
		/// </remarks>
		public SmartTagHidePreviewEventArgs(Rectangle rect) : base(rect)
		{
		}
	}
}

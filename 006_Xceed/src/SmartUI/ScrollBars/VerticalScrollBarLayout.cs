using System;
using System.Drawing;
using System.Windows.Forms;

namespace Xceed.SmartUI.ScrollBars
{
	/// <summary>
	/// Lays out a vertical scroll bar: the first two items are the end buttons, the third is the
	/// thumb. The thumb's length is the visible share of the track and its top the scrolled share,
	/// the inverse of the Thumb's drag rule.
	/// </summary>
	internal class VerticalScrollBarLayout : SmartLayout
	{
		protected override void Layout()
		{
			if( this.SmartItems.Count < 3 )
				return;

			Size size = this.ContainerSize;
			int button = Math.Min( SystemInformation.VerticalScrollBarWidth, size.Height / 2 );

			SetSmartItemBounds( this.SmartItems[ 0 ], new Rectangle( 0, 0, size.Width, button ) );
			SetSmartItemBounds( this.SmartItems[ 1 ], new Rectangle( 0, size.Height - button, size.Width, button ) );

			SmartItemCollection scrolled = this.SmartItems.AssociatedCollection;
			int track = size.Height - 2 * button;
			int needed = Math.Max( 1, scrolled.Layout.SizeNeededForDrawingSmartItems.Height );
			int length = Math.Max( Math.Min( track, 8 ), Math.Min( track, track * scrolled.SizeAvailableForDrawingItems.Height / needed ) );
			int top = button + Math.Min( track - length, scrolled.OffsetScrollBars.Y * track / needed );

			SetSmartItemBounds( this.SmartItems[ 2 ], new Rectangle( 0, top, size.Width, length ) );
		}
	}
}

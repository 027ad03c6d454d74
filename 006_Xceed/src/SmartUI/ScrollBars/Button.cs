using System;
using System.Drawing;
using System.Windows.Forms;
using Xceed.SmartUI.Attributes;

namespace Xceed.SmartUI.ScrollBars
{
	/// <summary>
	/// One part of a scroll bar. Arrow buttons scroll the collection by one line on mouse down;
	/// the Thumb subclass scrolls by dragging.
	/// </summary>
	[InternalSmartItem( true )]
	internal class Button : SmartItem
	{
		public Button( ScrollButtonType scrollButtonType, SmartItemCollection collectionWithScroll )
		{
			m_scrollButtonType = scrollButtonType;
			m_collectionWithScroll = collectionWithScroll;
		}

		public ScrollButtonType ScrollButtonType
		{
			get { return m_scrollButtonType; }
		}

		/// <summary>
		/// Scroll bar parts never take the selection.
		/// </summary>
		public override bool CanBeSelected
		{
			get { return false; }
		}

		protected override Size CalculateSize( Graphics graphics, Font font, StringFormat format )
		{
			int width = SystemInformation.VerticalScrollBarWidth;
			return new Size( width, width );
		}

		protected override void OnMouseDown( MouseEventArgs e )
		{
			Point offset = m_collectionWithScroll.OffsetScrollBars;
			int line = this.Font.Height;

			if( m_scrollButtonType == ScrollButtonType.UpScrollButton )
				offset.Y -= line;
			else if( m_scrollButtonType == ScrollButtonType.DownScrollButton )
				offset.Y += line;

			m_collectionWithScroll.OffsetScrollBars = offset;
			this.Invalidate();

			base.OnMouseDown( e );
		}

		protected override void PaintForeground( SmartItemPaintEventArgs e )
		{
			string id = ( m_scrollButtonType == ScrollButtonType.UpScrollButton ) ? "ScrollArrowUp" : "ScrollArrowDown";

			if( e.SmartPaint.UIStyle == global::Xceed.SmartUI.UIStyle.UIStyle.Office2003 || e.SmartPaint.UIStyle == global::Xceed.SmartUI.UIStyle.UIStyle.WindowsXP )
			{
				this.DrawScrollBarPart( id, e.SmartPaint );
			}
			else
			{
				Rectangle bounds = e.Bounds;

				// Sunken while pressed, raised otherwise, like the Thumb's classic bevel.
				if( this.HasMouseDown )
					e.SmartPaint.DrawBorder( SystemColors.ControlDark, SystemColors.ControlDark, bounds );
				else
					e.SmartPaint.DrawBorder( SystemColors.ControlLight, SystemColors.ControlDarkDark, bounds );

				bounds.Inflate( -1, -1 );
				e.SmartPaint.FillRectangle( SystemColors.Control, bounds );
				this.DrawArrow( id, e.SmartPaint, e.Bounds );
			}
		}

		/// <summary>
		/// Draws a themed part over the whole item: "ScrollThumb", "ScrollThumbVertical",
		/// "ScrollGripper", "ScrollGripperVertical", "ScrollArrowUp" or "ScrollArrowDown".
		/// </summary>
		internal void DrawScrollBarPart( string id, SmartItemPaint smartPaint )
		{
			Rectangle bounds = new Rectangle( Point.Empty, this.Bounds.Size );
			int centerX = bounds.Width / 2;
			int centerY = bounds.Height / 2;

			switch( id )
			{
				case "ScrollGripper":
				case "ScrollGripperVertical":
				{
					// Three short grip lines across the middle of the thumb.
					for( int i = -2; i <= 2; i += 2 )
					{
						if( id == "ScrollGripperVertical" )
							smartPaint.FillRectangle( SystemColors.ControlDark, new Rectangle( centerX - 3, centerY + i, 7, 1 ) );
						else
							smartPaint.FillRectangle( SystemColors.ControlDark, new Rectangle( centerX + i, centerY - 3, 1, 7 ) );
					}
				}
				break;

				default:
				{
					Color light = this.HasMouseOver ? SystemColors.ControlLightLight : SystemColors.Control;
					smartPaint.FillShadeRectangle( bounds, light, SystemColors.ControlLight );
					smartPaint.DrawBorder( SystemColors.ControlDark, SystemColors.ControlDark, bounds );
					this.DrawArrow( id, smartPaint, bounds );
				}
				break;
			}
		}

		/// <summary>
		/// A 7-pixel wide triangle in the middle of bounds, for the two arrow ids only.
		/// </summary>
		private void DrawArrow( string id, SmartItemPaint smartPaint, Rectangle bounds )
		{
			bool up = ( id == "ScrollArrowUp" );
			if( !up && id != "ScrollArrowDown" )
				return;

			int centerX = bounds.Width / 2;
			int centerY = bounds.Height / 2;

			for( int i = 0; i < 4; i++ )
			{
				int y = up ? ( centerY - 2 + i ) : ( centerY + 1 - i );
				smartPaint.FillRectangle( SystemColors.ControlText, new Rectangle( centerX - i, y, 2 * i + 1, 1 ) );
			}
		}

		private ScrollButtonType m_scrollButtonType = ScrollButtonType.UpScrollButton;
		private SmartItemCollection m_collectionWithScroll = null;
	}
}

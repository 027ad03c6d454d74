/*
 * Lets the user drag a scroll bar thumb to scroll the items of the collection it belongs to, and
 * paints that thumb. A mouse press records the cursor's screen position and the associated
 * collection's current OffsetScrollBars. While the button is held, each move and the final release
 * call CalcScroll, which scales the cursor's travel along the bar into a new offset and writes it
 * back to OffsetScrollBars. The m_scroll flag links these steps, so CalcScroll runs only between a
 * press and the following release. Painting uses named themed parts for the Office2003 and
 * WindowsXP styles and a drawn raised box otherwise.
 */
using System;

using System.Drawing;
using System.Windows.Forms;

using Xceed.SmartUI;
using Xceed.Utils.Drawing;

namespace Xceed.SmartUI.ScrollBars
{
	internal class Thumb : Button
	{
       public Thumb( ScrollButtonType scrollButtonType, SmartItemCollection collectionWithScroll ) : base( scrollButtonType, collectionWithScroll )
        {

        }

        /// <summary>
        /// Value of the collection's OffsetScrollBars at mouse press. Every drag position is
        /// computed from this base rather than from the previous move, so integer rounding does not
        /// build up over many moves.
        /// </summary>
        private Point m_startOffsetScrollBars = Point.Empty;
        /// <summary>
        /// Cursor position at mouse press, in screen coordinates because it comes from
        /// Control.MousePosition, as do the positions CalcScroll compares it with.
        /// </summary>
        private Point m_startPoint = Point.Empty;

          /// <summary>
          /// True from a mouse press on the thumb until the following release; it guards CalcScroll
          /// in the move and up handlers.
          /// </summary>
          private bool m_scroll = false;

          #region DefaultAccessibleDefaultActionDescription Property (override)

          /// <summary>
          /// Hidden from editor browsing; the thumb offers no default action description.
          /// </summary>
          [System.ComponentModel.EditorBrowsable( System.ComponentModel.EditorBrowsableState.Never )]
          protected override string DefaultAccessibleDefaultActionDescription
          {
              get
              {
                  return null;
              }
          }

          #endregion

          #region DefaultAccessibleDescription Property (override)

          protected override string DefaultAccessibleDescription
          {
              get
              {
                  return "Indicates the current position, and can be dragged to change it directly";
              }
          }


          #endregion

          #region DefaultAccessibleName (override)

          protected override string DefaultAccessibleName
          {
              get
              {
                  return "Position";
              }
          }

          #endregion

          /// <summary>
          /// Turns the cursor's travel since the press into a scroll offset. Travel along the bar
          /// is multiplied by the size the items need and divided by the available size less two
          /// system scroll bar widths, with a floor of 1 so the divisor is never zero. Example:
          /// needed height 1000, available 240 and width 17 give a track of 206, so dragging 20
          /// pixels yields 20 * 1000 / 206 = 97 in integer arithmetic, added to the starting Y.
          /// </summary>
          private void CalcScroll()
          {
              int deltaPosition = 0;
              Point offsetScrollBar = Point.Empty;

              // When the cursor strays sideways from the press point by 8 thumb widths or more,
              // deltaPosition stays 0 and the offset returns to its starting value.
              if( this.ScrollButtonType == ScrollButtonType.VerticalScrollButton )
              {
                  // Do not scroll when mouse goes out of area
                  if( Math.Abs( Control.MousePosition.X - m_startPoint.X ) < 8 * this.Bounds.Width )
                      deltaPosition = Control.MousePosition.Y - m_startPoint.Y;

                  offsetScrollBar = new Point(
                    m_startOffsetScrollBars.X,
                      m_startOffsetScrollBars.Y + deltaPosition *
                          this.ContainingCollection.AssociatedCollection.Layout.SizeNeededForDrawingSmartItems.Height /
                          Math.Max( ( this.ContainingCollection.AssociatedCollection.SizeAvailableForDrawingItems.Height - 2 * SystemInformation.VerticalScrollBarWidth), 1 ) );

              }
              else
              {

                  // Do not scroll when mouse goes out of area
                  if( Math.Abs( Control.MousePosition.Y - m_startPoint.Y ) < 8 * this.Bounds.Height )
                      deltaPosition = Control.MousePosition.X - m_startPoint.X;

                  // Same scaling along X, with the sideways tolerance measured against the thumb's
                  // height. The track length here also subtracts twice the system vertical scroll
                  // bar width.
                  offsetScrollBar = new Point(
                      m_startOffsetScrollBars.X + deltaPosition *
                          this.ContainingCollection.AssociatedCollection.Layout.SizeNeededForDrawingSmartItems.Width /
                          Math.Max( ( this.ContainingCollection.AssociatedCollection.SizeAvailableForDrawingItems.Width - 2 * SystemInformation.VerticalScrollBarWidth), 1 ),
                    m_startOffsetScrollBars.Y );

              }

              // A zero delta, from no movement or from leaving the tolerance area, restores the
              // offset recorded at mouse press.
              if( deltaPosition == 0 )
                  this.ContainingCollection.AssociatedCollection.OffsetScrollBars = m_startOffsetScrollBars;
              else
                  this.ContainingCollection.AssociatedCollection.OffsetScrollBars = offsetScrollBar;

          }

          /// <summary>
          /// Starts a drag: it invalidates so the pressed look repaints, then captures the start
          /// cursor position and offset that CalcScroll measures against.
          /// </summary>
          protected override void OnMouseDown( MouseEventArgs e )
          {
              this.Invalidate();
              m_scroll = true;
              m_startPoint = Control.MousePosition;

              m_startOffsetScrollBars = this.ContainingCollection.AssociatedCollection.OffsetScrollBars;
          }

          protected override void OnMouseMove( MouseEventArgs e )
          {
              if( m_scroll )
              {
                  // Scrolls only while the base button also reports HasMouseDown.
                  if( this.HasMouseDown == true )
                      this.CalcScroll();
              }

              base.OnMouseMove( e );
          }

          /// <summary>
          /// Applies the position once more from the release point, then ends the drag; the flag
          /// check keeps a release without a matching press from moving the offset.
          /// </summary>
          protected override void OnMouseUp( MouseEventArgs e )
          {
              this.Invalidate();
              if( m_scroll )
              {
                  this.CalcScroll();
                  m_scroll = false;
              }
          }

          protected override void PaintForeground( SmartItemPaintEventArgs e )
          {
              // Themed styles draw parts looked up by name, and the Vertical suffix selects the
              // vertical variant.
              if( e.SmartPaint.UIStyle == global::Xceed.SmartUI.UIStyle.UIStyle.Office2003 || e.SmartPaint.UIStyle == global::Xceed.SmartUI.UIStyle.UIStyle.WindowsXP )
              {
                  string id = "ScrollThumb";
                  if( this.ScrollButtonType == ScrollButtonType.VerticalScrollButton )
                      id += "Vertical";

                  this.DrawScrollBarPart( id, e.SmartPaint );

                  id = string.Empty;
                  // The gripper is drawn only when the thumb is longer along its axis than it is
                  // thick, so a thumb squeezed below square shows no grip.
                  if( this.ScrollButtonType == ScrollButtonType.VerticalScrollButton )
                  {
                      if( e.Bounds.Height > e.Bounds.Width )
                          id = "ScrollGripperVertical";
                  }
                  else
                  {
                      if( e.Bounds.Width > e.Bounds.Height )
                          id = "ScrollGripper";
                  }

                  if( id.Length > 0 )
                      this.DrawScrollBarPart( id, e.SmartPaint );
              }
              else
              {
                  // Classic look: two nested one-pixel borders give a raised edge, then the inside
                  // is filled. A 20 by 100 thumb gets a filled area of 16 by 96.
                  Rectangle bounds = e.Bounds;

                  e.SmartPaint.DrawBorder( SystemColors.ControlLight, SystemColors.ControlDarkDark, bounds );
                  bounds.Inflate( -1, -1 );

                  e.SmartPaint.DrawBorder( SystemColors.ControlLightLight, SystemColors.ControlDark, bounds );
                  bounds.Inflate( -1, -1 );

                  e.SmartPaint.FillRectangle( SystemColors.Control, bounds );
              }
          }



    }
}

/*
 * Places the two arrow buttons of a vertical scroll bar, the first at the top and the second at
 * the bottom, each as wide as the system vertical scroll bar. With fewer than two items nothing is
 * placed.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Xceed.SmartUI.ScrollBars
{
	internal class VerticalButtonScrollBarLayout : VerticalScrollBarLayout
	{
        protected override void Layout()
        {
            if( this.SmartItems.Count >= 2 )
            {
                int height = SystemInformation.VerticalScrollBarWidth;

                // Auto check that it fit in available space, otherwise it size down buttons.
                if( this.ContainerSize.Height > 2 * height )
                {
                    SetSmartItemBounds( this.SmartItems[ 0 ], new Rectangle( 0, 0, height, height ) );
                    SetSmartItemBounds( this.SmartItems[ 1 ], new Rectangle( 0, ContainerSize.Height - height, height, height ) );
                }
                else
                {
                    // When the bar is too short for two square buttons, each button takes half the
                    // height. A 31-pixel bar gives two 15-pixel buttons at 0 and 16, leaving one
                    // pixel between them.
                    int halfHeight = ContainerSize.Height / 2;

                    SetSmartItemBounds( this.SmartItems[ 0 ], new Rectangle( 0, 0, height, halfHeight ) );
                    SetSmartItemBounds( this.SmartItems[ 1 ], new Rectangle( 0, ContainerSize.Height - halfHeight, height, halfHeight ) );
                }
            }
        }


		public VerticalButtonScrollBarLayout()
		{
		}
	}
}

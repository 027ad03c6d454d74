using System.Drawing;
using System.Drawing.Drawing2D;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
	/// <summary>
	/// SmartSkin for a chevron ('>' or to the right) arrow
	/// </summary>
    public class ChevronSkin : SmartSkin
    {
        private Color m_color1 = Color.Empty;
        private Color m_color2 = Color.Empty;
        private const int Diameter = 17;

        /// <summary>
        /// Initialize a new instance of the ChevronSkin class
        /// </summary>
        public ChevronSkin()
            : base()
        {
        }

        /// <summary>
        /// Initialize a new instance of the ChevronSkin class
        /// </summary>
        /// <param name="gradientColor1">First color of gradient</param>
        /// <param name="gradientColor2">Second color of gradient</param>
        public ChevronSkin(Color gradientColor1, Color gradientColor2)
            : base()
        {
            m_color1 = gradientColor1;
            m_color2 = gradientColor2;
        }
    }
}

namespace Xceed.SmartUI.UIStyle
{
    /// <summary>
    /// Pixel widths of the four border strips of a skin's bitmap.
    /// </summary>
    public struct Margins
    {
        /// <summary>
        /// Margins of zero on every side.
        /// </summary>
        public static readonly Margins Empty = new Margins(0, 0, 0, 0);

        private int m_left;
        private int m_right;
        private int m_top;
        private int m_bottom;

        public Margins(int left, int right, int top, int bottom)
        {
            m_left = left;
            m_right = right;
            m_top = top;
            m_bottom = bottom;
        }

        public int Left { get { return m_left; } }
        public int Right { get { return m_right; } }
        public int Top { get { return m_top; } }
        public int Bottom { get { return m_bottom; } }
        public int LeftPlusRight { get { return m_left + m_right; } }
        public int TopPlusBottom { get { return m_top + m_bottom; } }
    }
}

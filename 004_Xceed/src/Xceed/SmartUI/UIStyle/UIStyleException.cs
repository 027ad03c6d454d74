using System;

namespace Xceed.SmartUI.UIStyle
{
    /// <summary>
    /// Error raised while reading or caching the system theme.
    /// </summary>
    public class UIStyleException : Exception
    {
        public UIStyleException(string message, Exception innerException)
            : base(message, innerException)
        {
        }
    }
}

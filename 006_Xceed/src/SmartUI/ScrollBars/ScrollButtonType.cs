namespace Xceed.SmartUI.ScrollBars
{
	/// <summary>
	/// The part of a scroll bar a Button is: an arrow button, or the thumb of a vertical or
	/// horizontal bar.
	/// </summary>
	internal enum ScrollButtonType
	{
		UpScrollButton,
		DownScrollButton,
		VerticalScrollButton,
		HorizontalScrollButton
	}
}

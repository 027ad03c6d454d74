namespace Xceed.SmartUI
{
  /// <summary>
  /// The portion of a SmartItem found at a point.
  /// </summary>
  public enum SmartItemSection
  {
    Inside,
    DropDown
  }

  /// <summary>
  /// What caused a SmartItem to be clicked.
  /// </summary>
  public enum ClickSource
  {
    Code,
    Mnemonic,
    Mouse,
    Keyboard
  }

  /// <summary>
  /// Implemented by SmartItems whose child items can be shown or hidden.
  /// </summary>
  public interface IExpandable
  {
    bool Expanded
    {
      get;
    }
  }
}

/// <summary>
/// Version strings kept as constants; SystemTheme uses BaseVersion as the first part of its cached
/// resource file names.
/// </summary>
internal class _XceedVersionInfo
{
  public const string BaseVersion = "3.3";
  public const string Version = "3.3.6061.0";
  public const string FullVersion = "3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6";
  public const string DesignFullName = "Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6";

  public const int ResourceFileRevisionNumber = 0;
}

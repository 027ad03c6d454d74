namespace Xceed.Utils.Licensing
{
  /// <summary>
  /// Reasons a license key is refused; the name is the text of an XceedLicenseManagerException.
  /// </summary>
  internal enum LicenseErrorCode
  {
    InvalidKey = 1
  }
}

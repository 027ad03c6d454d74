namespace PrintPreview5
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The preview component as client code uses it: its methods (_Preview, same IID) and its
    /// events (__Preview_Event). "new Preview()" creates a PreviewClass.
    /// </summary>
    [ComImport]
    [Guid("11A62118-B2EE-42A4-A57E-8DFDFF8B74C4")]
    [CoClass(typeof(PreviewClass))]
    public interface Preview : _Preview, __Preview_Event
    {
    }
}

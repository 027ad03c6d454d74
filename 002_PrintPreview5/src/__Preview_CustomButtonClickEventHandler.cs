/*
 * Parameterless delegate with the same signature as __Preview.CustomButtonClick, hidden from COM.
 */
namespace PrintPreview5
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void __Preview_CustomButtonClickEventHandler();
}

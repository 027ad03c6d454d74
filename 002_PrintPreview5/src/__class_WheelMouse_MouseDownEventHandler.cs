/*
 * Delegate matching __class_WheelMouse.MouseDown's two short coordinates, hidden from COM.
 */
namespace PrintPreview5
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void __class_WheelMouse_MouseDownEventHandler([In] short X, [In] short Y);
}

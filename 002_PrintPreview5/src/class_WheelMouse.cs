namespace PrintPreview5
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The wheel mouse hook as client code uses it: Hook (_class_WheelMouse, same IID) and the
    /// MouseUp and MouseDown events. "new class_WheelMouse()" creates a class_WheelMouseClass.
    /// </summary>
    [ComImport]
    [Guid("0293DCCF-DF3E-4C23-9B14-C908EF032E77")]
    [CoClass(typeof(class_WheelMouseClass))]
    public interface class_WheelMouse : _class_WheelMouse, __class_WheelMouse_Event
    {
    }
}

/*
 * Binds a creatable COM class whose Hook method and MouseUp and MouseDown events come from the
 * runtime, not from C# bodies.
 */
namespace PrintPreview5
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The source-interface list is null-separated and ends with a double null. It names
    /// __class_WheelMouse, whose methods become these events.
    /// </summary>
    [ComImport, Guid("7A048862-57BD-4CF8-8D83-61D2043E5C03"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("PrintPreview5.__class_WheelMouse" + "\0" + "\0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class class_WheelMouseClass : _class_WheelMouse, class_WheelMouse, __class_WheelMouse_Event
    {
        public virtual extern event __class_WheelMouse_MouseUpEventHandler MouseUp;
        public virtual extern event __class_WheelMouse_MouseDownEventHandler MouseDown;

        /// <summary>
        /// Must keep the same DispId as _class_WheelMouse.Hook, since calls are matched by that
        /// number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809347)]
        public virtual extern void Hook([In, Out] ref int hWnd);
    }
}

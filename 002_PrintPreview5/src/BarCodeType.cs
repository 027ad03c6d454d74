namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The interop names only the type; its members are in the component's type library and are
    /// not known here.
    /// </summary>
    public enum BarCodeType
    {
    }
}

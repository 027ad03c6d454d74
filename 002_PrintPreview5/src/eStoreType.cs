/*
 * Two storage values with implicit numbering: prSTExternal is 0 and prSTInternal is 1.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("1FED4C3B-A881-4D14-8EE8-40429AC01459")]
    public enum eStoreType
    {
        prSTExternal,
        prSTInternal
    }
}

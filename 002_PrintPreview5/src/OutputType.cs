namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    public enum OutputType
    {
        /// <summary>
        /// Default is -1, as prBNDefault and prZMDefault are: EndDocument sends it when the caller
        /// leaves ThisOutput out.
        /// </summary>
        prOTDefault = -1
    }
}

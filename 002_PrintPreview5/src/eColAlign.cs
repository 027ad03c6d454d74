namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("B6EB0B33-7FA7-4A37-BFF2-49EA173092B1")]
    public enum eColAlign
    {
        prCALeft = 0,
        prCARight = 1,
        prCACenter = 2,
        /// <summary>
        /// Decimal alignment has no counterpart in eAlignType, which has Justify in its place.
        /// </summary>
        prCADecimal = 3,
        /// <summary>
        /// prCAError and prCAMixed are -1: ModifyColumn's default for "leave as it is"; its other
        /// declarations pass -1 in their place.
        /// </summary>
        prCAError = -1,
        prCAMixed = -1
    }
}

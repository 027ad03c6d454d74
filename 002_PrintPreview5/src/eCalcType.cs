namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("61902077-61B3-4895-ABF9-7E78BCA35F09")]
    public enum eCalcType
    {
        /// <summary>
        /// None is 0, so a zeroed setting means no totals are calculated.
        /// </summary>
        prCCNone = 0,
        prCCCount = 1,
        prCCSum = 2,
        prCCMin = 3,
        prCCMax = 4,
        prCCAverage = 5,
        /// <summary>
        /// prCTError and prCTNone are -1: ModifyColumn's default for "leave as it is"; its other
        /// declarations pass -1 in their place.
        /// </summary>
        prCTError = -1,
        prCTNone = -1
    }
}

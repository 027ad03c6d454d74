namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("8EE491FB-14C5-46C4-BB5A-38ED2A8F6A18")]
    public enum eFormatType
    {
        prFMGeneral = 0,
        prFMPercent = 1,
        prFMNumber = 2,
        prFMDateTime = 3,
        prFMCurrency = 4,
        /// <summary>
        /// prFTError and prFTAuto are -1: ModifyColumn's default for "leave as it is"; its other
        /// declarations pass -1 in their place.
        /// </summary>
        prFTError = -1,
        prFTAuto = -1
    }
}

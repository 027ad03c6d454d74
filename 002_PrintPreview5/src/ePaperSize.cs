/*
 * Paper sizes numbered 1 to 42 with no 0 member, so default(ePaperSize) matches no name. Each
 * value is passed to COM as its integer.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("5672FB88-4688-41D3-B24E-5F64148C762D")]
    public enum ePaperSize
    {
        prPSLetter = 1,
        prPSLetterSmall = 2,
        prPSTabloid = 3,
        prPSLedger = 4,
        prPSLegal = 5,
        prPSStatement = 6,
        prPSExecutive = 7,
        prPSA3 = 8,
        prPSA4 = 9,
        prPSA4Small = 10,
        prPSA5 = 11,
        prPSB4 = 12,
        prPSB5 = 13,
        prPSFolio = 14,
        prPSQuarto = 15,
        prPS10x14 = 16,
        prPS11x17 = 17,
        prPSNote = 18,
        prPSEnv9 = 19,
        prPSEnv10 = 20,
        prPSEnv11 = 21,
        prPSEnv12 = 22,
        prPSEnv14 = 23,
        prPSCSheet = 24,
        prPSDSheet = 25,
        prPSESheet = 26,
        prPSEnvDL = 27,
        /// <summary>
        /// Declaration order is not value order here: C3 is 29, C4 is 30, and C5, declared after
        /// them, is 28. Members must not be renumbered by position.
        /// </summary>
        prPSEnvC3 = 29,
        prPSEnvC4 = 30,
        prPSEnvC5 = 28,
        prPSEnvC6 = 31,
        prPSEnvC65 = 32,
        prPSEnvB4 = 33,
        prPSEnvB5 = 34,
        prPSEnvB6 = 35,
        prPSEnvItaly = 36,
        prPSEnvMonarch = 37,
        prPSEnvPersonal = 38,
        prPSFanfoldUS = 39,
        prPSFanfoldStdGerman = 40,
        prPSFanfoldLglGerman = 41,
        prPSUserDefine = 42
    }
}

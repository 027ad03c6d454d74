// Stand-in for the VBOLock control's type library: the interface and the event interface that
// AxVBOLock's AxLockIt (AxLockIt.cs) calls, with the members exactly as it calls them. The
// DispIds are those that AxLockIt gives its properties. The IIDs belong to the control's type
// library and are not known here, so none is given: on Windows, reference the control's own
// interop assembly (tlbimp of the registered control) instead.

namespace VBOLock
{
    using System.Runtime.InteropServices;

    public interface IActiveFormX
    {
        [DispId(1)]
        bool Visible { get; set; }
        [DispId(2)]
        string ProductID { get; set; }
        [DispId(9)]
        bool Active { get; }
        [DispId(10)]
        bool MakeLicense { get; set; }
        [DispId(11)]
        bool Hidden { get; set; }
        [DispId(-514)]
        bool Enabled { get; set; }

        void AboutBox();
        int GetTrialStatus();
        void SetPath(string pathName);
        void SetOrderButton(int param1);
        string GetUserName();
        string GetRegNumber();
        string GetVBOVersion();
        void SetUserName(string userName);
        void SetUnlockCode(string code);
        string RegisterProduct();
        string DaysRemaining();
        string NumUses();
        string GetCompanyName();
        void AntiCode(bool value);
        void Events(bool events);
        void HideScreen(bool screen);
        void SetTimer(int mS);
        double DaysInstalled();
        void ExpireLicense(int expire);
        void RevertLicense(int revert);
        void UseBios(int allow);
        void UseNetWork(int allow);
        void AntiDump();
        void EnhSoftIce();
        void SetSecurity(string value);
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IActiveFormXEvents
    {
        void OnRegistered();
        void OnMaxtimes();
        void OnIllegal();
        void OnExpired();
        void OnMissing();
        void OnRunning();
        void OnBackDate();
        void OnVerified();
    }
}

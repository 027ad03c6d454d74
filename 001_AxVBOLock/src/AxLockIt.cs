using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using AxHost = System.Windows.Forms.AxHost;
namespace AxVBOLock{
[DesignTimeVisible(true)] [ClsidAttribute("{25c91092-1613-11d3-aa3c-00e0291e4d4f}")] public class AxLockIt : AxHost{
private VBOLock.IActiveFormX ocx=null;
private AxLockItEventMulticaster eventMulticaster;
private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

    public AxLockIt() : base("25c91092-1613-11d3-aa3c-00e0291e4d4f"){
        SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
    }
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1), Browsable(false)
    ] public virtual bool CtlVisible { 
        get { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);}
            return ocx.Visible;
         }
        set { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);}
            ocx.Visible= value;
         }
    }
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(9), Browsable(false)
    ] public virtual bool Active { 
        get { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("Active", AxHost.ActiveXInvokeKind.PropertyGet);}
            return ocx.Active;
         }
    }
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-514), Browsable(false)
    ] public override bool Enabled { 
        get { 
            if (ocx != null && PropsValid()){ return ocx.Enabled;}
            return base.Enabled;
         }
        set { 
            base.Enabled= value;
            if (ocx != null){ ocx.Enabled= value;}
         }
    }
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(2)] public virtual String ProductID { 
        get { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("ProductID", AxHost.ActiveXInvokeKind.PropertyGet);}
            return ocx.ProductID;
         }
        set { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("ProductID", AxHost.ActiveXInvokeKind.PropertySet);}
            ocx.ProductID= value;
         }
    }
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(10)] public virtual bool MakeLicense { 
        get { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("MakeLicense", AxHost.ActiveXInvokeKind.PropertyGet);}
            return ocx.MakeLicense;
         }
        set { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("MakeLicense", AxHost.ActiveXInvokeKind.PropertySet);}
            ocx.MakeLicense= value;
         }
    }
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(11)] public virtual bool Hidden { 
        get { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("Hidden", AxHost.ActiveXInvokeKind.PropertyGet);}
            return ocx.Hidden;
         }
        set { 
            if (ocx == null){ throw new AxHost.InvalidActiveXStateException("Hidden", AxHost.ActiveXInvokeKind.PropertySet);}
            ocx.Hidden= value;
         }
    }



    public virtual void AboutBox(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.AboutBox();
    }

    public virtual int GetTrialStatus(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("GetTrialStatus", AxHost.ActiveXInvokeKind.MethodInvoke);}
        int r = ocx.GetTrialStatus();
        return r;
    }

    public virtual void SetPath(String pathName){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("SetPath", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.SetPath(pathName);
    }

    public virtual void SetOrderButton(int param1){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("SetOrderButton", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.SetOrderButton(param1);
    }

    public virtual String GetUserName(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("GetUserName", AxHost.ActiveXInvokeKind.MethodInvoke);}
        String r = ocx.GetUserName();
        return r;
    }

    public virtual String GetRegNumber(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("GetRegNumber", AxHost.ActiveXInvokeKind.MethodInvoke);}
        String r = ocx.GetRegNumber();
        return r;
    }

    public virtual String GetVBOVersion(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("GetVBOVersion", AxHost.ActiveXInvokeKind.MethodInvoke);}
        String r = ocx.GetVBOVersion();
        return r;
    }

    public virtual void SetUserName(String userName){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("SetUserName", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.SetUserName(userName);
    }

    public virtual void SetUnlockCode(String code){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("SetUnlockCode", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.SetUnlockCode(code);
    }

    public virtual String RegisterProduct(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("RegisterProduct", AxHost.ActiveXInvokeKind.MethodInvoke);}
        String r = ocx.RegisterProduct();
        return r;
    }

    public virtual String DaysRemaining(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("DaysRemaining", AxHost.ActiveXInvokeKind.MethodInvoke);}
        String r = ocx.DaysRemaining();
        return r;
    }

    public virtual String NumUses(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("NumUses", AxHost.ActiveXInvokeKind.MethodInvoke);}
        String r = ocx.NumUses();
        return r;
    }

    public virtual String GetCompanyName(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("GetCompanyName", AxHost.ActiveXInvokeKind.MethodInvoke);}
        String r = ocx.GetCompanyName();
        return r;
    }

    public virtual void AntiCode(bool value){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("AntiCode", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.AntiCode(value);
    }

    public virtual void Events(bool events){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("Events", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.Events(events);
    }

    public virtual void HideScreen(bool screen){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("HideScreen", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.HideScreen(screen);
    }

    public virtual void SetTimer(int mS){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("SetTimer", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.SetTimer(mS);
    }

    public virtual double DaysInstalled(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("DaysInstalled", AxHost.ActiveXInvokeKind.MethodInvoke);}
        double r = (double)ocx.DaysInstalled();
        return r;
    }

    public virtual void ExpireLicense(int expire){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("ExpireLicense", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.ExpireLicense(expire);
    }

    public virtual void RevertLicense(int revert){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("RevertLicense", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.RevertLicense(revert);
    }

    public virtual void UseBios(int allow){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("UseBios", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.UseBios(allow);
    }

    public virtual void UseNetWork(int allow){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("UseNetWork", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.UseNetWork(allow);
    }

    public virtual void AntiDump(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("AntiDump", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.AntiDump();
    }

    public virtual void EnhSoftIce(){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("EnhSoftIce", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.EnhSoftIce();
    }

    public virtual void SetSecurity(String value){
        if (ocx == null){ throw new AxHost.InvalidActiveXStateException("SetSecurity", AxHost.ActiveXInvokeKind.MethodInvoke);}
        ocx.SetSecurity(value);
    }

    public event EventHandler OnRegistered ;
    public event EventHandler OnMaxtimes ;
    public event EventHandler OnIllegal ;
    public event EventHandler OnExpired ;
    public event EventHandler OnMissing ;
    public event EventHandler OnRunning ;
    public event EventHandler OnBackDate ;
    public event EventHandler OnVerified ;

    protected override void CreateSink() {
        try { 
            eventMulticaster = new AxLockItEventMulticaster(this);
            cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(VBOLock.IActiveFormXEvents));
        }
        catch (Exception){
        }
    }

    protected override void DetachSink() {
        try { 
            cookie.Disconnect();
        }catch (Exception){
        }
    }

    protected override void AttachInterfaces() {
        try { 
            ocx = (VBOLock.IActiveFormX) GetOcx();
        }
        catch (Exception){
        }
    }

    internal void RaiseOnOnRegistered(object sender, EventArgs e){
        if (OnRegistered != null){  OnRegistered(sender, e);}
    }
    internal void RaiseOnOnMaxtimes(object sender, EventArgs e){
        if (OnMaxtimes != null){  OnMaxtimes(sender, e);}
    }
    internal void RaiseOnOnIllegal(object sender, EventArgs e){
        if (OnIllegal != null){  OnIllegal(sender, e);}
    }
    internal void RaiseOnOnExpired(object sender, EventArgs e){
        if (OnExpired != null){  OnExpired(sender, e);}
    }
    internal void RaiseOnOnMissing(object sender, EventArgs e){
        if (OnMissing != null){  OnMissing(sender, e);}
    }
    internal void RaiseOnOnRunning(object sender, EventArgs e){
        if (OnRunning != null){  OnRunning(sender, e);}
    }
    internal void RaiseOnOnBackDate(object sender, EventArgs e){
        if (OnBackDate != null){  OnBackDate(sender, e);}
    }
    internal void RaiseOnOnVerified(object sender, EventArgs e){
        if (OnVerified != null){  OnVerified(sender, e);}
    } 
}



[ClassInterface(ClassInterfaceType.None)] public class AxLockItEventMulticaster : VBOLock.IActiveFormXEvents{

    AxLockIt parent;

    public AxLockItEventMulticaster(AxLockIt parent){
        this.parent = parent;
    }

    public virtual void OnRegistered(){
        EventArgs e = new EventArgs();
        parent.RaiseOnOnRegistered(parent, e);
    }

    public virtual void OnMaxtimes(){
        EventArgs e = new EventArgs();
        parent.RaiseOnOnMaxtimes(parent, e);
    }

    public virtual void OnIllegal(){
        EventArgs e = new EventArgs();
        parent.RaiseOnOnIllegal(parent, e);
    }

    public virtual void OnExpired(){
        EventArgs e = new EventArgs();
        parent.RaiseOnOnExpired(parent, e);
    }

    public virtual void OnMissing(){
        EventArgs e = new EventArgs();
        parent.RaiseOnOnMissing(parent, e);
    }

    public virtual void OnRunning(){
        EventArgs e = new EventArgs();
        parent.RaiseOnOnRunning(parent, e);
    }

    public virtual void OnBackDate(){
        EventArgs e = new EventArgs();
        parent.RaiseOnOnBackDate(parent, e);
    }

    public virtual void OnVerified(){
        EventArgs e = new EventArgs();
        parent.RaiseOnOnVerified(parent, e);
    }
}

}

/*
 * Wraps a COM control as a Windows Forms AxHost component, so .NET code calls the control through
 * ordinary typed methods. Each public method checks that the ocx interface reference is set and
 * then forwards its arguments to that reference unchanged; when ocx is null, it throws
 * InvalidActiveXStateException naming itself instead. Most U2-prefixed methods add a leading hUnit
 * argument to an otherwise matching plain method, and the dotNET-suffixed methods take object
 * where their counterparts take ref short. Because ocx is set only by AttachInterfaces or by the
 * CreateHandle override, the handle must exist before any forwarding call. RaiseOnOnEventMsg hands
 * an event to the handlers added through OnEventMsg.
 */
namespace AxU2GPIBAXLib {
    using System;
    
    
    /// <summary>
    /// Represents the U2GPIBAX ActiveX control.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{88752593-5280-4902-ba13-5f2368dfc1ef}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEventAttribute("OnEventMsg")]
    public class AxU2GPIBAX : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// The control's dispatch interface. It stays null until CreateHandle builds the object or
        /// AttachInterfaces takes it from the host, and every wrapper below tests it first. Nothing
        /// here sets it back to null, so after a successful setup each later call goes straight to
        /// the control.
        /// </summary>
        private U2GPIBAXLib._DU2GPIBAX ocx;
        
        /// <summary>
        /// Built with a reference to this control, in CreateHandle or in CreateSink. A later
        /// CreateSink replaces the instance that CreateHandle made without removing the earlier
        /// subscription.
        /// </summary>
        private AxU2GPIBAXEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Set only by CreateSink, and only if the connection succeeds, so it can still be null
        /// when DetachSink runs.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Backing delegate for the OnEventMsg event. Handlers accumulate here through the event's
        /// add and remove accessors, and RaiseOnOnEventMsg reads it. Null means no handler is
        /// attached.
        /// </summary>
        private _DU2GPIBAXEvents_OnEventMsgEventHandler _DU2GPIBAXEvents_OnEventMsgEvent;
        
        /// <summary>
        /// Passes the control's class id string to AxHost, then registers AboutBox as the about-box
        /// delegate. An About request made before ocx is set therefore ends in the same
        /// InvalidActiveXStateException that any other wrapper throws.
        /// </summary>
        public AxU2GPIBAX() : 
                base("88752593-5280-4902-ba13-5f2368dfc1ef") {
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }

        /// <summary>
        /// Custom accessors store handlers in the private delegate field rather than in a
        /// compiler-made one, which gives RaiseOnOnEventMsg direct access to the list. Adding the
        /// same handler twice makes it run twice per event, and removing a handler that was never
        /// added changes nothing.
        /// </summary>
        public event _DU2GPIBAXEvents_OnEventMsgEventHandler OnEventMsg {
         // Synchronized makes each accessor lock on the instance, so concurrent add and remove
         // calls cannot lose an update to the combined delegate.
         [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this._DU2GPIBAXEvents_OnEventMsgEvent += value;
            }
         [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this._DU2GPIBAXEvents_OnEventMsgEvent -= value;
            }
        }

        /// <summary>
        /// Takes buf as a ref to a single short, so the control receives the address of that one
        /// variable, with bufLen passed alongside unchanged. Whatever the control writes comes back
        /// through buf, and its int result is returned as is.
        /// </summary>
        public virtual int U2Gptfrins(int hUnit, int bufLen, ref short buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gptfrins", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All forwarding calls look like this one: there is no argument checking, conversion
            // or caching in the wrapper. Any validation of hUnit, bufLen or buf happens inside the
            // control.
            return this.ocx.U2Gptfrins(hUnit, bufLen, ref buf);
        }

        /// <summary>
        /// The void wrappers give no status back. The only output is what the control writes into
        /// the ref arguments, here data, read from bPoint.
        /// </summary>
        public virtual void gpstrtoflt(ref short bPoint, ref float data) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpstrtoflt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.gpstrtoflt(ref bPoint, ref data);
        }

        /// <summary>
        /// Same shape as gpstrtoflt, but fills a double. Both arguments are ref, so the caller's
        /// variables can be changed by the control.
        /// </summary>
        public virtual void gpstrtodbl(ref short bPoint, ref double data) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpstrtodbl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.gpstrtodbl(ref bPoint, ref data);
        }

        /// <summary>
        /// Addressed form of the short-buffer output transfer: adrs is a string passed straight
        /// through, with no parsing or trimming in the wrapper.
        /// </summary>
        public virtual int gptfrout(string adrs, int bufLen, ref short buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfrout", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfrout(adrs, bufLen, ref buf);
        }

        /// <summary>
        /// Equal to gptfrout with hUnit placed first. The same value must be passed to each U2 call
        /// that is meant to act on one unit, since the wrapper keeps no unit state of its own.
        /// </summary>
        public virtual int U2Gptfrout(int hUnit, string adrs, int bufLen, ref short buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gptfrout", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gptfrout(hUnit, adrs, bufLen, ref buf);
        }

        /// <summary>
        /// The dotNET form replaces the ref short buffer with ref object. The caller supplies a
        /// boxed value or array, and after the call buf holds whatever the control left in that
        /// variant.
        /// </summary>
        public virtual int gptfroutdotNET(string adrs, int bufLen, ref object buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfroutdotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfroutdotNET(adrs, bufLen, ref buf);
        }

        /// <summary>
        /// buf is an out parameter, so its value on entry is ignored and the caller must read the
        /// result only from what the control returns in it.
        /// </summary>
        public virtual int gptfrindotNET(string adrs, int bufLen, out object buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfrindotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfrindotNET(adrs, bufLen, out buf);
        }

        /// <summary>
        /// Input form with no address argument. As in the other transfer methods, bufLen is passed
        /// unchanged to the control.
        /// </summary>
        public virtual int gptfrinsdotNET(int bufLen, out object buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfrinsdotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfrinsdotNET(bufLen, out buf);
        }

        /// <summary>
        /// status_byte comes back as an object. The caller must unbox or convert it; for a short
        /// value a direct cast to short works, and any other cast throws InvalidCastException.
        /// </summary>
        public virtual int gprdsdotNET(string adrs, out object status_byte) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gprdsdotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gprdsdotNET(adrs, out status_byte);
        }

        public virtual int gprds1dotNET(string adrs, out object status_byte) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gprds1dotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gprds1dotNET(adrs, out status_byte);
        }

        /// <summary>
        /// The only U2 dotNET method without hUnit, and the only one whose out argument comes
        /// before maxUnit. maxUnit is a short, so 32767 is the largest count that can be passed.
        /// </summary>
        public virtual int U2GpEnumUnitdotNET(out object pUnitId, short maxUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GpEnumUnitdotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GpEnumUnitdotNET(out pUnitId, maxUnit);
        }

        /// <summary>
        /// Same as gptfroutdotNET, with hUnit first and buf as ref object.
        /// </summary>
        public virtual int U2GptfroutdotNET(int hUnit, string adrs, int bufLen, ref object buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GptfroutdotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GptfroutdotNET(hUnit, adrs, bufLen, ref buf);
        }

        public virtual int U2GptfrindotNET(int hUnit, string adrs, int bufLen, out object buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GptfrindotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GptfrindotNET(hUnit, adrs, bufLen, out buf);
        }

        public virtual int U2GptfrinsdotNET(int hUnit, int bufLen, out object buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GptfrinsdotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GptfrinsdotNET(hUnit, bufLen, out buf);
        }

        public virtual int U2GprdsdotNET(int hUnit, string adrs, out object status_byte) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GprdsdotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GprdsdotNET(hUnit, adrs, out status_byte);
        }

        public virtual int U2Gprds1dotNET(int hUnit, string adrs, out object status_byte) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gprds1dotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gprds1dotNET(hUnit, adrs, out status_byte);
        }

        /// <summary>
        /// Object counterpart of gpstrtoflt: bPoint travels as ref object, and data is still a
        /// typed ref float.
        /// </summary>
        public virtual void gpstrtofltdotNET(ref object bPoint, ref float data) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpstrtofltdotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.gpstrtofltdotNET(ref bPoint, ref data);
        }

        public virtual void gpstrtodbldotNET(ref object bPoint, ref double data) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpstrtodbldotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.gpstrtodbldotNET(ref bPoint, ref data);
        }

        /// <summary>
        /// Takes no arguments and returns the control's int unchanged. The U2 form below asks the
        /// same of a given hUnit.
        /// </summary>
        public virtual int gpsrqCheck() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpsrqCheck", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpsrqCheck();
        }

        /// <summary>
        /// hUnit is forwarded with no check, so a value that the control rejects surfaces only
        /// through the control's own result or error.
        /// </summary>
        public virtual int U2GpsrqCheck(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GpsrqCheck", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GpsrqCheck(hUnit);
        }

        /// <summary>
        /// Sends a string together with an explicit length. The wrapper does not compare bufLen
        /// with buf.Length, so a bufLen of 3 with buf "ABCDE" reaches the control as 3 and "ABCDE".
        /// </summary>
        public virtual int gpwrtd(string buf, int bufLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpwrtd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpwrtd(buf, bufLen);
        }

        public virtual int U2Gpwrtd(int hUnit, string buf, int bufLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpwrtd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpwrtd(hUnit, buf, bufLen);
        }

        /// <summary>
        /// Data-only short transfer: like gptfrout but with no adrs argument.
        /// </summary>
        public virtual int gptfroutd(int bufLen, ref short buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfroutd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfroutd(bufLen, ref buf);
        }

        public virtual int U2Gptfroutd(int hUnit, int bufLen, ref short buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gptfroutd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gptfroutd(hUnit, bufLen, ref buf);
        }

        /// <summary>
        /// Object-buffer form of gptfroutd.
        /// </summary>
        public virtual int gptfroutddotNET(int bufLen, ref object buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfroutddotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfroutddotNET(bufLen, ref buf);
        }

        public virtual int U2GptfroutddotNET(int hUnit, int bufLen, ref object buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GptfroutddotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GptfroutddotNET(hUnit, bufLen, ref buf);
        }

        /// <summary>
        /// adrs is ref string, so the control may hand back a different string object. adrsLen is
        /// passed unchanged as an int.
        /// </summary>
        public virtual int gpfindlstn(ref string adrs, int adrsLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpfindlstn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpfindlstn(ref adrs, adrsLen);
        }

        /// <summary>
        /// The unit-scoped form puts hUnit before the ref string and its length.
        /// </summary>
        public virtual int U2Gpfindlstn(int hUnit, ref string adrs, int adrsLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpfindlstn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpfindlstn(hUnit, ref adrs, adrsLen);
        }

        /// <summary>
        /// Also reached through the about-box delegate registered in the constructor, so its null
        /// check guards that path too.
        /// </summary>
        public virtual void AboutBox() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// hWnd and uMsg are plain ints passed unchanged. The wrapper does not check that the
        /// window exists.
        /// </summary>
        public virtual void GpPostMessage(int hWnd, int uMsg) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GpPostMessage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GpPostMessage(hWnd, uMsg);
        }

        /// <summary>
        /// Returns the control's short result as is. reg and bOutVal are shorts, so callers holding
        /// int values must narrow them first, for example (short)0x10.
        /// </summary>
        public virtual short OutPort(short reg, short bOutVal) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OutPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.OutPort(reg, bOutVal);
        }

        /// <summary>
        /// Read counterpart of OutPort. The short result comes straight from the control.
        /// </summary>
        public virtual short InPort(short reg) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.InPort(reg);
        }

        /// <summary>
        /// gpAdrs, iOBase and irqNo are forwarded as three shorts in this order. The U2Gpinit form
        /// takes hUnit and gpAdrs only.
        /// </summary>
        public virtual int gpinit(short gpAdrs, short iOBase, short irqNo) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpinit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpinit(gpAdrs, iOBase, irqNo);
        }

        public virtual int gpcli() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpcli", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpcli();
        }

        public virtual int gpren() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpren", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpren();
        }

        /// <summary>
        /// Address-only command: the control receives adrs and its int result is returned.
        /// </summary>
        public virtual int gpclr(string adrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpclr", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpclr(adrs);
        }

        public virtual int gpmyadr() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpmyadr", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpmyadr();
        }

        /// <summary>
        /// Sends buf to adrs. Unlike gpwrtd, no length is passed, so the string itself is all the
        /// control receives.
        /// </summary>
        public virtual int gpwrt(string adrs, string buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpwrt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpwrt(adrs, buf);
        }

        /// <summary>
        /// Void call: waitSecTime reaches the control unchanged, for example 5 stays 5. The wrapper
        /// itself does not wait or time anything.
        /// </summary>
        public virtual void gpwait(int waitSecTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpwait", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.gpwait(waitSecTime);
        }

        public virtual int gptrg(string adrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptrg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptrg(adrs);
        }

        /// <summary>
        /// The plain and b-suffixed forms take the same int argument and differ only in which
        /// control method they call.
        /// </summary>
        public virtual int gpwsrq(int waitTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpwsrq", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpwsrq(waitTime);
        }

        public virtual int gpwsrqb(int waitTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpwsrqb", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpwsrqb(waitTime);
        }

        public virtual int gpredrst() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpredrst", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpredrst();
        }

        /// <summary>
        /// hWnd is an int here as in GpPostMessage. srqMode is forwarded with no range check.
        /// </summary>
        public virtual int gpsrq(int hWnd, int srqMode) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpsrq", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpsrq(hWnd, srqMode);
        }

        public virtual int gplcl(string adrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gplcl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gplcl(adrs);
        }

        public virtual int gpllo() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpllo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpllo();
        }

        /// <summary>
        /// secTime is forwarded as an int with no conversion. The U2Gptmout form adds hUnit before
        /// it.
        /// </summary>
        public virtual int gptmout(int secTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptmout", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptmout(secTime);
        }

        /// <summary>
        /// usecTime and gpsetdelay's delayTime are both plain ints. The wrapper applies no unit
        /// conversion between them.
        /// </summary>
        public virtual int gpdelay(int usecTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpdelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpdelay(usecTime);
        }

        public virtual int gpsetdelay(int delayTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpsetdelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpsetdelay(delayTime);
        }

        public virtual int gpcount() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpcount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpcount();
        }

        /// <summary>
        /// mode is a string and dlm an int, passed in that order.
        /// </summary>
        public virtual int gpdelm(string mode, int dlm) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpdelm", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpdelm(mode, dlm);
        }

        /// <summary>
        /// gptfrinit returns an int status, while its partner gptfrend returns nothing, so only the
        /// start step reports a result to the caller.
        /// </summary>
        public virtual int gptfrinit(string adrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfrinit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfrinit(adrs);
        }

        public virtual void gptfrend() {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfrend", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.gptfrend();
        }

        /// <summary>
        /// Single-string write with no address and no length argument.
        /// </summary>
        public virtual int gpwtb(string buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpwtb", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpwtb(buf);
        }

        /// <summary>
        /// Takes a short unitId and returns an int. The wrapper does not store the value returned,
        /// so the caller has to keep it for later calls.
        /// </summary>
        public virtual int U2GpOpenUnit(short unitId) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GpOpenUnit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GpOpenUnit(unitId);
        }

        /// <summary>
        /// Void: the wrapper has nothing to return for the given hUnit. Calls made after this one
        /// still go through, because ocx stays set.
        /// </summary>
        public virtual void U2GpCloseUnit(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GpCloseUnit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.U2GpCloseUnit(hUnit);
        }

        /// <summary>
        /// Short-buffer form of unit enumeration: pUnitId is a ref to one short, and maxUnit is
        /// passed unchanged.
        /// </summary>
        public virtual int U2GpEnumUnit(ref short pUnitId, short maxUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2GpEnumUnit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2GpEnumUnit(ref pUnitId, maxUnit);
        }

        /// <summary>
        /// Unit-scoped port write: hUnit comes first, then the same reg and bOutVal as OutPort.
        /// </summary>
        public virtual short U2OutPort(int hUnit, short reg, short bOutVal) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2OutPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2OutPort(hUnit, reg, bOutVal);
        }

        public virtual short U2InPort(int hUnit, short reg) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2InPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2InPort(hUnit, reg);
        }

        /// <summary>
        /// Takes one short address after hUnit, unlike gpinit's three shorts.
        /// </summary>
        public virtual int U2Gpinit(int hUnit, short gpAdrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpinit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpinit(hUnit, gpAdrs);
        }

        public virtual int U2Gpcli(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpcli", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpcli(hUnit);
        }

        public virtual int U2Gpren(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpren", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpren(hUnit);
        }

        public virtual int U2Gpclr(int hUnit, string adrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpclr", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpclr(hUnit, adrs);
        }

        public virtual int U2Gpmyadr(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpmyadr", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpmyadr(hUnit);
        }

        public virtual int U2Gpwrt(int hUnit, string adrs, string buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpwrt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpwrt(hUnit, adrs, buf);
        }

        public virtual int U2Gptrg(int hUnit, string adrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gptrg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gptrg(hUnit, adrs);
        }

        /// <summary>
        /// The parameter is named waitSecTime here, while the plain gpwsrq calls it waitTime. In
        /// both, the int passes through unchanged.
        /// </summary>
        public virtual int U2Gpwsrq(int hUnit, int waitSecTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpwsrq", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpwsrq(hUnit, waitSecTime);
        }

        public virtual int U2Gpwsrqb(int hUnit, int waitSecTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpwsrqb", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpwsrqb(hUnit, waitSecTime);
        }

        public virtual int U2Gpredrst(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpredrst", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpredrst(hUnit);
        }

        /// <summary>
        /// Three ints in the order hUnit, hWnd, srqMode.
        /// </summary>
        public virtual int U2Gpsrq(int hUnit, int hWnd, int srqMode) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpsrq", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpsrq(hUnit, hWnd, srqMode);
        }

        public virtual int U2Gplcl(int hUnit, string adrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gplcl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gplcl(hUnit, adrs);
        }

        public virtual int U2Gpllo(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpllo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpllo(hUnit);
        }

        public virtual int U2Gptmout(int hUnit, int secTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gptmout", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gptmout(hUnit, secTime);
        }

        public virtual int U2Gpsetdelay(int hUnit, int delayTime) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpsetdelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpsetdelay(hUnit, delayTime);
        }

        public virtual int U2Gpcount(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpcount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpcount(hUnit);
        }

        /// <summary>
        /// Unit-scoped gpdelm: hUnit, then mode string, then dlm int.
        /// </summary>
        public virtual int U2Gpdelm(int hUnit, string mode, int dlm) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpdelm", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpdelm(hUnit, mode, dlm);
        }

        public virtual int U2Gptfrinit(int hUnit, string adrs) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gptfrinit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gptfrinit(hUnit, adrs);
        }

        public virtual int U2Gpwtb(int hUnit, string buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpwtb", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpwtb(hUnit, buf);
        }

        /// <summary>
        /// Void end step that pairs with U2Gptfrinit on the same hUnit.
        /// </summary>
        public virtual void U2Gptfrend(int hUnit) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gptfrend", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.U2Gptfrend(hUnit);
        }

        /// <summary>
        /// buf is ref string with an explicit bufLen, so the control may replace the caller's
        /// string. The wrapper does not trim the result to bufLen.
        /// </summary>
        public virtual int gpred(string adrs, ref string buf, int bufLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpred", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpred(adrs, ref buf, bufLen);
        }

        /// <summary>
        /// Short-typed counterpart of gprdsdotNET: status_byte is a ref short and needs no
        /// unboxing.
        /// </summary>
        public virtual int gprds(string adrs, ref short status_byte) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gprds", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gprds(adrs, ref status_byte);
        }

        public virtual int gprds1(string adrs, ref short status_byte) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gprds1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gprds1(adrs, ref status_byte);
        }

        /// <summary>
        /// Data-only read into a ref string, with no adrs argument.
        /// </summary>
        public virtual int gpredd(ref string buf, int bufLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpredd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpredd(ref buf, bufLen);
        }

        /// <summary>
        /// Same argument shape as gpred, forwarded to a separate control method.
        /// </summary>
        public virtual int gpredah(string adrs, ref string buf, int bufLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gpredah", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gpredah(adrs, ref buf, bufLen);
        }

        /// <summary>
        /// Addressed short-buffer input. It mirrors gptfrout, with the control filling buf.
        /// </summary>
        public virtual int gptfrin(string adrs, int bufLen, ref short buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfrin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfrin(adrs, bufLen, ref buf);
        }

        /// <summary>
        /// Input with neither adrs nor hUnit: only bufLen and the ref short.
        /// </summary>
        public virtual int gptfrins(int bufLen, ref short buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gptfrins", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.gptfrins(bufLen, ref buf);
        }

        /// <summary>
        /// Unit-scoped status read into a ref short.
        /// </summary>
        public virtual int U2Gprds(int hUnit, string adrs, ref short status_byte) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gprds", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gprds(hUnit, adrs, ref status_byte);
        }

        public virtual int U2Gprds1(int hUnit, string adrs, ref short status_byte) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gprds1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gprds1(hUnit, adrs, ref status_byte);
        }

        /// <summary>
        /// Unit-scoped gpred: hUnit, adrs, the ref string buffer and bufLen, in that order.
        /// </summary>
        public virtual int U2Gpred(int hUnit, string adrs, ref string buf, int bufLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpred", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpred(hUnit, adrs, ref buf, bufLen);
        }

        public virtual int U2Gpredd(int hUnit, ref string buf, int bufLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpredd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpredd(hUnit, ref buf, bufLen);
        }

        public virtual int U2Gpredah(int hUnit, string adrs, ref string buf, int bufLen) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gpredah", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gpredah(hUnit, adrs, ref buf, bufLen);
        }

        /// <summary>
        /// Unit-scoped gptfrin, the last of the forwarding wrappers. Like the others, it throws
        /// InvalidActiveXStateException if ocx is still null.
        /// </summary>
        public virtual int U2Gptfrin(int hUnit, string adrs, int bufLen, ref short buf) {
            if (this.ocx == null) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("U2Gptfrin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.U2Gptfrin(hUnit, adrs, bufLen, ref buf);
        }

        /// <summary>
        /// Mono's AxHost hosts no ActiveX control: its CreateHandle throws NotSupportedException
        /// and ConnectionPointCookie is not implemented. Here the control object is made from the
        /// class registered under the control's ProgId, found through CreateObject, and the
        /// multicaster is subscribed to its OnEventMsg. No window is made; the control is never
        /// seen at run time.
        /// </summary>
        protected override void CreateHandle() {
            // The guard makes repeated calls harmless: once ocx is set, neither the object nor the
            // multicaster is built again.
            if (this.ocx == null) {
                // CreateObject is given an empty server name, which makes it create the object on
                // the local machine. The result is cast to the dispatch interface, and if the
                // registered class does not support that interface the cast throws
                // InvalidCastException, leaving ocx null.
                this.ocx = ((U2GPIBAXLib._DU2GPIBAX)(Microsoft.VisualBasic.Interaction.CreateObject("U2GPIBAX.U2GPIBAXCtrl.1", "")));
                // The multicaster must be built after ocx is set, because the next statement
                // subscribes it through a cast of ocx to the control's class type. That cast needs
                // the object to be that class, not only the interface.
                this.eventMulticaster = new AxU2GPIBAXEventMulticaster(this);
                ((U2GPIBAXLib.U2GPIBAX)(this.ocx)).add_OnEventMsg(this.eventMulticaster.OnEventMsg);
            }
        }

        /// <summary>
        /// Mono's AxHost throws NotImplementedException for any change of Visible; the control
        /// has no window to show or hide.
        /// </summary>
        protected override void SetVisibleCore(bool value) {
        }

        /// <summary>
        /// Builds a fresh multicaster and connects it to ocx through the events interface type. The
        /// resulting cookie is the only thing DetachSink can later disconnect.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxU2GPIBAXEventMulticaster(this);
                // If ocx is null or the connection cannot be made, the constructor throws and the
                // catch drops the exception. cookie then keeps its earlier value, which is null
                // unless an earlier connection succeeded.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(U2GPIBAXLib._DU2GPIBAXEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Disconnects the connection point created by CreateSink. When cookie is null, the call
        /// throws, and the catch drops the exception as well.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Takes the hosted object from GetOcx and casts it to the dispatch interface. An exception
        /// from either step is dropped, so ocx keeps its earlier value, which may be null or the
        /// object made by CreateHandle.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((U2GPIBAXLib._DU2GPIBAX)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Internal, so it can be called from elsewhere in this assembly but not by users of the
        /// control. sender and e reach the handlers unchanged.
        /// </summary>
        internal void RaiseOnOnEventMsg(object sender, _DU2GPIBAXEvents_OnEventMsgEvent e) {
            // With no handler added, the event is silently dropped. Otherwise each handler in the
            // combined delegate runs in the order it was added.
            if (this._DU2GPIBAXEvents_OnEventMsgEvent != null) {
                this._DU2GPIBAXEvents_OnEventMsgEvent(sender, e);
            }
        }
    }
}

/*
 * Extends a monitored WinForms form with a scripted lifecycle. Initialization, load, activation
 * and unload are raised through this class's own event fields. When no Load handler is attached,
 * it instead calls nonpublic methods named Form_Initialize, Form_Load, MDIForm_Initialize and
 * MDIForm_Load on the runtime type by reflection. InitForm registers the form and runs
 * initialization; InvokeLoad, reached from OnLoad or from the base class's touched events, loads
 * once per cycle, and WndProc raises Activated on the first paint after load or deactivation.
 * Closing a default instance that is not the main instance cancels the close, hides the form,
 * strips its handlers, rebuilds its controls and re-arms the touched events so the same object
 * loads again; shared boolean flags encode this cycle and block re-entry.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Security.Permissions;
using System.Windows.Forms;
using System.ComponentModel;
using System.Windows;
using System.Reflection;

namespace MigrationSupport.UI
{
    /// <summary>
    /// The event declarations below hide the inherited events of the same names, so handlers
    /// attached through a reference of this type are stored in this class's private fields and are
    /// raised only by its own Fire methods and overrides, never by the base class.
    /// </summary>
    public class Form : MonitoredForm 
    {
        private const bool EnableVisualWindowStyles = false;

        /// <summary>
        /// OR-ed into the window class style by the CreateParams override only while CloseBox is
        /// false.
        /// </summary>
        private const int CP_NOCLOSE_BUTTON = 0x200;    // Class style that disables the close button
        
        
        
        #region WindowsMessageDefinitions

        /// <summary>
        /// Standard Win32 message identifiers; WndProc compares incoming messages against
        /// WM_SYSCOMMAND and WM_PAINT from this table.
        /// </summary>
        private const int WM_NULL = 0x0000;
        private const int WM_CREATE = 0x0001;
        private const int WM_DESTROY = 0x0002;
        private const int WM_MOVE = 0x0003;
        private const int WM_SIZE = 0x0005;
        private const int WM_ACTIVATE = 0x0006;
        private const int WM_SETFOCUS = 0x0007;
        private const int WM_KILLFOCUS = 0x0008;
        private const int WM_ENABLE = 0x000A;
        private const int WM_SETREDRAW = 0x000B;
        private const int WM_SETTEXT = 0x000C;
        private const int WM_GETTEXT = 0x000D;
        private const int WM_GETTEXTLENGTH = 0x000E;
        private const int WM_PAINT = 0x000F;
        private const int WM_CLOSE = 0x0010;
        private const int WM_QUERYENDSESSION = 0x0011;
        private const int WM_QUIT = 0x0012;
        private const int WM_QUERYOPEN = 0x0013;
        private const int WM_ERASEBKGND = 0x0014;
        private const int WM_SYSCOLORCHANGE = 0x0015;
        private const int WM_ENDSESSION = 0x0016;
        private const int WM_SYSTEMERROR = 0x0017;
        private const int WM_SHOWWINDOW = 0x0018;
        private const int WM_CTLCOLOR = 0x0019;
        private const int WM_WININICHANGE = 0x001A;
        /// <summary>
        /// Shares its value with WM_WININICHANGE; both names refer to the same message.
        /// </summary>
        private const int WM_SETTINGCHANGE = 0x001A;
        private const int WM_DEVMODECHANGE = 0x001B;
        private const int WM_ACTIVATEAPP = 0x001C;
        private const int WM_FONTCHANGE = 0x001D;
        private const int WM_TIMECHANGE = 0x001E;
        private const int WM_CANCELMODE = 0x001F;
        private const int WM_SETCURSOR = 0x0020;
        private const int WM_MOUSEACTIVATE = 0x0021;
        private const int WM_CHILDACTIVATE = 0x0022;
        private const int WM_QUEUESYNC = 0x0023;
        private const int WM_GETMINMAXINFO = 0x0024;


        private const int WM_PAINTICON = 0x0026;
        private const int WM_ICONERASEBKGND = 0x0027;
        private const int WM_NEXTDLGCTL = 0x0028;
        private const int WM_SPOOLERSTATUS = 0x002A;
        private const int WM_DRAWITEM = 0x002B;
        private const int WM_MEASUREITEM = 0x002C;
        private const int WM_DELETEITEM = 0x002D;
        private const int WM_VKEYTOITEM = 0x002E;
        private const int WM_CHARTOITEM = 0x002F;
        private const int WM_SETFONT = 0x0030;
        private const int WM_GETFONT = 0x0031;
        private const int WM_SETHOTKEY = 0x0032;
        private const int WM_GETHOTKEY = 0x0033;
        private const int WM_QUERYDRAGICON = 0x0037;


        private const int WM_COMPAREITEM = 0x0039;

        private const int WM_COMPACTING = 0x0041;


        private const int WM_WINDOWPOSCHANGING = 0x0046;
        private const int WM_WINDOWPOSCHANGED = 0x0047;

        private const int WM_POWER = 0x0048;

        private const int WM_COPYDATA = 0x004A;
        private const int WM_CANCELJOURNAL = 0x004B;




        private const int WM_NOTIFY = 0x004E;


        private const int WM_INPUTLANGCHANGEREQUEST = 0x0050;
        private const int WM_INPUTLANGCHANGE = 0x0051;
        private const int WM_TCARD = 0x0052;
        private const int WM_HELP = 0x0053;
        private const int WM_USERCHANGED = 0x0054;
        private const int WM_NOTIFYFORMAT = 0x0055;




        private const int WM_CONTEXTMENU = 0x007B;
        private const int WM_STYLECHANGING = 0x007C;
        private const int WM_STYLECHANGED = 0x007D;
        private const int WM_DISPLAYCHANGE = 0x007E;
        private const int WM_GETICON = 0x007F;
        private const int WM_SETICON = 0x0080;
        private const int WM_NCCREATE = 0x0081;
        private const int WM_NCDESTROY = 0x0082;
        private const int WM_NCCALCSIZE = 0x0083;
        private const int WM_NCHITTEST = 0x0084;
        private const int WM_NCPAINT = 0x0085;
        private const int WM_NCACTIVATE = 0x0086;
        private const int WM_GETDLGCODE = 0x0087;

        private const int WM_NCMOUSEMOVE = 0x00A0;
        private const int WM_NCLBUTTONDOWN = 0x00A1;
        private const int WM_NCLBUTTONUP = 0x00A2;
        private const int WM_NCLBUTTONDBLCLK = 0x00A3;
        private const int WM_NCRBUTTONDOWN = 0x00A4;
        private const int WM_NCRBUTTONUP = 0x00A5;
        private const int WM_NCRBUTTONDBLCLK = 0x00A6;
        private const int WM_NCMBUTTONDOWN = 0x00A7;
        private const int WM_NCMBUTTONUP = 0x00A8;
        private const int WM_NCMBUTTONDBLCLK = 0x00A9;

        /// <summary>
        /// WM_KEYFIRST and WM_KEYLAST bound the keyboard message range, so WM_KEYFIRST equals
        /// WM_KEYDOWN.
        /// </summary>
        private const int WM_KEYFIRST = 0x0100;
        private const int WM_KEYDOWN = 0x0100;
        private const int WM_KEYUP = 0x0101;
        private const int WM_CHAR = 0x0102;
        private const int WM_DEADCHAR = 0x0103;
        private const int WM_SYSKEYDOWN = 0x0104;
        private const int WM_SYSKEYUP = 0x0105;
        private const int WM_SYSCHAR = 0x0106;
        private const int WM_SYSDEADCHAR = 0x0107;
        private const int WM_KEYLAST = 0x0108;


        private const int WM_IME_STARTCOMPOSITION = 0x010D;
        private const int WM_IME_ENDCOMPOSITION = 0x010E;
        private const int WM_IME_COMPOSITION = 0x010F;
        private const int WM_IME_KEYLAST = 0x010F;

        private const int WM_INITDIALOG = 0x0110;
        private const int WM_COMMAND = 0x0111;
        private const int WM_SYSCOMMAND = 0x0112;
        private const int WM_TIMER = 0x0113;
        private const int WM_HSCROLL = 0x0114;
        private const int WM_VSCROLL = 0x0115;
        private const int WM_INITMENU = 0x0116;
        private const int WM_INITMENUPOPUP = 0x0117;

        private const int WM_MENUSELECT = 0x011F;
        private const int WM_MENUCHAR = 0x0120;
        private const int WM_ENTERIDLE = 0x0121;


        private const int WM_CTLCOLORMSGBOX = 0x0132;
        private const int WM_CTLCOLOREDIT = 0x0133;
        private const int WM_CTLCOLORLISTBOX = 0x0134;
        private const int WM_CTLCOLORBTN = 0x0135;
        private const int WM_CTLCOLORDLG = 0x0136;
        private const int WM_CTLCOLORSCROLLBAR = 0x0137;
        private const int WM_CTLCOLORSTATIC = 0x0138;

        /// <summary>
        /// WM_MOUSEFIRST marks the start of the mouse message range and equals WM_MOUSEMOVE.
        /// </summary>
        private const int WM_MOUSEFIRST = 0x0200;
        private const int WM_MOUSEMOVE = 0x0200;
        private const int WM_LBUTTONDOWN = 0x0201;
        private const int WM_LBUTTONUP = 0x0202;
        private const int WM_LBUTTONDBLCLK = 0x0203;
        private const int WM_RBUTTONDOWN = 0x0204;
        private const int WM_RBUTTONUP = 0x0205;
        private const int WM_RBUTTONDBLCLK = 0x0206;
        private const int WM_MBUTTONDOWN = 0x0207;
        private const int WM_MBUTTONUP = 0x0208;
        private const int WM_MBUTTONDBLCLK = 0x0209;
        private const int WM_MOUSEWHEEL = 0x020A;
        private const int WM_MOUSEHWHEEL = 0x020E;

        private const int WM_PARENTNOTIFY = 0x0210;
        private const int WM_ENTERMENULOOP = 0x0211;
        private const int WM_EXITMENULOOP = 0x0212;

        private const int WM_NEXTMENU = 0x0213;
        private const int WM_SIZING = 0x0214;
        private const int WM_CAPTURECHANGED = 0x0215;
        private const int WM_MOVING = 0x0216;

        private const int WM_POWERBROADCAST = 0x0218;
        private const int WM_DEVICECHANGE = 0x0219;


        private const int WM_MDICREATE = 0x0220;
        private const int WM_MDIDESTROY = 0x0221;
        private const int WM_MDIACTIVATE = 0x0222;
        private const int WM_MDIRESTORE = 0x0223;
        private const int WM_MDINEXT = 0x0224;
        private const int WM_MDIMAXIMIZE = 0x0225;
        private const int WM_MDITILE = 0x0226;
        private const int WM_MDICASCADE = 0x0227;
        private const int WM_MDIICONARRANGE = 0x0228;
        private const int WM_MDIGETACTIVE = 0x0229;


        private const int WM_MDISETMENU = 0x0230;
        private const int WM_ENTERSIZEMOVE = 0x0231;
        private const int WM_EXITSIZEMOVE = 0x0232;
        private const int WM_DROPFILES = 0x0233;
        private const int WM_MDIREFRESHMENU = 0x0234;

        private const int WM_IME_SETCONTEXT = 0x0281;
        private const int WM_IME_NOTIFY = 0x0282;
        private const int WM_IME_CONTROL = 0x0283;
        private const int WM_IME_COMPOSITIONFULL = 0x0284;
        private const int WM_IME_SELECT = 0x0285;
        private const int WM_IME_CHAR = 0x0286;
        private const int WM_IME_KEYDOWN = 0x0290;
        private const int WM_IME_KEYUP = 0x0291;

        private const int WM_MOUSEHOVER = 0x02A1;
        private const int WM_NCMOUSELEAVE = 0x02A2;
        private const int WM_MOUSELEAVE = 0x02A3;


        private const int WM_CUT = 0x0300;
        private const int WM_COPY = 0x0301;
        private const int WM_PASTE = 0x0302;
        private const int WM_CLEAR = 0x0303;
        private const int WM_UNDO = 0x0304;
        private const int WM_RENDERFORMAT = 0x0305;
        private const int WM_RENDERALLFORMATS = 0x0306;
        private const int WM_DESTROYCLIPBOARD = 0x0307;
        private const int WM_DRAWCLIPBOARD = 0x0308;
        private const int WM_PAINTCLIPBOARD = 0x0309;
        private const int WM_VSCROLLCLIPBOARD = 0x030A;
        private const int WM_SIZECLIPBOARD = 0x030B;
        private const int WM_ASKCBFORMATNAME = 0x030C;
        private const int WM_CHANGECBCHAIN = 0x030D;
        private const int WM_HSCROLLCLIPBOARD = 0x030E;
        private const int WM_QUERYNEWPALETTE = 0x030F;
        private const int WM_PALETTEISCHANGING = 0x0310;
        private const int WM_PALETTECHANGED = 0x0311;
        private const int WM_HOTKEY = 0x0312;

        private const int WM_PRINT = 0x0317;
        private const int WM_PRINTCLIENT = 0x0318;

        private const int WM_HANDHELDFIRST = 0x0358;
        private const int WM_HANDHELDLAST = 0x035F;

        private const int WM_PENWINFIRST = 0x0380;
        private const int WM_PENWINLAST = 0x038F;

        private const int WM_COALESCE_FIRST = 0x0390;
        private const int WM_COALESCE_LAST = 0x039F;

        private const int WM_DDE_FIRST = 0x03E0;
        private const int WM_DDE_INITIATE = 0x03E0;
        private const int WM_DDE_TERMINATE = 0x03E1;
        private const int WM_DDE_ADVISE = 0x03E2;
        private const int WM_DDE_UNADVISE = 0x03E3;
        private const int WM_DDE_ACK = 0x03E4;
        private const int WM_DDE_DATA = 0x03E5;
        private const int WM_DDE_REQUEST = 0x03E6;
        private const int WM_DDE_POKE = 0x03E7;
        private const int WM_DDE_EXECUTE = 0x03E8;
        private const int WM_DDE_LAST = 0x03E8;

        /// <summary>
        /// Values from WM_USER upward are free for window-private messages, and values from WM_APP
        /// upward are free for application-wide ones.
        /// </summary>
        private const int WM_USER = 0x0400;

        private const int WM_APP = 0x8000;

        /// <summary>
        /// System command for closing the window; the low four bits of the WM_SYSCOMMAND wParam are
        /// reserved by the system, so WndProc masks them off before comparing with this value.
        /// </summary>
        private const int SC_CLOSE = 0xF060;
        private const int VB6_Activate = 0x100E;

        #endregion


         

        /// <summary>
        /// Backing delegate for Activated, invoked by FireActivate when WndProc sees the first
        /// paint after load or deactivation.
        /// </summary>
        private EventHandler activatedHandler;
        public event EventHandler Activated
        {
            // Lock-free add: take a snapshot, build the combined delegate, and publish it with
            // CompareExchange only if the field still holds the snapshot. If another thread
            // changed the field in between, CompareExchange returns the newer value, which becomes
            // the next snapshot, and the loop retries until no change slips in.
            add
            {
                EventHandler obj = activatedHandler;
                EventHandler eventHandler2;
                bool x;
                do
                {
                    EventHandler eventHandler = obj;

                    eventHandler2 = (EventHandler)(Delegate.Combine(eventHandler, value)); 

              
                    obj = System.Threading.Interlocked.CompareExchange(ref activatedHandler, eventHandler2, eventHandler);
                    // Reference comparison on purpose: delegates have value equality, and only
                    // identity tells whether the field changed under us.
                    x = (object)obj != (object)eventHandler;
                }

                while (x);
            }
            // Same retry loop as add; Delegate.Remove drops the last occurrence of value, returns
            // the list unchanged when value is absent, and yields null once the last handler is
            // removed.
            remove
            {
                EventHandler obj = activatedHandler;
                EventHandler eventHandler2;
                bool x;
                do
                {
                    EventHandler eventHandler = obj;

                    eventHandler2 = (EventHandler)(Delegate.Remove(eventHandler, value)); 


                    obj = System.Threading.Interlocked.CompareExchange(ref activatedHandler, eventHandler2, eventHandler);
                    x = (object)obj != (object)eventHandler;
                }
                while (x) ;
            }
        }

        /// <summary>
        /// Handlers stored here run from FireFormClosing inside OnFormClosing and can set Cancel to
        /// stop the close before any hiding or reset happens.
        /// </summary>
        private FormClosingEventHandler formClosingHandler;
        public event FormClosingEventHandler FormClosing
        {
            add
            {
                FormClosingEventHandler obj = formClosingHandler;
                FormClosingEventHandler formClosingEventHandler2;
                bool x;
                do
                {
                    FormClosingEventHandler formClosingEventHandler = obj;
                    formClosingEventHandler2 = (FormClosingEventHandler)(Delegate.
                        Combine(formClosingEventHandler, value));
                    obj = System.Threading.Interlocked.CompareExchange(ref formClosingHandler, formClosingEventHandler2,
                        formClosingEventHandler);
                    x = (object)obj != (object)formClosingEventHandler;
                }
                while (x) ;
            }
            remove
            {

                FormClosingEventHandler obj = formClosingHandler;
                FormClosingEventHandler formClosingEventHandler2;
                bool x;
                do
                {
                    FormClosingEventHandler formClosingEventHandler = obj;
                    formClosingEventHandler2 = (FormClosingEventHandler)
                        (Delegate.Remove(formClosingEventHandler, value)); 
                    obj = System.Threading.Interlocked.CompareExchange(ref formClosingHandler, formClosingEventHandler2, 
                        formClosingEventHandler);
                    x = (object)obj != (object)formClosingEventHandler;
                }
                while (x) ;
            }
        }

        /// <summary>
        /// When this delegate is non-null, FireLoad invokes it instead of calling the Form_Load and
        /// MDIForm_Load methods by reflection.
        /// </summary>
        private EventHandler loadHandler;
        public event EventHandler Load
        {
            add
            {
                EventHandler obj = loadHandler;
                EventHandler eventHandler2;
                bool x;
                do
                {
                    EventHandler eventHandler = obj;
                    eventHandler2 = (EventHandler)(Delegate.Combine(eventHandler, value)); 
                    obj = System.Threading.Interlocked.CompareExchange(ref loadHandler, eventHandler2, eventHandler);
                    x = (object)obj != (object)eventHandler; 
                }
                while (x) ;
            }
            remove
            {
                EventHandler obj = loadHandler;

                EventHandler eventHandler2;

                bool x; 

                do
                {
                    EventHandler eventHandler = obj;

                    eventHandler2 = (EventHandler) (Delegate.Remove(eventHandler, value)); 

                    obj = System.Threading.Interlocked.CompareExchange(ref loadHandler, eventHandler2, eventHandler);

                    x = (object)obj != (object)eventHandler; 
                }

                while (x) ;

            }
        }

        /// <summary>
        /// Invoked by FireClosed after a close has gone through, on both the default-instance hide
        /// path and the ordinary path.
        /// </summary>
        private EventHandler closedHandler;
        public event EventHandler Closed
        {

            add
            {

                EventHandler obj = closedHandler;
                EventHandler eventHandler2; bool x;

                do
                {
                    EventHandler eventHandler = obj;
                    eventHandler2 = (EventHandler)(Delegate.Combine(eventHandler, value)); 
                    obj = System.Threading.Interlocked.CompareExchange(ref closedHandler, eventHandler2, eventHandler);
                   x = (object)obj != (object)eventHandler; 

                }
                while (x) ;
            }


            remove
            {
                EventHandler obj = closedHandler;
                EventHandler eventHandler2; bool x;

                do
                {
                    EventHandler eventHandler = obj;
                    eventHandler2 = (EventHandler)(Delegate.Remove(eventHandler, value)); 
                    obj = System.Threading.Interlocked.CompareExchange(ref closedHandler, eventHandler2, eventHandler);
                    x = (object)obj != (object)eventHandler; 
                }
                while (x) ;
            }
        }


        /// <summary>
        /// Set by Close when base.Close throws; WndProc then retries Close on a later WM_PAINT
        /// while hasActivated is false.
        /// </summary>
        bool _closeFormDelay = false;
        bool _closeBox = true;
        /// <summary>
        /// Set by InitForm and cleared by ResetFormState; InvokeLoad does nothing until it is true.
        /// </summary>
        bool _formInitialized = false;
        /// <summary>
        /// Set by InvokeLoad and cleared only when a default instance is hidden on close, so load
        /// runs once per show-close cycle.
        /// </summary>
        bool _formLoaded = false;
        /// <summary>
        /// Set in OnClosed; from then on Close is a no-op.
        /// </summary>
        bool _formClosing = false;
        /// <summary>
        /// True only while CreateParams builds its result; InvokeLoad returns without loading while
        /// it is set.
        /// </summary>
        bool _inCreateParams = false;
        /// <summary>
        /// Re-entry guards for FireLoad, FireInitialize and FireClosed, each reset in a finally
        /// block.
        /// </summary>
        bool _inFormLoad = false;
        bool _inFormInit = false;
        bool _inFormUnload = false;
        Timer _datetimeTimer = null;

        bool isDefInstance = false;
       
        /// <summary>
        /// When true and the form is not the main instance, closing hides and resets the form
        /// instead of letting it be closed, and LiveForms leaves the form out.
        /// </summary>
        [Browsable(false)]
        public bool IsDefInstance
        {
            get
            {
                return isDefInstance;
            }
            set
            {
                isDefInstance = value;
            }
       }

        /// <summary>
        /// Per-type cache of event backing fields used by RemoveEventHandler; filled lazily by
        /// GetTypeEventFields and shared by all instances.
        /// </summary>
        private static Dictionary<Type, List<FieldInfo>> dicEventFieldInfos =
            new Dictionary<Type, List<FieldInfo>>();
        
       
        bool isMainInstance = false;
        /// <summary>
        /// Set only by Run; a main default instance skips the hide-and-reset close path.
        /// </summary>
        [Browsable(false)]
        public bool IsMainInstance
        {
            get
            {
                return isMainInstance;
            }
            private set
            {
                isMainInstance = value;
            }
        }
        /// <summary>
        /// True while a ShowDialog call is running; OnFormClosing then leaves re-arming the touched
        /// handlers to ShowDialog, which does it after the dialog returns.
        /// </summary>
        bool isModal = false;
        public Form()
        {
        }
        /// <summary>
        /// Runs initialization once per cycle: a second call returns at once until ResetFormState
        /// clears _formInitialized. With addForm true the form is first passed to Utils.AddNewForm.
        /// </summary>
        public void InitForm(bool addForm = true)
        {
            bool z = !_formInitialized; 
            if (!z)
            {
                return;
             }

             z = !addForm; 
             if (!z)
             {  Utils.AddNewForm(this);  
             }


            FireInitialize();
            // Set only after the initialize methods return, so an InvokeLoad call made from inside
            // Form_Initialize still finds the form uninitialized and does nothing.
            _formInitialized = true;
        }
        /// <summary>
        /// Read by the touched handlers, which return early while it is false.
        /// </summary>
        bool touchEventsEnabled = false;
        /// <summary>
        /// Subscribes to the base class's before/after touched events so the next touch calls
        /// InvokeLoad; used after a modal dialog returns and after a default instance is hidden on
        /// close.
        /// </summary>
        private void AddTouchedHandlers()
        {
            BeforeBaseTouched += new EventHandler<MonitoredArgs>(Form_BeforeBaseTouched);
            AfterBaseTouched += new EventHandler<MonitoredArgs>(Form_AfterBaseTouched); 
            touchEventsEnabled = true; 
        }
        private void RemoveTouchedHandlers()
        {
              // Cleared before unsubscribing so a touched event already being raised returns early
              // instead of loading.
              touchEventsEnabled = false;
            // Removing with a fresh delegate works because delegates compare equal when target and
            // method match.
            BeforeBaseTouched -= new EventHandler<MonitoredArgs>(Form_BeforeBaseTouched);
            AfterBaseTouched -= new EventHandler<MonitoredArgs>(Form_AfterBaseTouched);
        }
        /// <summary>
        /// Both touched handlers only forward to InvokeLoad, whose own flags decide whether a load
        /// actually happens.
        /// </summary>
        void Form_AfterBaseTouched(object sender, MonitoredArgs e)
        {
            bool y = touchEventsEnabled;
            if (!y) return;
              InvokeLoad();
        }

        void Form_BeforeBaseTouched(object sender, MonitoredArgs e)
        {
            bool y = touchEventsEnabled;
            if (!y) return; 
            InvokeLoad();
        }
        bool _inFormResize = false;
        /// <summary>
        /// The setter only stores the value; the window reflects it the next time CreateParams is
        /// read, since this class does not recreate the handle itself.
        /// </summary>
        public bool CloseBox
        {
            get
            {
                return _closeBox;
            }
             set
            {
                bool n = _closeBox == value;
                 if (!n)
                {
                    _closeBox = value;
                }
            }
        }

        /// <summary>
        /// Starts from the base parameters and adds CP_NOCLOSE_BUTTON to the class style when
        /// CloseBox is false; with a base ClassStyle of 0x8, for example, the result is 0x208.
        /// </summary>
        protected override CreateParams CreateParams
        {
            get
            {
                _inCreateParams = true;
                CreateParams retval = base.CreateParams;
                CreateParams returnValue;
                bool b = _closeBox;
                  if (!b)
                {
                    retval.ClassStyle |= CP_NOCLOSE_BUTTON;
                }
                _inCreateParams = false; 
                    returnValue = retval ;
                
                return returnValue;
            }
        }
        /// <summary>
        /// Cleared on load and on deactivation; while false, the next WM_PAINT fires Activated and
        /// sets it again.
        /// </summary>
        bool hasActivated = false;
        /// <summary>
        /// Set by Hide and cleared by FireActivate and Close; OnFormClosing reads it.
        /// </summary>
        bool formHiding = false;

        /// <summary>
        /// Clears the marker that a default instance has already handled its close, so the next
        /// close after reloading is processed again.
        /// </summary>
        private void ResetLoadedFlags()
        {
            _closedForm = false;
        }

        /// <summary>
        /// Loads only when the form is initialized, not yet loaded and not inside CreateParams; for
        /// example, after InitForm and before any load, the first OnLoad or touch loads, and every
        /// later call returns at once until a default-instance close clears _formLoaded.
        /// </summary>
        public void InvokeLoad()
        {
            bool b = !_formLoaded && _formInitialized && !_inCreateParams;
            if (!b)
            {
                return;
            }
            ResetLoadedFlags();
            // Once loaded, further touches must not try to load again.
            RemoveTouchedHandlers();
            // Status items are wired to the timer before load handlers run, so they already show
            // the current time or date.
            RunTimeDateStatusBars();
            // Marked loaded before firing, so an InvokeLoad reached from inside a load handler
            // returns instead of loading twice.
            _formLoaded = true;
            FireLoad();
            hasActivated = false;
            Deactivate += new EventHandler(OnFormDeactivated);
            // An MDI child is shown as part of loading, through this class's Show, which also
            // hides the child menu and parent menu items.
            if (MdiParent != null) Show();
        }
        protected void OnFormDeactivated(object sender, EventArgs e)
        {
            hasActivated = false;
        }

        /// <summary>
        /// Base processing raises the base Load event first. The second RunTimeDateStatusBars call
        /// disposes the timer InvokeLoad just created and starts a new one; it also covers the case
        /// where InvokeLoad returned early.
        /// </summary>
        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            InvokeLoad();
            RunTimeDateStatusBars();
        }

        /// <summary>
        /// Scans every StatusStrip among the form's descendants for items whose text is exactly
        /// TIME or DATE; a later match overwrites an earlier one. The time and date fields keep
        /// their items between calls, so after the first tick has replaced the text, a rescan still
        /// finds nothing new but the timer is rewired to the stored items.
        /// </summary>
        private void RunTimeDateStatusBars()
        {
            IEnumerable<StatusStrip> lstStatus =
                 GetAllChildren(this).OfType<StatusStrip>().ToList();
            foreach (StatusStrip items in lstStatus)
            {
                foreach (ToolStripItem si in items.Items)
                {
                    if (si.Text == "TIME")
                        time = si;
                    if (si.Text == "DATE")
                        date = si;
                }
            }
            if (time != null || date != null)
                wireUpTimer(time, date);
        }

        /// <summary>
        /// Replaces any previous timer. Interval is 1000 ms whenever a time item exists; with only
        /// a date item it is 3600000 ms, one hour. The first tick is run directly so the text is
        /// set without waiting one interval.
        /// </summary>
        private void wireUpTimer(ToolStripItem time, ToolStripItem date)
        {
            if (_datetimeTimer != null)
                _datetimeTimer.Dispose();
            _datetimeTimer = new Timer();
            int inter = 1000;
            if (date != null && time == null)
                inter = 3600000;
            _datetimeTimer.Interval = inter;
            _datetimeTimer.Tick += new EventHandler(_datetimeTimer_Tick);
            _datetimeTimer.Enabled = true;
            _datetimeTimer_Tick(this, EventArgs.Empty);
        }

        /// <summary>
        /// Formats with the current culture's short time and short date patterns.
        /// </summary>
        private void _datetimeTimer_Tick(object sender, EventArgs e)
        {
            if (time != null)
                time.Text = DateTime.Now.ToShortTimeString();
            if (date != null)
                date.Text = DateTime.Now.ToShortDateString();
        }
        ToolStripItem time = null;
        ToolStripItem date = null;

        /// <summary>
        /// Depth-first, parent before its children: a form holding a Panel that contains a
        /// StatusStrip yields [Panel, StatusStrip]. Only Controls collections are walked, so
        /// ToolStrip items are not included.
        /// </summary>
        internal List<Control> GetAllChildren(Control control)
        {
            var list = new List<Control>();
            foreach (Control child in control.Controls)
            {
                list.Add(child);
                if (child.Controls.Count > 0)
                    list.AddRange(GetAllChildren(child));
            }
            List<Control> returnValue = list;
            
            return returnValue;
        }


        /// <summary>
        /// IgnoreCase makes the name lookups in BuildEventFields and RemoveEventHandler
        /// case-insensitive; Static and Instance together let both kinds of field be found.
        /// </summary>
        private BindingFlags AllBindings
        {
            get
            {
                BindingFlags returnValue = BindingFlags.IgnoreCase | BindingFlags.Instance |
                    BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic;
                return returnValue;
            }
        }
        /// <summary>
        /// Builds the list once per runtime type and reuses it; an empty list is cached as well, so
        /// a type with no matching fields is not scanned again.
        /// </summary>
        private List<FieldInfo> GetTypeEventFields(Type t)
        {
            List<FieldInfo> returnValue;
            bool m = !dicEventFieldInfos.ContainsKey(t);
            if (!m)
            {
                returnValue = dicEventFieldInfos[t];
            }
            else
            {
                var lst = new List<FieldInfo>();
                BuildEventFields(t, lst);
                dicEventFieldInfos.Add(t, lst);
                returnValue = lst;
            }
        
            return returnValue; 
        }
        /// <summary>
        /// For each event reflection reports on t, looks for a field with the same name on the
        /// event's declaring type, which matches events whose backing field shares the event's
        /// name. Events with hand-written accessors, such as the ones declared in this class, whose
        /// fields are named activatedHandler and so on, find no field and are skipped.
        /// </summary>
        private void BuildEventFields(Type t, List<FieldInfo> lst)
        {
            EventInfo[] eis = t.GetEvents(AllBindings); 
            for (int i = 0; i < eis.Length; i++)
            {
                EventInfo ei = eis[i]; 
                Type tx = ei.DeclaringType;
                FieldInfo fi = tx.GetField (ei.Name, AllBindings);
                bool im = fi != null;
                if (im)
                {
                    lst.Add(fi);
                }
            }
        }
        /// <summary>
        /// Calls the Events property getter by its accessor name to obtain the instance's
        /// EventHandlerList.
        /// </summary>
        private EventHandlerList GetStaticEventHandlerList(Type t, object obj)
        {
            MethodInfo mi = t.GetMethod("get_Events", AllBindings);
            return (EventHandlerList)mi.Invoke(obj, new object[] { });
        }
        /// <summary>
        /// An empty name matches every cached event field.
        /// </summary>
        private void RemoveAllEventHandlers(object obj)
        {
            RemoveEventHandler(obj, "");
        }
        /// <summary>
        /// For each matching field, collects the current handlers and removes each one through the
        /// event's remove accessor. A static field is used as a key into the object's
        /// EventHandlerList, which is fetched at most once per call; an instance field holds the
        /// delegate itself.
        /// </summary>
        private void RemoveEventHandler(object obj, string EventName)
        {
            bool m = obj != null;
            if (!m)
            {
                return;
            }
            Type t = obj.GetType();//  Get the Type interface 
            List<FieldInfo> lstFieldInfo = GetTypeEventFields (t);//  Get all of the events
             //  that are defined as fields
             EventHandlerList ehl = null; 

            
            foreach (FieldInfo fi in lstFieldInfo)
            {
                bool ta;

                 if (EventName != "")

                {
                    // Case-insensitive comparison of the requested name with the field name.
                    ta = string.Compare(EventName, fi.Name, true) == 0;
                }
                else
                {
                    ta = true;
                }
                 m = !ta;


                if (m) continue;
                if (fi.IsStatic)
                {
                    //  For static events, need to get the event Handler list that's stored in a static property
                    
                    m = ehl != null;
                    if (!m)
                    {
                        ehl = GetStaticEventHandlerList(t, obj);
                    }


                     // For a static field, the value read is the key object under which the
                     // handlers are stored in the EventHandlerList, not a delegate.
                     object key = fi.GetValue(obj); 
                    Delegate eh = ehl[key]; 

                    m = !(eh == null);
                    if (!m) 
                        continue ; 

                
                    // Handlers are copied out first, then removed one by one through the event's
                    // remove accessor.
                    Delegate[] lst = eh.GetInvocationList(); 

                    m = !(lst == null);
                    if (!m) 
                        continue ; 
                
                     EventInfo einfo =  t.GetEvent(fi.Name, AllBindings);
                foreach (Delegate dele in lst)
                {
                    einfo.RemoveEventHandler(obj, dele);
                }
                }
                else
                {


                    EventInfo einfo = t.GetEvent(fi.Name, AllBindings);
                m = !(einfo != null);
                    if (!m) 
                {
                    // For an instance field the value is the combined delegate; each entry in its
                    // invocation list is removed on its own.
                    object o = fi.GetValue(obj); 
                    Delegate dele = o as Delegate;
                    m = !(dele != null);
                    if (!m) 
                    {
                        Delegate[] handlers = dele.GetInvocationList(); 

                        foreach (Delegate x in handlers)
                        {
                            einfo.RemoveEventHandler(obj, x); 
                        }
                    }
                }
            }
        }
        }

        /// <summary>
        /// Clearing formHiding first means a form that is shown and painted again after Hide can be
        /// closed normally.
        /// </summary>
        internal void FireActivate()
        {
            formHiding = false;
            bool m = activatedHandler != null;
            if (m)
            {

                activatedHandler(this, new EventArgs ());
            }

        }

        /// <summary>
        /// Rebuilds the form for reuse: strips event handlers, drops the touched subscriptions,
        /// clears controls, reruns the nonpublic InitializeComponent, then runs InitForm again,
        /// which re-registers the form and fires the initialize methods. Any exception is caught
        /// and discarded, so the reset ends wherever the failure occurred.
        /// </summary>
        internal virtual void ResetFormState()
        {
            try
            {
                RemoveAllEventHandlers(this);
                RemoveTouchedHandlers();
                Controls.Clear();
                CallMethod("InitializeComponent");
                _formInitialized = false;
                InitForm(true); 
            }
             catch 
            {
            }
            finally
            {
            }
        }
        /// <summary>
        /// Raises the Load event if it has subscribers; otherwise calls Form_Load and then
        /// MDIForm_Load by reflection, each only if the runtime type declares it. A call made while
        /// a load is already running returns at once.
        /// </summary>
        internal virtual void FireLoad()
        {
            try
            {
                RemoveTouchedHandlers();
                bool m = !_inFormLoad;
                if (!m) { return; }
                _inFormLoad = true;
                m = loadHandler != null;
                if (m)
                {
                    loadHandler(this, new EventArgs ());
                }
                else
                {
                    CallEventMethod("Form_Load");
                    CallEventMethod("MDIForm_Load"); 
                }
            }
            finally
            {
                _inFormLoad = false;
            }

        }

        /// <summary>
        /// Calls Form_Initialize and then MDIForm_Initialize, each only if defined; a nested call
        /// during initialization returns without running them.
        /// </summary>
        internal virtual void FireInitialize()
        {
            try
            {
                if (_inFormInit) { return; }
                _inFormInit = true;
                CallEventMethod("Form_Initialize");
                CallEventMethod("MDIForm_Initialize");
            }
            finally
            {
                _inFormInit = false;
            }
        }
        protected override void  OnActivated(EventArgs e)
        {
            base.OnActivated(e);
        }
        private void CallEventMethod(string name)
        {
            // Reflected event methods are expected to take (object, EventArgs); the form itself is
            // passed as sender.
            CallMethod(name, this, EventArgs.Empty);
        }
        /// <summary>
        /// Finds only nonpublic instance methods on the runtime type, so a public method with the
        /// name is not called; when none is found nothing happens. Exceptions thrown by the invoked
        /// method arrive wrapped in TargetInvocationException.
        /// </summary>
        private void CallMethod(string name, params object[] paramvals)
        {
            MethodInfo mi = this.GetType().GetMethod(name, BindingFlags.Instance | BindingFlags.NonPublic);
            bool m = !(mi != null);
            if (!m)
            {
                mi.Invoke(this, paramvals);
            }
        }

        /// <summary>
        /// Undoes MDIChildShow: runs only while mdiChildState is true, shows this form's menu strip
        /// and the parent's menu items again, and moves controls back down.
        /// </summary>
        internal void MDIChildHide()
        {
            bool m = mdiChildState == true;
            if (!m) { return; }
            MDIChildState(true);
            mdiChildState = false;
        }
       /// <summary>
       /// Runs only when the child menu is not already hidden and the child has a menu strip with
       /// items. It hides that strip and the parent's top-level items, and shifts layout up by the
       /// strip's height.
       /// </summary>
       internal void MDIChildShow()
        {
            bool m = mdiChildState == false;
            if (!m) { return; }
            m = MainMenuStrip != null && MainMenuStrip.Items.Count != 0;
            if (!m) { return; }
            MDIChildState(false);
            mdiChildState = true;
        }

        /// <summary>
        /// True between MDIChildShow and MDIChildHide, meaning the child menu is hidden and the
        /// parent's items are hidden.
        /// </summary>
        internal bool mdiChildState = false;

       /// <summary>
       /// Shows or hides this form's menu strip, sets the parent's top-level menu items to the same
       /// visibility, and shifts the layout by the strip's height. A 24-pixel strip gives +24 when
       /// showing and -24 when hiding. It reaches VisibleOfMenu with MdiParent, which MDIChildShow
       /// is only called with set.
       /// </summary>
       internal void MDIChildState(bool showMenu)
        {
            bool m = !(MainMenuStrip == null);
            if (!m)
            {
                return;
            }
            MainMenuStrip.Visible = showMenu;

            VisibleOfMenu(MdiParent, showMenu);

            MenuHeightAdjustChildren(MainMenuStrip.Height * (showMenu ? 1 : -1));
        }
       /// <summary>
       /// Changes only the top-level items of the parent's menu strip; nested menu items keep their
       /// own visibility.
       /// </summary>
       internal void VisibleOfMenu (System.Windows.Forms.Form mdiParent,
    bool visible)
    {
        bool m = mdiParent.MainMenuStrip != null;
        if (!m)
        {
            return;
        }
        foreach (ToolStripItem menuItem in mdiParent.MainMenuStrip.Items) 
        {
            menuItem.Visible = visible;
        }
    }
       
       /// <summary>
       /// Moves every direct child not docked to Fill by the given number of pixels and changes the
       /// form height by the same amount; negative values move up and shrink.
       /// </summary>
       internal void MenuHeightAdjustChildren(int pixels)
        {
            foreach (Control c in Controls)
            {
                if (c.Dock != DockStyle.Fill)
                    c.Top += pixels;
            }
            Height += pixels;
        }


        bool _inFormClosing = false;
        /// <summary>
        /// Set when a default instance first handles a close; further closes return early until
        /// ResetLoadedFlags clears it on the next load.
        /// </summary>
        bool _closedForm = false;
        private EventHandler resizeHandler;
        public event EventHandler Resize
        {
            add
            {
                EventHandler obj = resizeHandler;
                EventHandler eventHandler2;
                bool x;
                do
                {
                    EventHandler eventHandler = obj;
                    eventHandler2 = (EventHandler)(Delegate.Combine(eventHandler, value));
                    obj = System.Threading.Interlocked.CompareExchange(ref resizeHandler, eventHandler2, eventHandler);
                    x = (object)obj != (object)eventHandler;
                }
                while (x) ;
            }
            remove
            {
                EventHandler obj = resizeHandler;
                EventHandler eventHandler2;
                bool x;

                do
                {
                    EventHandler eventHandler = obj;
                    eventHandler2 = (EventHandler)(Delegate.Remove(eventHandler, value)); 
                    obj = System.Threading.Interlocked.CompareExchange(ref resizeHandler, eventHandler2, eventHandler);
                    x = (object)obj != (object)eventHandler; 
                }
                while (x) ;
            }
        }

       /// <summary>
       /// Raises this class's Resize handlers before base processing, so they run before the base
       /// Resize event. Exceptions from them are caught and dropped. A resize caused from inside a
       /// handler returns without any processing.
       /// </summary>
       protected override void OnResize(EventArgs e)
       {
           bool j = !_inFormResize; 
           if (!j) return;
           _inFormResize = true;
           try
           {
               j = resizeHandler != null;
               if (j)
               {
                   resizeHandler(this, e);
               }
           }
           catch (Exception)
           {
           }
           base.OnResize(e);
           _inFormResize = false;
       }
       /// <summary>
       /// formHiding is set before hiding so a close that follows while the form is hidden is
       /// cancelled; any hidden MDI child menu is then restored to the parent.
       /// </summary>
       public override void Hide()
       {
           formHiding = true;
           base.Hide();
           MDIChildHide();
       }

       /// <summary>
       /// After the window has really closed, Close becomes a no-op, the date/time timer stops, and
       /// an MDI child gives its menu back to the parent.
       /// </summary>
       protected override void OnClosed(EventArgs e)
       {
           _formClosing = true;
           base.OnClosed(e);
           if (_datetimeTimer != null)
           {
               _datetimeTimer.Enabled = false;
           }
               if (MdiParent != null)
               {
                   MDIChildHide();
               }
       }

       /// <summary>
       /// Keeps every form from Utils.Forms except instances of this class marked as default
       /// instances; the query is deferred, so it reflects the list at the time it is enumerated.
       /// </summary>
       internal  IEnumerable<System.Windows.Forms.Form> LiveForms()
        {
            IEnumerable<System.Windows.Forms.Form> lstForms = from f in Utils.Forms
                                         where !(f is Form) || !(f as Form).IsDefInstance
                                       select f;
            return lstForms;
        }

        private void FireFormClosing(FormClosingEventArgs e)
        {
            bool m = formClosingHandler != null;
            if (m)
            {
                formClosingHandler(this, e); 
            }
        }
        /// <summary>
        /// Raises Closed; a nested call during those handlers returns without raising it again.
        /// </summary>
        private void FireClosed()
        {
            try
            {
                bool m = !_inFormUnload;
                if (!m) { return; }
                _inFormUnload = true;
                m = closedHandler != null;
                if (m)
                {
                    closedHandler(this, new EventArgs ());
                }
            }
            finally
            {
                _inFormUnload = false;
            }

        }

        /// <summary>
        /// Two paths: a default instance that is not the main instance cancels the close and is
        /// hidden and reset for reuse; any other instance raises FormClosing, lets base processing
        /// run and raises Closed. A default instance that is also the main instance falls through
        /// with no events raised and e.Cancel untouched.
        /// </summary>
        protected override void OnFormClosing(FormClosingEventArgs e)
        {
             // Hide sets formHiding, so a close that arrives while the form is only hidden is
             // cancelled, unless it comes from application exit. FireActivate and Close clear the flag again.
             bool m = formHiding && e.CloseReason != CloseReason.ApplicationExitCall;
            if (m)
            {
                e.Cancel = true;
                return; 
            }


             m = _inFormClosing;
            if (m)
            {
                base.OnFormClosing(e);
            }
            _inFormClosing = true;


             m = isDefInstance;
            if(m)
            {
                m = IsMainInstance;
                if (!m)
                {
                    // A second close on a hidden default instance that has not been loaded again
                    // is ignored.
                    m = _closedForm;
                    if (m)
                    {
                         _inFormClosing = false;
                       return; 

                    }
                    _closedForm = true;
                    FireFormClosing(e);
                    m = e.Cancel;
                    if (m)
                    {
                         _inFormClosing = false;
                        return;
                    }
                    // Cancelling keeps the object alive; clearing _formLoaded lets the next
                    // InvokeLoad run the load handlers again after ResetFormState has rebuilt the
                    // controls.
                    e.Cancel = true;
                    base.Hide(); 
                     _formLoaded = false;
                   ResetFormState(); 
                   // For a modal dialog the touched handlers are re-added by ShowDialog after it
                   // returns, not here.
                   m = !isModal;
                    if (m)
                    {
                        AddTouchedHandlers(); 
                    }
                    FireClosed();
                    
                }
               
            }
            else
            {
                // Ordinary close: subscribers may cancel, and only if none does are base
                // processing and Closed run.
                FireFormClosing(e);
                m = e.Cancel;
                if (m)
                {
                     _inFormClosing = false;
                    return;
                }
                
                base.OnFormClosing(e);
                FireClosed();
            }
            _inFormClosing = false;

        }
        /// <summary>
        /// An MDI child hides its own menu strip and the parent's items before being shown.
        /// </summary>
        public override void Show()
        {
            bool m = MdiParent != null; 
            if (m)
            {
                MDIChildShow();
            }

            CenterIfNeeded();
            base.Show();
        }

        /// <summary>
        /// CenterParent means nothing when the form has neither a parent control nor a parent form,
        /// so the form is centered on the screen and StartPosition becomes CenterScreen, keeping
        /// later shows consistent.
        /// </summary>
        private void CenterIfNeeded()
        {
            bool m = StartPosition == FormStartPosition.CenterParent &&
                Parent == null && ParentForm == null;
            if (m)
            {
                CenterToScreen();
                StartPosition = FormStartPosition.CenterScreen;
            }
             
        }

        /// <summary>
        /// isModal is true only for the duration of the modal loop, so a close inside the dialog
        /// leaves touched-handler setup to the AddTouchedHandlers call made here after it returns.
        /// </summary>
        public override DialogResult ShowDialog()
        {
            isModal = true;
            CenterIfNeeded();
            DialogResult returnValue = base.ShowDialog();
            isModal = false;
            AddTouchedHandlers();
            
            return returnValue;
        }

        public override DialogResult ShowDialog(IWin32Window owner)
        {
            isModal = true;
            CenterIfNeeded();
            DialogResult returnValue = base.ShowDialog(owner);
            isModal = false;
            AddTouchedHandlers();

            return returnValue;
        }

        /// <summary>
        /// Does nothing once OnClosed has run. Clearing formHiding stops OnFormClosing from
        /// cancelling this explicit close. If base.Close throws, the form is hidden and
        /// _closeFormDelay makes WndProc retry the close on a later paint.
        /// </summary>
        public override void Close()
        {
            bool m = !_formClosing;
            if (m)
            {
                formHiding = false;
                try
                {
                    base.Close();
                }
                catch
                {
                    base.Hide();
                    _closeFormDelay = true; 
                }
            }
        }
        /// <summary>
        /// Marks the form as main instance, so its close is not turned into a hide, then runs the
        /// message loop, which an ApplicationContext ends when this form closes.
        /// </summary>
        public void Run()
        {
            IsMainInstance = true;
            Application.Run(new ApplicationContext(this));
        }

        /// <summary>
        /// True only while base.WndProc handles a WM_SYSCOMMAND close; read through UserClosing.
        /// </summary>
        bool _UserClose = false;

        /// <summary>
        /// Flags close commands from the system menu or title bar, and turns the first paint after
        /// load or deactivation into an Activated event or a retry of a deferred close.
        /// </summary>
        [SecurityPermission(SecurityAction.LinkDemand, UnmanagedCode = true)]
        protected override void WndProc(ref Message m)
        {
                {
                    if (m.Msg == WM_SYSCOMMAND)
                    {
                        // The mask clears the reserved low bits: a wParam of 0xF063 becomes 0xF060
                        // and matches SC_CLOSE.
                        if ((((int)m.WParam) & 0xFFF0) == SC_CLOSE )
                        {
                            _UserClose = true;
                        }
                    }
                    if (m.Msg == WM_PAINT)
                    {
                        if (!hasActivated)
                        {
                            // A deferred close is retried here, and the paint message is not
                            // passed to base processing.
                            if (_closeFormDelay)
                            {
                                Close();
                                return;
                            }
                            hasActivated = true;
                            FireActivate();
                        }

                    }

                }
                base.WndProc(ref m);
                // Reset after base processing, so the flag is only true during handlers that run
                // while the close command itself is handled.
                _UserClose = false;
        }


        /// <summary>
        /// True only while a close command from the system menu or title bar is being processed,
        /// for example inside FormClosing handlers raised by that command.
        /// </summary>
        [Browsable(false)]
        public bool UserClosing
        {
            get
            {
                return _UserClose;
            }
        }

    }
}

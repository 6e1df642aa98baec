/*
 * Connects the events of two COM objects, a skinning control and a timer, to .NET delegates, and
 * declares managed wrappers for the timer and for window-message COM classes. On the first handler
 * added, an event provider looks up the object's connection point. For each handler it creates a
 * sink helper, advises it, keeps its cookie and stores it in a shared list. COM then calls the
 * helper's interface methods, and each method invokes its delegate only when that delegate is set.
 * Removing a handler unadvises its helper, and the connection point is released once the list held
 * only that one; Dispose unadvises every helper that is left.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace vbskpro
{
    /// <summary>
    /// Helper class implementing the Handler interface callback
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __Skinner_SinkHelper : __Skinner
    {
        // Methods that adapt interface methods to delegates
        public void ChangeSkinDialogHelpClick(ref string formName)
        {
            // Each helper has at most one delegate set, but it is advised on the whole __Skinner
            // interface, so it receives every event; this check makes calls for the other events
            // do nothing. The delegate takes no arguments, so formName is not passed on.
            if (m_ChangeSkinDialogHelpClickDelegate != null)
            {
                m_ChangeSkinDialogHelpClickDelegate();
                return;
            }
        }
        /// <summary>
        /// Same pattern as above: only a helper created by add_CustomButtonClick has this delegate
        /// set.
        /// </summary>
        public void CustomButtonClick(ref string formName)
        {
            if (m_CustomButtonClickDelegate != null)
            {
                m_CustomButtonClickDelegate();
                return;
            }
        }
        /// <summary>
        /// Only a helper created by add_HelpButtonClick has this delegate set.
        /// </summary>
        public void HelpButtonClick(ref string formName)
        {
            if (m_HelpButtonClickDelegate != null)
            {
                m_HelpButtonClickDelegate();
                return;
            }
        }

        // The control's other events reach the sink too; no delegate of this helper stands for them.
        public void MinToBarStateChange(ref string formName, ref bool minimizedToBarState)
        {
        }
        public void AlwaysOnTopStateChange(ref string formName, ref bool alwaysOnTopState)
        {
        }
        public void BeforeShowChangeSkinDialog(ref string formName)
        {
        }
        public void AfterShowChangeSkinDialog(ref string formName, ref bool skinWasChanged, ref Skinner nSkinner)
        {
        }
        public void AnyFormLoad(ref string formName, ref object formObject, ref Skinner nSkinner)
        {
        }
        public void AnyFormUnLoad(ref string formName, ref object formObject, ref Skinner nSkinner)
        {
        }
        public void EnableChange(ref bool skinIsEnabled)
        {
        }

        /// <summary>
        /// Internal, so only code in this assembly, such as the providers below, can create
        /// helpers; the cookie and one delegate are filled in after construction.
        /// </summary>
        internal __Skinner_SinkHelper()
        {
            m_dwCookie = 0;
            m_ChangeSkinDialogHelpClickDelegate = null;
            m_CustomButtonClickDelegate = null;
            m_HelpButtonClickDelegate = null;
        }

        /// <summary>
        /// Whichever of the three delegate fields is non-null decides both which event this helper
        /// serves and which remove method can find it.
        /// </summary>
        public __Skinner_ChangeSkinDialogHelpClickEventHandler m_ChangeSkinDialogHelpClickDelegate;

        public __Skinner_CustomButtonClickEventHandler m_CustomButtonClickDelegate;

        public __Skinner_HelpButtonClickEventHandler m_HelpButtonClickDelegate;

        /// <summary>
        /// Written by Advise through an out parameter and passed back to Unadvise to disconnect
        /// this helper.
        /// </summary>
        public int m_dwCookie;
    }

    /// <summary>
    /// Helper class containing event Add/Remove implementations
    /// </summary>
    internal sealed class __Skinner_EventProvider : __Skinner_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and read only by Init.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds the advised helpers of all three events together; it is null before the first add
        /// and after a release, in the same states as m_ConnectionPoint.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        void Init()
        {
            // The GUID of the __Skinner interface type serves as the IID of the outgoing interface
            // whose connection point is requested.
            Guid IID___Skinner_Event = typeof(__Skinner).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref IID___Skinner_Event, out m_ConnectionPoint);
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        // Handler Add method
        public void add_ChangeSkinDialogHelpClick(__Skinner_ChangeSkinDialogHelpClickEventHandler handler)
        {
            // Locking on the provider makes adds, removes and Dispose change the list and the
            // connection point as one step.
            lock (this)
            {
                // Init on first use
                if (m_ConnectionPoint == null)
                {
                    // Also runs again after a remove or Dispose has released the connection point,
                    // which gives a fresh connection point and an empty list.
                    Init();
                }
                __Skinner_SinkHelper helper = new __Skinner_SinkHelper();
                // Advise comes before the delegate is stored, so a call that arrives in between
                // finds the field null and does nothing; if Advise throws, the helper never
                // reaches the list.
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_ChangeSkinDialogHelpClickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        // Handler Remove method
        public void remove_ChangeSkinDialogHelpClick(__Skinner_ChangeSkinDialogHelpClickEventHandler handler)
        {
            lock (this)
            {
                int iFind = 0;
                // Taken before any removal, and it counts the helpers of all three events, not
                // only this one.
                int count = m_aEventSinkHelpers.Count;
                while (iFind < count)
                {
                    __Skinner_SinkHelper helper = (__Skinner_SinkHelper)m_aEventSinkHelpers[iFind];
                    // Delegate Equals compares target and method, so adding the same handler twice
                    // makes two helpers, and each remove disconnects just the first one that
                    // matches.
                    if (helper.m_ChangeSkinDialogHelpClickDelegate != null && helper.m_ChangeSkinDialogHelpClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(iFind);
                        // The cookie from Advise identifies this helper's connection to the COM
                        // object.
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Example: with one HelpButtonClick and one CustomButtonClick helper,
                        // removing either sees count 2 and keeps the connection point; removing
                        // the remaining one sees count 1 and releases it.
                        if (count <= 1)
                        {
                            // Release the connection point
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stops after one match, so at most one helper is removed per call.
                        break;
                    }
                    // When no helper matches, the loop runs out and nothing changes.
                    iFind++;
                }
            }
        }
        // Handler Add method
        public void add_CustomButtonClick(__Skinner_CustomButtonClickEventHandler handler)
        {
            lock (this)
            {
                // Init on first use
                if (m_ConnectionPoint == null)
                {
                    // Same lazy lookup as in add_ChangeSkinDialogHelpClick.
                    Init();
                }
                __Skinner_SinkHelper helper = new __Skinner_SinkHelper();
                // As above, the helper is advised before its custom-button delegate is set.
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_CustomButtonClickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        // Handler Remove method
        public void remove_CustomButtonClick(__Skinner_CustomButtonClickEventHandler handler)
        {
            lock (this)
            {
                int iFind = 0;
                int count = m_aEventSinkHelpers.Count;
                while (iFind < count)
                {
                    __Skinner_SinkHelper helper = (__Skinner_SinkHelper)m_aEventSinkHelpers[iFind];
                    if (helper.m_CustomButtonClickDelegate != null && helper.m_CustomButtonClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(iFind);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Count includes helpers of the other two events, so the connection point
                        // stays open while any of them remains.
                        if (count <= 1)
                        {
                            // Release the connection point
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    iFind++;
                }
            }
        }
        // Handler Add method
        public void add_HelpButtonClick(__Skinner_HelpButtonClickEventHandler handler)
        {
            lock (this)
            {
                // Init on first use
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __Skinner_SinkHelper helper = new __Skinner_SinkHelper();
                // Same order of steps as the other add methods, but only the help-button delegate
                // is set.
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_HelpButtonClickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        // Handler Remove method
        public void remove_HelpButtonClick(__Skinner_HelpButtonClickEventHandler handler)
        {
            lock (this)
            {
                int iFind = 0;
                int count = m_aEventSinkHelpers.Count;
                while (iFind < count)
                {
                    __Skinner_SinkHelper helper = (__Skinner_SinkHelper)m_aEventSinkHelpers[iFind];
                    if (helper.m_HelpButtonClickDelegate != null && helper.m_HelpButtonClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(iFind);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Releases only when this helper was the last one in the shared list.
                        if (count <= 1)
                        {
                            // Release the connection point
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    iFind++;
                }
            }
        }
        // __Skinner_Event's events, added and removed through the methods above
        event __Skinner_ChangeSkinDialogHelpClickEventHandler __Skinner_Event.ChangeSkinDialogHelpClick
        {
            // The explicit interface events only forward to the public add and remove methods, so
            // both routes share one list and one lock.
            add { add_ChangeSkinDialogHelpClick(value); }
            remove { remove_ChangeSkinDialogHelpClick(value); }
        }
        event __Skinner_CustomButtonClickEventHandler __Skinner_Event.CustomButtonClick
        {
            add { add_CustomButtonClick(value); }
            remove { remove_CustomButtonClick(value); }
        }
        event __Skinner_HelpButtonClickEventHandler __Skinner_Event.HelpButtonClick
        {
            add { add_HelpButtonClick(value); }
            remove { remove_HelpButtonClick(value); }
        }
        public __Skinner_EventProvider(object RCW)
        {
            // The cast throws InvalidCastException if the object does not implement the container
            // interface; no connection point is looked up until the first add.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)RCW;
        }
        /// <summary>
        /// Unadvises the sinks still advised and releases the connection point, as removing the last
        /// handler does.
        /// </summary>
        public void Dispose()
        {
            lock (this)
            {
                if (m_ConnectionPoint != null)
                {
                    // Every helper still in the list is unadvised by its own cookie before the
                    // connection point is released.
                    foreach (__Skinner_SinkHelper helper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            // Runs whether or not anything was connected, after the lock has been left.
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Helper class implementing the Handler interface callback
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __CTimer_SinkHelper : __CTimer
    {
        // Methods that adapt interface methods to delegates
        public void ThatTime()
        {
            // A timer helper is advised on __CTimer, whose only method is ThatTime, so the
            // delegate is called with no arguments for each notification.
            if (m_ThatTimeDelegate != null)
            {
                m_ThatTimeDelegate();
                return;
            }
        }

        /// <summary>
        /// The cookie and delegate are filled in by add_ThatTime after construction.
        /// </summary>
        internal __CTimer_SinkHelper()
        {
            m_dwCookie = 0;
            m_ThatTimeDelegate = null;
        }

        public __CTimer_ThatTimeEventHandler m_ThatTimeDelegate;

        public int m_dwCookie;
    }

    /// <summary>
    /// Helper class containing event Add/Remove implementations
    /// </summary>
    internal sealed class __CTimer_EventProvider : __CTimer_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        void Init()
        {
            // The GUID of the __CTimer type is used as the IID of the outgoing interface.
            Guid IID___CTimer_Event = typeof(__CTimer).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref IID___CTimer_Event, out m_ConnectionPoint);
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        // Handler Add method
        public void add_ThatTime(__CTimer_ThatTimeEventHandler handler)
        {
            lock (this)
            {
                // Init on first use
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __CTimer_SinkHelper helper = new __CTimer_SinkHelper();
                // Advise runs before the delegate is stored, so a notification that arrives in
                // between is ignored by the null check.
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_ThatTimeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        // Handler Remove method
        public void remove_ThatTime(__CTimer_ThatTimeEventHandler handler)
        {
            lock (this)
            {
                int iFind = 0;
                // Here the list holds only ThatTime helpers, so the release happens after the last
                // timer handler is removed.
                int count = m_aEventSinkHelpers.Count;
                while (iFind < count)
                {
                    __CTimer_SinkHelper helper = (__CTimer_SinkHelper)m_aEventSinkHelpers[iFind];
                    // Matches by delegate equality and removes only the first matching helper.
                    if (helper.m_ThatTimeDelegate != null && helper.m_ThatTimeDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(iFind);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            // Release the connection point
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    iFind++;
                }
            }
        }
        /// <summary>
        /// The interface event forwards to add_ThatTime and remove_ThatTime.
        /// </summary>
        event __CTimer_ThatTimeEventHandler __CTimer_Event.ThatTime
        {
            add { add_ThatTime(value); }
            remove { remove_ThatTime(value); }
        }
        public __CTimer_EventProvider(object RCW)
        {
            // Keeps the container only; the connection point is found lazily by Init.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)RCW;
        }
        // Same release as the skinner provider's Dispose.
        public void Dispose()
        {
            lock (this)
            {
                if (m_ConnectionPoint != null)
                {
                    // Unadvises every remaining timer helper before the connection point is
                    // released.
                    foreach (__CTimer_SinkHelper helper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// ComImport makes new CTimerClass() create the COM class with this CLSID, and
    /// ComSourceInterfaces names __CTimer as its event interface; FCanCreate marks the class as
    /// creatable.
    /// </summary>
    [ComImport, Guid("C5743C37-5CAB-11D6-82C2-000021B74250"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces(typeof(__CTimer))]
    [ClassInterface(ClassInterfaceType.None)]
    public class CTimerClass : _CTimer, CTimer, __CTimer_Event
    {
        /// <summary>
        /// InternalCall methods with Runtime code type have no managed body, and the runtime routes
        /// each call to the COM object; get_Item, let_Item and set_Item share one DispId because
        /// they are accessors of a single property.
        /// </summary>
        [DispId(1073938434), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Item();
        /// <summary>
        /// let_Item and set_Item pass the value by reference, marshaled as a VARIANT
        /// (UnmanagedType.Struct).
        /// </summary>
        [DispId(1073938434), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void let_Item([In, MarshalAs(UnmanagedType.Struct)] ref object Item);
        [DispId(1073938434), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Item([In, MarshalAs(UnmanagedType.Struct)] ref object Item);
        /// <summary>
        /// get_Interval and set_Interval share a DispId as accessors of one property; the setter
        /// passes its int by reference, both in and out.
        /// </summary>
        [DispId(1745027073), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Interval();
        [DispId(1745027073), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Interval([In, Out] ref int p0);
        /// <summary>
        /// FHidden marks this method hidden in the type library.
        /// </summary>
        [DispId(1610809347), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void PulseTimer();
        /// <summary>
        /// The event's add and remove are also supplied by the runtime rather than written here.
        /// </summary>
        public virtual extern event __CTimer_ThatTimeEventHandler ThatTime;
    }

    [Guid("014DCECB-B522-11D6-82C2-000021B74250")]
    public enum EErrorTimer
    {
        /// <summary>
        /// The later values follow the base one by one: 13651 is eeBaseTimer plus 1, and 13652 is
        /// eeBaseTimer plus 2.
        /// </summary>
        eeBaseTimer = 13650,
        eeTooManyTimers = 13651,
        eeCantCreateTimer = 13652,
    }

    [Guid("014DCEBB-B522-11D6-82C2-000021B74250")]
    public enum EMsgResponse
    {
        /// <summary>
        /// The three members take the consecutive values 0, 1 and 2.
        /// </summary>
        emrConsume = 0,
        emrPostProcess = 1,
        emrPreprocess = 2,
    }

    /// <summary>
    /// FAppObject and FPreDeclId mark this type-library class as an application object with a
    /// predeclared instance; FCanCreate marks it as creatable.
    /// </summary>
    [ComImport, Guid("C5743C35-5CAB-11D6-82C2-000021B74250"), TypeLibType(TypeLibTypeFlags.FAppObject | TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FPreDeclId), ClassInterface(ClassInterfaceType.None)]
    public class GSubclassClass : _GSubclass, GSubclass
    {
        /// <summary>
        /// The _ISubclass object goes by reference as a COM interface, while window handle and
        /// message are plain 32-bit ints.
        /// </summary>
        [DispId(1610809345), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AttachMessage([In, Out, MarshalAs(UnmanagedType.Interface)] ref _ISubclass iwp, [In] int hwnd, [In] int iMsg);
        [DispId(1610809346), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DetachMessage([In, Out, MarshalAs(UnmanagedType.Interface)] ref _ISubclass iwp, [In] int hwnd, [In] int iMsg);
        /// <summary>
        /// Takes the handle, message and both message parameters as 32-bit ints and returns an int
        /// from the COM object.
        /// </summary>
        [DispId(1610809347), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CallOldWindowProc([In] int hwnd, [In] int iMsg, [In] int wParam, [In] int lParam);
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("C5743C21-5CAB-11D6-82C2-000021B74250")]
    public class ISubclassClass : _ISubclass, ISubclass
    {
        /// <summary>
        /// Has the same four-int signature as CallOldWindowProc and likewise returns an int.
        /// </summary>
        [DispId(1610809344), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int WindowProc([In] int hwnd, [In] int iMsg, [In] int wParam, [In] int lParam);
    }
}

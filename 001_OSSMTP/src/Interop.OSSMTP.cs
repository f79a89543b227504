/*
 * Wraps a COM SMTP session object so .NET code can send or save mail and subscribe to its six
 * events through ordinary delegates. SMTPSessionClass and the _SMTPSession and SMTPSession
 * interfaces forward method calls to the COM object. Its events reach __SMTPSession_EventProvider,
 * which finds the object's connection point for the __SMTPSession source interface the first time
 * a handler is added. For each added handler it then advises one __SMTPSession_SinkHelper. The COM
 * object calls the sink back by the dispatch IDs declared on __SMTPSession, and the sink passes
 * each call on to its delegate.
 */
namespace OSSMTP
{
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Threading;

    /// <summary>
    /// Class __SMTPSession_SinkHelper.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class __SMTPSession_SinkHelper : __SMTPSession
    {
        /// <summary>
        /// Each sink made by the event provider gets exactly one of these six delegate fields set,
        /// while the other five stay null. Because the object calls every advised sink for every
        /// event, a sink runs only the one handler it was created for.
        /// </summary>
        public __SMTPSession_ConnectSMTPEventHandler m_ConnectSMTPDelegate;

        public __SMTPSession_SendSMTPEventHandler m_SendSMTPDelegate;

        public __SMTPSession_CloseSMTPEventHandler m_CloseSMTPDelegate;

        public __SMTPSession_StatusChangedEventHandler m_StatusChangedDelegate;

        public __SMTPSession_ErrorSMTPEventHandler m_ErrorSMTPDelegate;

        public __SMTPSession_MessageSavedEventHandler m_MessageSavedDelegate;

        /// <summary>
        /// Holds the cookie that IConnectionPoint.Advise writes when the sink is registered. The
        /// matching remove method passes it back to Unadvise, so it must not change while the sink
        /// is advised.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Method ConnectSMTP
        /// </summary>
        public void ConnectSMTP()
        {
            // Each sink gets callbacks for all six events but holds only one delegate, so this
            // test skips the other events. It also skips any callback that arrives after Advise
            // has run but before the add method has assigned the delegate.
            if (this.m_ConnectSMTPDelegate != null)
            {
                this.m_ConnectSMTPDelegate();
            }
        }

        /// <summary>
        /// Method SendSMTP
        /// </summary>
        public void SendSMTP()
        {
            if (this.m_SendSMTPDelegate != null)
            {
                this.m_SendSMTPDelegate();
            }
        }

        /// <summary>
        /// Method CloseSMTP
        /// </summary>
        public void CloseSMTP()
        {
            if (this.m_CloseSMTPDelegate != null)
            {
                this.m_CloseSMTPDelegate();
            }
        }

        /// <summary>
        /// Method StatusChanged
        /// </summary>
        public void StatusChanged(string status)
        {
            if (this.m_StatusChangedDelegate != null)
            {
                this.m_StatusChangedDelegate(status);
            }
        }

        /// <summary>
        /// Method ErrorSMTP
        /// </summary>
        public void ErrorSMTP(short number, ref string description)
        {
            if (this.m_ErrorSMTPDelegate != null)
            {
                // Description is passed by reference and marshalled as an in/out BSTR, so a
                // handler that assigns a new string sends that text back to the COM caller.
                this.m_ErrorSMTPDelegate(number, ref description);
            }
        }

        /// <summary>
        /// Method MessageSaved
        /// </summary>
        public void MessageSaved()
        {
            if (this.m_MessageSavedDelegate != null)
            {
                this.m_MessageSavedDelegate();
            }
        }

        /// <summary>
        /// Only code in this assembly can create a sink; the event provider creates a new one for
        /// each handler it adds.
        /// </summary>
        internal __SMTPSession_SinkHelper()
        {
            // The cookie stays zero until Advise assigns it, and every delegate stays null until
            // the add method sets one.
            this.m_dwCookie = 0;
            this.m_ConnectSMTPDelegate = null;
            this.m_SendSMTPDelegate = null;
            this.m_CloseSMTPDelegate = null;
            this.m_StatusChangedDelegate = null;
            this.m_ErrorSMTPDelegate = null;
            this.m_MessageSavedDelegate = null;
        }
    }

    internal sealed partial class __SMTPSession_EventProvider : __SMTPSession_Event, IDisposable
    {
        /// <summary>
        /// Set from the COM object in the constructor and read only by Init, which uses it to find
        /// the connection point.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink per added handler, in the order they were added. It is null before the
        /// first add and again after the last handler is removed, which is why the remove methods
        /// check it first.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// A null value means the connection point has not been found yet or was released after the
        /// last removal. Every add method checks it to decide whether Init must run first.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            // The GUID comes from the Guid attribute on __SMTPSession, so it names the source
            // interface the sinks implement.
            Guid eventsGuid = typeof(__SMTPSession).GUID;
            // The connection point is looked up only here, and the sink list is created in the
            // same call, so both become non-null together.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out m_ConnectionPoint);
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Every add method follows the same order under the lock: run Init if needed, advise a new
        /// sink, assign the handler to that sink, then record the sink. Adding the same handler
        /// twice advises two sinks, so it runs twice per event.
        /// </summary>
        public void add_ConnectSMTP(__SMTPSession_ConnectSMTPEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                // Locks on the provider instance. lockTaken becomes true only once the lock is
                // held, so the finally block never calls Exit on a lock it does not own.
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __SMTPSession_SinkHelper sink = new __SMTPSession_SinkHelper();
                // If Advise throws, the sink has not been added to the list yet, so no entry is
                // left without a cookie.
                m_ConnectionPoint.Advise(sink, out sink.m_dwCookie);
                sink.m_ConnectSMTPDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes only the first sink whose delegate equals the handler. A handler that was never
        /// added, or a call made before any add, falls through without doing anything.
        /// </summary>
        public void remove_ConnectSMTP(__SMTPSession_ConnectSMTPEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    // The count is read before any removal. The test below therefore compares
                    // against the size before this removal.
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __SMTPSession_SinkHelper sink = (__SMTPSession_SinkHelper)m_aEventSinkHelpers[i];
                        // Delegate equality compares target and method, so a new delegate instance
                        // built from the same method and target still matches the stored one.
                        if ((sink.m_ConnectSMTPDelegate != null) && sink.m_ConnectSMTPDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise uses the cookie saved by Advise, which stops the COM object
                            // from calling this sink again.
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            // Example: with one sink, count is 1. After RemoveAt the list is
                            // empty, so the connection point is released and both fields return to
                            // null. The next add then runs Init again. With three sinks, count is
                            // 3 and everything is kept.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Returns after the first match, so a handler added twice needs two
                            // remove calls.
                            return;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add sequence as add_ConnectSMTP, with the handler stored in the sink's send
        /// delegate field.
        /// </summary>
        public void add_SendSMTP(__SMTPSession_SendSMTPEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __SMTPSession_SinkHelper sink = new __SMTPSession_SinkHelper();
                m_ConnectionPoint.Advise(sink, out sink.m_dwCookie);
                sink.m_SendSMTPDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same search and release rules as remove_ConnectSMTP, matching only sinks whose send
        /// delegate is set.
        /// </summary>
        public void remove_SendSMTP(__SMTPSession_SendSMTPEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __SMTPSession_SinkHelper sink = (__SMTPSession_SinkHelper)m_aEventSinkHelpers[i];
                        if ((sink.m_SendSMTPDelegate != null) && sink.m_SendSMTPDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add sequence as add_ConnectSMTP, with the handler stored in the sink's close
        /// delegate field.
        /// </summary>
        public void add_CloseSMTP(__SMTPSession_CloseSMTPEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __SMTPSession_SinkHelper sink = new __SMTPSession_SinkHelper();
                m_ConnectionPoint.Advise(sink, out sink.m_dwCookie);
                sink.m_CloseSMTPDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same search and release rules as remove_ConnectSMTP, matching on the close delegate.
        /// </summary>
        public void remove_CloseSMTP(__SMTPSession_CloseSMTPEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __SMTPSession_SinkHelper sink = (__SMTPSession_SinkHelper)m_aEventSinkHelpers[i];
                        if ((sink.m_CloseSMTPDelegate != null) && sink.m_CloseSMTPDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add sequence as add_ConnectSMTP. The sink then forwards the status string from each
        /// callback to the handler.
        /// </summary>
        public void add_StatusChanged(__SMTPSession_StatusChangedEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __SMTPSession_SinkHelper sink = new __SMTPSession_SinkHelper();
                m_ConnectionPoint.Advise(sink, out sink.m_dwCookie);
                sink.m_StatusChangedDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same search and release rules as remove_ConnectSMTP, matching on the status delegate.
        /// </summary>
        public void remove_StatusChanged(__SMTPSession_StatusChangedEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __SMTPSession_SinkHelper sink = (__SMTPSession_SinkHelper)m_aEventSinkHelpers[i];
                        if ((sink.m_StatusChangedDelegate != null) && sink.m_StatusChangedDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add sequence as add_ConnectSMTP, for the error event, whose handler can rewrite the
        /// description passed by reference.
        /// </summary>
        public void add_ErrorSMTP(__SMTPSession_ErrorSMTPEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __SMTPSession_SinkHelper sink = new __SMTPSession_SinkHelper();
                m_ConnectionPoint.Advise(sink, out sink.m_dwCookie);
                sink.m_ErrorSMTPDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same search and release rules as remove_ConnectSMTP, matching on the error delegate.
        /// </summary>
        public void remove_ErrorSMTP(__SMTPSession_ErrorSMTPEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __SMTPSession_SinkHelper sink = (__SMTPSession_SinkHelper)m_aEventSinkHelpers[i];
                        if ((sink.m_ErrorSMTPDelegate != null) && sink.m_ErrorSMTPDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add sequence as add_ConnectSMTP, with the handler stored in the sink's
        /// message-saved delegate field.
        /// </summary>
        public void add_MessageSaved(__SMTPSession_MessageSavedEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __SMTPSession_SinkHelper sink = new __SMTPSession_SinkHelper();
                m_ConnectionPoint.Advise(sink, out sink.m_dwCookie);
                sink.m_MessageSavedDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same search and release rules as remove_ConnectSMTP, matching on the message-saved
        /// delegate.
        /// </summary>
        public void remove_MessageSaved(__SMTPSession_MessageSavedEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __SMTPSession_SinkHelper sink = (__SMTPSession_SinkHelper)m_aEventSinkHelpers[i];
                        if ((sink.m_MessageSavedDelegate != null) && sink.m_MessageSavedDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores only the container and does not look up the connection point; that lookup waits
        /// for the first add. Casting a COM object that lacks IConnectionPointContainer throws
        /// InvalidCastException here.
        /// </summary>
        public __SMTPSession_EventProvider(object RCWImportingEventsFromThisObject)
        {
            m_ConnectionPointContainer = (IConnectionPointContainer)RCWImportingEventsFromThisObject;
        }

        /// <summary>
        /// Calls ReleaseEventSinks and then turns off finalization for this provider.
        /// </summary>
        public void Dispose()
        {
            ReleaseEventSinks();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Class SMTPSessionClass.
    /// </summary>
    [ComSourceInterfaces("OSSMTP.__SMTPSession\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("87BE70F7-654E-4307-8255-9C8B8A3FD6D5")]
    [ComImport]
    public class SMTPSessionClass : _SMTPSession, SMTPSession, __SMTPSession_Event
    {
        /// <summary>
        /// InternalCall with no body: the runtime sends this call to the COM object through the
        /// class interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003003c)]
        public virtual extern void SendEmail();

        /// <summary>
        /// The file name is marshalled as a BSTR and only passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003003d)]
        public virtual extern void SaveToEML([MarshalAs(UnmanagedType.BStr), In] string FILE_NAME);

        /// <summary>
        /// The runtime routes adding and removing these handlers to the event provider named by
        /// __SMTPSession_Event's ComEventInterface attribute.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __SMTPSession_ConnectSMTPEventHandler ConnectSMTP;

        /// <summary>
        /// Routed through the event provider like ConnectSMTP, each handler gets a separate advised
        /// sink.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __SMTPSession_SendSMTPEventHandler SendSMTP;

        /// <summary>
        /// Routed through the event provider; the sink calls this handler when the COM object
        /// raises the close callback.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __SMTPSession_CloseSMTPEventHandler CloseSMTP;

        /// <summary>
        /// Routed through the event provider; its handler receives the status text as a string.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __SMTPSession_StatusChangedEventHandler StatusChanged;

        /// <summary>
        /// Routed through the event provider; its handler can return a changed description through
        /// the ref parameter.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __SMTPSession_ErrorSMTPEventHandler ErrorSMTP;

        /// <summary>
        /// Routed through the event provider; its handler runs when the object raises the
        /// message-saved callback.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __SMTPSession_MessageSavedEventHandler MessageSaved;
    }

    /// <summary>
    /// Enum importance_level
    /// </summary>
    [Guid("1E73D523-6893-48F9-9407-EC14064F22C6")]
    public enum importance_level
    {
        /// <summary>
        /// The values are implicit, so ImportanceNormal is 0, ImportanceLow is 1 and ImportanceHigh
        /// is 2. Reordering the members changes the integers sent to the COM object.
        /// </summary>
        ImportanceNormal,
        ImportanceLow,
        ImportanceHigh
    }

    /// <summary>
    /// Enum sensitivity_level
    /// </summary>
    [Guid("EDCFB502-95F7-48DF-8B7F-1D953FD103BE")]
    public enum sensitivity_level
    {
        /// <summary>
        /// The implicit values run from SensitivityNormal as 0 to SensitivityConfidential as 3, so
        /// the member order fixes what the COM object receives.
        /// </summary>
        SensitivityNormal,
        SensitivityPersonal,
        SensitivityPrivate,
        SensitivityConfidential
    }

    /// <summary>
    /// Enum authentication_type
    /// </summary>
    [Guid("EA8AAA2C-8B6D-4380-9671-B060830C67CA")]
    public enum authentication_type
    {
        /// <summary>
        /// AuthNone is 0, and each later member counts up by one to AuthNTLM at 4. The member order
        /// must therefore stay as it is.
        /// </summary>
        AuthNone,
        AuthPOP,
        AuthLogin,
        AuthPlain,
        AuthNTLM
    }

    /// <summary>
    /// Enum encoding_type
    /// </summary>
    [Guid("2D8B122C-A171-472E-9814-2A101C8C5ADC")]
    public enum encoding_type
    {
        /// <summary>
        /// encBase64 is 0 and enc7Bit is 1.
        /// </summary>
        encBase64,
        enc7Bit
    }

    /// <summary>
    /// Enum notification_type
    /// </summary>
    [Guid("AC45FDDD-3185-4DE9-9175-41BE34941347")]
    public enum notification_type
    {
        /// <summary>
        /// NotificationNone is 0 and NotificationDeliveryAndRead is 3, so the member order fixes
        /// what the COM object receives.
        /// </summary>
        NotificationNone,
        NotificationDelivery,
        NotificationRead,
        NotificationDeliveryAndRead
    }

    /// <summary>
    /// Interface _SMTPSession
    /// </summary>
    [Guid("15E9FB63-238F-4848-B777-D38E0139F5F8"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _SMTPSession
    {
        /// <summary>
        /// Carries the same DispId as SMTPSessionClass.SendEmail, because the class implements this
        /// interface member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003003c)]
        void SendEmail();

        /// <summary>
        /// The file name is an input-only BSTR, as on SMTPSessionClass.SaveToEML.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003003d)]
        void SaveToEML([MarshalAs(UnmanagedType.BStr), In] string FILE_NAME);
    }

    /// <summary>
    /// Interface SMTPSession
    /// </summary>
    [ComImport, Guid("15E9FB63-238F-4848-B777-D38E0139F5F8"), CoClass(typeof(SMTPSessionClass))]
    public interface SMTPSession : _SMTPSession, __SMTPSession_Event
    {
        // The coclass interface carries the default interface's ID and adds no member of its own:
        // the methods come from _SMTPSession, the events from __SMTPSession_Event.
    }

    /// <summary>
    /// Interface __SMTPSession
    /// </summary>
    [Guid("B39F1962-480F-40F1-AF02-44B69014F384"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface __SMTPSession
    {
        /// <summary>
        /// The COM object raises events by calling advised sinks through IDispatch with IDs 1 to 6.
        /// Each ID must stay with the method the sink helper forwards for it.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void ConnectSMTP();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(2)]
        void SendSMTP();

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void CloseSMTP();

        /// <summary>
        /// The status text arrives as an input-only BSTR and is passed unchanged to the status
        /// handler.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void StatusChanged([MarshalAs(UnmanagedType.BStr), In] string Status);

        /// <summary>
        /// Number is input only, while Description is in/out. This is why the sink helper and the
        /// delegate also pass Description by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(5)]
        void ErrorSMTP([In] short Number, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Description);

        /// <summary>
        /// DispId 6 carries no arguments; the sink calls its message-saved delegate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(6)]
        void MessageSaved();
    }

    /// <summary>
    /// Interface __SMTPSession_Event
    /// </summary>
    [ComEventInterface(typeof(__SMTPSession), typeof(__SMTPSession_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface __SMTPSession_Event
    {
        /// <summary>
        /// For a COM object the runtime reads the ComEventInterface attribute above and creates the
        /// event provider it names with that object; adding or removing a handler then advises or
        /// unadvises one sink on the source interface __SMTPSession.
        /// </summary>
        event __SMTPSession_ConnectSMTPEventHandler ConnectSMTP;

        /// <summary>
        /// Adding a handler advises one sink, and removing the equal handler unadvises the first
        /// matching sink.
        /// </summary>
        event __SMTPSession_SendSMTPEventHandler SendSMTP;

        /// <summary>
        /// Handled by the provider's add_CloseSMTP and remove_CloseSMTP.
        /// </summary>
        event __SMTPSession_CloseSMTPEventHandler CloseSMTP;

        /// <summary>
        /// Handled by the provider's add_StatusChanged and remove_StatusChanged, with the status
        /// string passed to the handler.
        /// </summary>
        event __SMTPSession_StatusChangedEventHandler StatusChanged;

        /// <summary>
        /// Handled by the provider's add_ErrorSMTP and remove_ErrorSMTP; the handler receives the
        /// number and a description it can change.
        /// </summary>
        event __SMTPSession_ErrorSMTPEventHandler ErrorSMTP;

        /// <summary>
        /// Handled by the provider's add_MessageSaved and remove_MessageSaved.
        /// </summary>
        event __SMTPSession_MessageSavedEventHandler MessageSaved;
    }

    /// <summary>
    /// Delegate __SMTPSession_ConnectSMTPEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void __SMTPSession_ConnectSMTPEventHandler();

    /// <summary>
    /// Delegate __SMTPSession_SendSMTPEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void __SMTPSession_SendSMTPEventHandler();

    /// <summary>
    /// Delegate __SMTPSession_CloseSMTPEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void __SMTPSession_CloseSMTPEventHandler();

    /// <summary>
    /// Delegate __SMTPSession_StatusChangedEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void __SMTPSession_StatusChangedEventHandler([MarshalAs(UnmanagedType.BStr), In] string Status);

    /// <summary>
    /// Delegate __SMTPSession_ErrorSMTPEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void __SMTPSession_ErrorSMTPEventHandler([In] short Number, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Description);

    /// <summary>
    /// Delegate __SMTPSession_MessageSavedEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void __SMTPSession_MessageSavedEventHandler();
}

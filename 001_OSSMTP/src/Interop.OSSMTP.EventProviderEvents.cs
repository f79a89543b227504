namespace OSSMTP
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class __SMTPSession_EventProvider
    {
        // The events of __SMTPSession_Event lead to the add_ and remove_ methods of the other half.
        event __SMTPSession_ConnectSMTPEventHandler __SMTPSession_Event.ConnectSMTP
        {
            add { add_ConnectSMTP(value); }
            remove { remove_ConnectSMTP(value); }
        }

        event __SMTPSession_SendSMTPEventHandler __SMTPSession_Event.SendSMTP
        {
            add { add_SendSMTP(value); }
            remove { remove_SendSMTP(value); }
        }

        event __SMTPSession_CloseSMTPEventHandler __SMTPSession_Event.CloseSMTP
        {
            add { add_CloseSMTP(value); }
            remove { remove_CloseSMTP(value); }
        }

        event __SMTPSession_StatusChangedEventHandler __SMTPSession_Event.StatusChanged
        {
            add { add_StatusChanged(value); }
            remove { remove_StatusChanged(value); }
        }

        event __SMTPSession_ErrorSMTPEventHandler __SMTPSession_Event.ErrorSMTP
        {
            add { add_ErrorSMTP(value); }
            remove { remove_ErrorSMTP(value); }
        }

        event __SMTPSession_MessageSavedEventHandler __SMTPSession_Event.MessageSaved
        {
            add { add_MessageSaved(value); }
            remove { remove_MessageSaved(value); }
        }

        ~__SMTPSession_EventProvider()
        {
            // An exception must not leave a finalizer, and a component that is already gone
            // calls no sink any more.
            try
            {
                ReleaseEventSinks();
            }
            catch (Exception)
            {
            }
        }

        private void ReleaseEventSinks()
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                // Without a connection point no sink is advised (no handler yet, or the last one
                // was removed, or the sinks were released before).
                if (m_ConnectionPoint != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __SMTPSession_SinkHelper sink = (__SMTPSession_SinkHelper)m_aEventSinkHelpers[i];
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                    }
                    // As after the last remove: both fields set to null, so a later add call runs
                    // Init again.
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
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
    }
}

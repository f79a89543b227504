// Does the host's part for the interop library's events, with the component's stand-in in place
// of the COM object: creates the event provider that __SMTPSession_Event names, adds handlers
// through it, lets the stand-in raise the events and removes one handler of two.
namespace OSSMTP.Example
{
    using System;
    using System.Runtime.InteropServices;

    internal static class Program
    {
        private static void Main()
        {
            SMTPSessionStandIn component = new SMTPSessionStandIn();

            // What the runtime does for a COM object: read the ComEventInterface attribute and
            // create the event provider it names with the object.
            ComEventInterfaceAttribute attr = (ComEventInterfaceAttribute)Attribute.GetCustomAttribute(
                typeof(__SMTPSession_Event), typeof(ComEventInterfaceAttribute));
            __SMTPSession_Event events = (__SMTPSession_Event)Activator.CreateInstance(attr.EventProvider, component);
            Console.WriteLine("event provider: " + attr.EventProvider.FullName);

            events.ConnectSMTP += () => Console.WriteLine("ConnectSMTP");
            events.SendSMTP += () => Console.WriteLine("SendSMTP");
            events.CloseSMTP += () => Console.WriteLine("CloseSMTP");
            events.ErrorSMTP += (short number, ref string description) =>
            {
                Console.WriteLine("ErrorSMTP " + number + ": " + description);
                description = "handled: " + description;
            };
            events.MessageSaved += () => Console.WriteLine("MessageSaved");
            __SMTPSession_StatusChangedEventHandler first = status => Console.WriteLine("StatusChanged, first handler: " + status);
            __SMTPSession_StatusChangedEventHandler second = status => Console.WriteLine("StatusChanged, second handler: " + status);
            events.StatusChanged += first;
            events.StatusChanged += second;
            Console.WriteLine("sinks advised: " + component.Connections);

            component.ConnectSMTP();
            component.StatusChanged("connected");
            component.SendSMTP();
            Console.WriteLine("description back at the component: " + component.ErrorSMTP(550, "mailbox unavailable"));
            component.CloseSMTP();
            component.MessageSaved();

            events.StatusChanged -= second;
            Console.WriteLine("second StatusChanged handler removed, sinks advised: " + component.Connections);
            component.StatusChanged("closed");
        }
    }
}

namespace OSSMTP.Tests
{
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;
    using Xunit;

    // The provider is reached as the runtime reaches it for a COM object: through the
    // ComEventInterface attribute, created with the object (here the component's stand-in).
    // No test removes the last handler: that releases the connection point, which only a COM
    // object allows (Marshal.ReleaseComObject).
    public class EventProviderTests
    {
        private readonly SMTPSessionStandIn component = new SMTPSessionStandIn();
        private readonly __SMTPSession_Event events;
        private readonly List<string> calls = new List<string>();

        public EventProviderTests()
        {
            ComEventInterfaceAttribute attr = (ComEventInterfaceAttribute)Attribute.GetCustomAttribute(
                typeof(__SMTPSession_Event), typeof(ComEventInterfaceAttribute));
            events = (__SMTPSession_Event)Activator.CreateInstance(attr.EventProvider, component);
        }

        [Fact]
        public void AddingAHandlerAdvisesOneSinkThatOnlyItsEventReaches()
        {
            events.ConnectSMTP += () => calls.Add("connect");
            Assert.Equal(1, component.Connections);
            events.SendSMTP += () => calls.Add("send");
            Assert.Equal(2, component.Connections);

            component.ConnectSMTP();

            // Two sinks but one call: each handler has its own sink, and a sink passes on only its
            // own event.
            Assert.Equal(new[] { "connect" }, calls);
        }

        [Fact]
        public void RemovingOneOfTwoHandlersUnadvisesThatSinkOnly()
        {
            events.StatusChanged += s => calls.Add("first " + s);
            __SMTPSession_StatusChangedEventHandler second = s => calls.Add("second " + s);
            events.StatusChanged += second;

            events.StatusChanged -= second;
            component.StatusChanged("sent");

            Assert.Equal(1, component.Connections);
            Assert.Equal(new[] { "first sent" }, calls);
        }

        [Fact]
        public void AHandlerAddedTwiceMustBeRemovedTwice()
        {
            __SMTPSession_CloseSMTPEventHandler twice = () => calls.Add("twice");
            events.CloseSMTP += twice;
            events.CloseSMTP += twice;
            events.CloseSMTP += () => calls.Add("other");

            // This removes one of twice's two sinks, so twice still runs once, ahead of the
            // handler added after it.
            events.CloseSMTP -= twice;
            component.CloseSMTP();
            Assert.Equal(new[] { "twice", "other" }, calls);

            calls.Clear();
            events.CloseSMTP -= twice;
            component.CloseSMTP();
            Assert.Equal(new[] { "other" }, calls);
            // One sink is left, so the connection point is not released here.
            Assert.Equal(1, component.Connections);
        }
    }
}

/*
 * Tests the platform control's interop wrappers without a native COM object. The internal event
 * provider is built over ConnectionPointDouble, so each handler added to it turns into an advised
 * sink that the test can count and call directly. The ActiveX host gets a Recorder proxy in its
 * control field, so forwarded calls and their arguments can be checked. The multicaster tests
 * raise events through the host with no control attached at all.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using AxPlatInterfaceLib;
using PlatInterfaceLib;
using Xunit;

namespace Interop.Tests
{
    public class PlatInterfaceTests
    {
        /// <summary>
        /// Creates the provider type by its full name from the interop assembly, passing the double
        /// as its connection point container; if the name does not match, GetType returns null and
        /// creation throws.
        /// </summary>
        static _IPlatInterActiveEvents_Event Provider(ConnectionPointDouble cp)
        {
            return cp.Provider<_IPlatInterActiveEvents_Event>(typeof(PlatInterActiveClass), "PlatInterfaceLib._IPlatInterActiveEvents_EventProvider");
        }

        [Fact]
        public void EventProviderAdvisesOneSinkPerHandlerAndDeliversItsEvents()
        {
            ConnectionPointDouble cp = new ConnectionPointDouble();
            _IPlatInterActiveEvents_Event provider = Provider(cp);
            List<string> got = new List<string>();
            provider.OnInterfaceXMLResp += (code, len, xml) => got.Add(code + ":" + len + ":" + xml);
            provider.OnInterfaceDataResp += (int code, ref byte data) => { got.Add("data " + code + ":" + data); data = 9; };

            // The provider asks the container for a connection point only once, with the event
            // interface's IID, even though two handlers were added.
            Assert.Equal(new[] { new Guid("3CBB2702-C936-4ED4-9E9B-D955F02F7E4F") }, cp.Found);
            // Each added handler gets its own sink and its own Advise call.
            Assert.Equal(2, cp.Sinks.Count);
            Assert.NotSame(cp.Sinks[0], cp.Sinks[1]);
            // The cookies are the sinks' places in the double's list, 1 then 2, and each sink
            // helper keeps the one it was given.
            Assert.Equal(new[] { 1, 2 }, new[] { ((_IPlatInterActiveEvents_SinkHelper)cp.Sinks[0]).m_dwCookie, ((_IPlatInterActiveEvents_SinkHelper)cp.Sinks[1]).m_dwCookie });

            // Both sinks get both calls, yet got ends with two entries, so each sink forwards only
            // the event whose handler it was made for.
            byte b = 4;
            foreach (_IPlatInterActiveEvents sink in cp.Sinks)
            {
                sink.OnInterfaceXMLResp(81, 5, "<a/>");
                sink.OnInterfaceDataResp(7, ref b);
            }
            Assert.Equal(new[] { "81:5:<a/>", "data 7:4" }, got);
            // The handler's write to data goes back out through the ref parameter: b is 4 going in
            // and 9 coming out.
            Assert.Equal(9, b);
        }

        [Fact]
        public void RemovingAHandlerUnadvisesOnlyItsFirstSinkAndDisposeUnadvisesTheRest()
        {
            ConnectionPointDouble cp = new ConnectionPointDouble();
            _IPlatInterActiveEvents_Event provider = Provider(cp);
            List<string> got = new List<string>();
            PlatInterfaceLib._IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler twice = (code, len, xml) => got.Add("twice");
            provider.OnInterfaceXMLResp += twice;
            provider.OnInterfaceXMLResp += (code, len, xml) => got.Add("other");
            provider.OnInterfaceXMLResp += twice;

            // The handler was added twice, but removing it unadvises only its first sink, cookie
            // 1; "other" (cookie 2) and the second "twice" (cookie 3) stay live.
            provider.OnInterfaceXMLResp -= twice;
            Assert.Equal(new[] { 1 }, cp.Unadvised);
            foreach (_IPlatInterActiveEvents sink in cp.Live<_IPlatInterActiveEvents>())
                sink.OnInterfaceXMLResp(1, 0, "");
            // Live sinks are called in advise order, so "other" comes before the remaining
            // "twice".
            Assert.Equal(new[] { "other", "twice" }, got);

            ((IDisposable)provider).Dispose();
            // Dispose unadvises the sinks that are still live, cookies 2 and 3, after cookie 1.
            Assert.Equal(new[] { 1, 2, 3 }, cp.Unadvised);
        }

        [Fact]
        public void HostWithoutControlThrowsNamingTheMember()
        {
            AxPlatInterActive host = new AxPlatInterActive();
            // With no control attached, a call on the host throws, and the exception text names
            // the member that was called.
            AxHost.InvalidActiveXStateException ex = Assert.Throws<AxHost.InvalidActiveXStateException>(() => host.LoginPlat("u", "p", "h", 1, 1));
            Assert.Contains("LoginPlat", ex.ToString());
        }

        [Fact]
        public void HostForwardsACallToItsControlAndReturnsItsResult()
        {
            AxPlatInterActive host = new AxPlatInterActive();
            Recorder<IPlatInterActive> control = new Recorder<IPlatInterActive>();
            // Writes the recorder into the host's control field by reflection, so host calls reach
            // the proxy instead of a native control.
            control.AttachTo(host);
            control.Returns["InviteDeviceMonitor"] = "invited";

            Assert.Equal("invited", host.InviteDeviceMonitor("cam", 1, 5000, 2));
            Assert.Equal("InviteDeviceMonitor", control.Calls[0].Key);
            // The arguments reach the control unchanged and in order.
            Assert.Equal(new object[] { "cam", 1, 5000, 2 }, control.Calls[0].Value);
        }

        [Fact]
        public void MulticasterRaisesBothEventsOnTheHostAndReturnsTheChangedByte()
        {
            AxPlatInterActive host = new AxPlatInterActive();
            // The multicaster is given the host and raises the host's events on it.
            AxPlatInterActiveEventMulticaster multicaster = new AxPlatInterActiveEventMulticaster(host);
            List<object> got = new List<object>();
            host.OnInterfaceXMLResp += (sender, e) => got.Add(new object[] { sender, e.nCode, e.nDataLen, e.xmlData });
            host.OnInterfaceDataResp += (sender, e) => { got.Add(new object[] { sender, e.nCode, e.byteData }); e.byteData = 200; };

            multicaster.OnInterfaceXMLResp(81, 4, "<x/>");
            byte b = 3;
            multicaster.OnInterfaceDataResp(6, ref b);

            // Each host event carries the host as sender plus the call's arguments; the data
            // handler saw the byte as 3, before it changed it.
            Assert.Equal(new object[] { new object[] { host, 81, 4, "<x/>" }, new object[] { host, 6, (byte)3 } }, got);
            // The handler's change to e.byteData is copied back into the ref argument: 3 in, 200
            // out.
            Assert.Equal(200, b);
        }
    }
}

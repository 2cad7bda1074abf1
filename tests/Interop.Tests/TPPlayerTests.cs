/*
 * Tests the player control's interop wrappers in the same way. ConnectionPointDouble stands in for
 * the control's container, so the event provider's sinks can be called and counted. A Recorder
 * placed in the host's control field checks how properties and methods are forwarded. This
 * provider has two event kinds sharing one connection point, and the first test checks that
 * removing a handler of one kind leaves the other kind working.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using AxTPPlayerLib;
using TPPlayerLib;
using Xunit;

namespace Interop.Tests
{
    public class TPPlayerTests
    {
        [Fact]
        public void EventProviderSharesOneConnectionAndRemovesOneKindAlone()
        {
            ConnectionPointDouble cp = new ConnectionPointDouble();
            _ITPPlayerAtlEvents_Event provider = cp.Provider<_ITPPlayerAtlEvents_Event>(typeof(TPPlayerAtlClass), "TPPlayerLib._ITPPlayerAtlEvents_EventProvider");
            List<string> got = new List<string>();
            TPPlayerLib._ITPPlayerAtlEvents_OnMouseEventEventHandler mouse = (msg, w, l) => got.Add("mouse " + msg + ":" + w + ":" + l);
            provider.OnMouseEvent += mouse;
            provider.OnEvent += (code, text) => got.Add("event " + code + ":" + text);
            provider.OnEvent += (code, text) => got.Add("second " + code);

            // A single FindConnectionPoint call serves both event kinds.
            Assert.Equal(new[] { new Guid("BE00A22F-6DAC-4273-AE86-9AABC7006F88") }, cp.Found);
            // Three handlers give three sinks: cookie 1 for the mouse handler, and cookies 2 and 3
            // for the two OnEvent handlers.
            Assert.Equal(3, cp.Sinks.Count);
            ((_ITPPlayerAtlEvents)cp.Sinks[0]).OnMouseEvent(512, 1, -2);

            // Removing the mouse handler unadvises only cookie 1, so both OnEvent sinks stay live.
            provider.OnMouseEvent -= mouse;
            Assert.Equal(new[] { 1 }, cp.Unadvised);
            // Both live sinks get a mouse call, but neither was made for a mouse handler, so only
            // the two OnEvent lines are added, in advise order.
            foreach (_ITPPlayerAtlEvents sink in cp.Live<_ITPPlayerAtlEvents>())
            {
                sink.OnMouseEvent(513, 0, 0);
                sink.OnEvent(3, "lost");
            }
            Assert.Equal(new[] { "mouse 512:1:-2", "event 3:lost", "second 3" }, got);

            ((IDisposable)provider).Dispose();
            // Dispose then unadvises cookies 2 and 3 as well.
            Assert.Equal(new[] { 1, 2, 3 }, cp.Unadvised);
        }

        [Fact]
        public void HostWithoutControlThrowsNamingTheMember()
        {
            AxTPPlayerAtl host = new AxTPPlayerAtl();
            // Method calls and property getters both check for a control first and name the member
            // in the exception.
            Assert.Contains("Play", Assert.Throws<AxHost.InvalidActiveXStateException>(() => host.Play()).ToString());
            Assert.Contains("VideoIsOn", Assert.Throws<AxHost.InvalidActiveXStateException>(() => host.VideoIsOn).ToString());
        }

        [Fact]
        public void HostForwardsPropertiesAndMethodsToItsControl()
        {
            AxTPPlayerAtl host = new AxTPPlayerAtl();
            Recorder<ITPPlayerAtl> control = new Recorder<ITPPlayerAtl>();
            control.AttachTo(host);
            // A property read reaches the recorder as a get_ accessor call, so its return value is
            // keyed by the accessor name.
            control.Returns["get_AudioIsOn"] = 1;
            control.Returns["SetVideoParameter"] = -5;

            // The set is recorded as set_AudioIsOn with 7, but the read gives the recorder's 1,
            // because the recorder keeps no property state.
            host.AudioIsOn = 7;
            Assert.Equal(1, host.AudioIsOn);
            Assert.Equal(-5, host.SetVideoParameter(1, 2, 3, 4, 5));

            Assert.Equal(new[] { "set_AudioIsOn", "get_AudioIsOn", "SetVideoParameter" }, control.Calls.ConvertAll(c => c.Key));
            Assert.Equal(new object[] { 7 }, control.Calls[0].Value);
            // The first, third and fifth arguments arrive as boxed uint, so they only compare
            // equal to uint values.
            Assert.Equal(new object[] { 1u, 2, 3u, 4, 5u }, control.Calls[2].Value);
        }

        [Fact]
        public void MulticasterRaisesBothEventsOnTheHost()
        {
            AxTPPlayerAtl host = new AxTPPlayerAtl();
            AxTPPlayerAtlEventMulticaster multicaster = new AxTPPlayerAtlEventMulticaster(host);
            List<object> got = new List<object>();
            host.OnMouseEvent += (sender, e) => got.Add(new object[] { sender, e.uMsg, e.wParam, e.lParam });
            host.OnEvent += (sender, e) => got.Add(new object[] { sender, e.eventCode, e.eventDescript });

            multicaster.OnMouseEvent(515, 8, -1);
            multicaster.OnEvent(12, "stream lost");

            // uMsg and wParam come through as uint and lParam as int, each with the host as
            // sender.
            Assert.Equal(new object[] { new object[] { host, 515u, 8u, -1 }, new object[] { host, 12, "stream lost" } }, got);
        }
    }
}

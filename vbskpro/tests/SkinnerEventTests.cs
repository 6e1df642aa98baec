/*
 * Tests the generated COM event providers against a fake connection point that plays the control.
 * Adding a handler to a provider's event advises a sink helper and takes a cookie, firing the sink
 * reaches only its matching delegate, and removing the handler or disposing the provider unadvises
 * by that cookie. Both tests depend on the fake handing out cookies 42, 43 and 44 in advise order.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using vbskpro;
using Xunit;

#pragma warning disable 618 // the interop code uses the UCOM* connection point types

namespace vbskpro.Tests
{
    // The control's connection point, as the test plays the control: it hands out cookies and
    // keeps the sinks it was advised of.
    class ConnectionPoint : UCOMIConnectionPointContainer, UCOMIConnectionPoint
    {
        /// <summary>
        /// Keyed by cookie; Unadvise removes the entry, so what remains are the live connections.
        /// </summary>
        public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
        public readonly List<int> Unadvised = new List<int>();
        public Guid AskedFor;
        /// <summary>
        /// Advise pre-increments this, so the first sink gets cookie 42, the second 43 and the
        /// third 44.
        /// </summary>
        int next = 41;

        /// <summary>
        /// Records the requested IID and returns itself whatever the IID, so every provider built
        /// on this object shares one cookie sequence.
        /// </summary>
        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP) { AskedFor = riid; ppCP = this; }
        public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = ++next; Sinks[pdwCookie] = pUnkSink; }
        public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); Sinks.Remove(dwCookie); }
        /// <summary>
        /// The remaining members throw, so any call to them fails the test.
        /// </summary>
        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
        public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotSupportedException(); }
    }

    public class SkinnerEventTests
    {
        [Fact]
        public void HandlerIsAdvisedReachedAndUnadvisedByItsCookie()
        {
            var control = new ConnectionPoint();
            __Skinner_Event skinner = new __Skinner_EventProvider(control);
            string seen = null;
            __Skinner_HelpButtonClickEventHandler help = () => seen = "help";
            __Skinner_CustomButtonClickEventHandler custom = () => seen = "custom";

            skinner.HelpButtonClick += help;
            skinner.CustomButtonClick += custom;

            // The provider asked for the connection point by the GUID of the __Skinner interface.
            Assert.Equal(typeof(__Skinner).GUID, control.AskedFor);
            Assert.Equal(2, control.Sinks.Count);
            // The help handler was added first, so its sink holds cookie 42.
            var helpSink = Assert.IsType<__Skinner_SinkHelper>(control.Sinks[42]);
            Assert.Equal(42, helpSink.m_dwCookie);
            string formName = "Form1";
            ((__Skinner)helpSink).HelpButtonClick(ref formName);
            Assert.Equal("help", seen);
            ((__Skinner)helpSink).CustomButtonClick(ref formName);
            Assert.Equal("help", seen);

            // Removing one handler unadvises only its own cookie, 42, and leaves the custom sink
            // at 43 in place.
            skinner.HelpButtonClick -= help;
            Assert.Equal(new[] { 42 }, control.Unadvised);
            Assert.IsType<__Skinner_SinkHelper>(control.Sinks[43]);
        }

        [Fact]
        public void DisposingAProviderUnadvisesTheSinksStillAdvised()
        {
            var control = new ConnectionPoint();
            var skinner = new __Skinner_EventProvider(control);
            ((__Skinner_Event)skinner).HelpButtonClick += () => { };
            ((__Skinner_Event)skinner).CustomButtonClick += () => { };
            // This provider shares the fake, so its sink takes the next cookie, 44.
            var timer = new __CTimer_EventProvider(control);
            ((__CTimer_Event)timer).ThatTime += () => { };

            // The test's connection point is no COM object, so releasing it throws once the sinks
            // are unadvised.
            Assert.Throws<ArgumentException>(() => skinner.Dispose());
            Assert.Throws<ArgumentException>(() => timer.Dispose());
            // Each cookie appears once, in advise order, so each Dispose unadvises every sink it
            // still holds before its release throws.
            Assert.Equal(new[] { 42, 43, 44 }, control.Unadvised);
            Assert.Empty(control.Sinks);
        }
    }
}

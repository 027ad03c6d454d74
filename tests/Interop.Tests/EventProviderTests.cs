/*
 * Tests the PrintPreview5 event providers against Container, a managed fake of a COM component
 * that acts as its own connection point. Each handler added makes the provider ask for the source
 * interface's IID and advise a sink, which the fake stores under cookies 1, 2, 3 and so on; Raise
 * then casts every stored sink to that interface and calls it, as the component would when firing
 * an event. The tests check that events reach only matching handlers, that arguments pass through,
 * and that removal and Dispose unadvise the right cookies.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using PrintPreview5;
using Xunit;

namespace Interop.Tests
{
    // Stands in for the COM component: hands out one connection point and records what the
    // providers ask of it.
    class Container : IConnectionPointContainer, IConnectionPoint
    {
        public Guid Asked;
        public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
        public readonly List<int> Unadvised = new List<int>();
        /// <summary>
        /// Pre-incremented in Advise, so the first cookie is 1.
        /// </summary>
        int lastCookie;

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP) { Asked = riid; ppCP = this; }
        public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = ++lastCookie; Sinks.Add(pdwCookie, pUnkSink); }
        /// <summary>
        /// Records every cookie it is asked to drop, even one never handed out.
        /// </summary>
        public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); Sinks.Remove(dwCookie); }

        // The component raises an event by calling it on every advised sink.
        public void Raise<T>(Action<T> call) { foreach (object sink in new List<object>(Sinks.Values)) call((T)sink); }

        /// <summary>
        /// Members the providers should not need throw, so a call to any of them fails the test.
        /// </summary>
        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
    }

    public class EventProviderTests
    {
        [Fact]
        public void PreviewEventReachesOnlyItsOwnHandler()
        {
            var component = new Container();
            var provider = new __Preview_EventProvider(component);
            int completed = 0, cancelled = 0;
            __Preview_Event events = provider;
            events.PrintComplete += () => completed++;
            events.PrintCancel += () => cancelled++;

            Assert.Equal(typeof(__Preview).GUID, component.Asked);
            // One sink per handler, not one per provider.
            Assert.Equal(2, component.Sinks.Count);
            component.Raise<__Preview>(s => s.PrintComplete());
            // Neither handler is for CustomButtonClick, so neither counter moves.
            component.Raise<__Preview>(s => s.CustomButtonClick());
            Assert.Equal(1, completed);
            Assert.Equal(0, cancelled);
        }

        [Fact]
        public void WheelMouseEventPassesXAndY()
        {
            var component = new Container();
            var provider = new __class_WheelMouse_EventProvider(component);
            var downs = new List<string>();
            provider.add_MouseDown((x, y) => downs.Add(x + "," + y));

            Assert.Equal(typeof(__class_WheelMouse).GUID, component.Asked);
            // The negative y arrives unchanged; the MouseUp raise finds no MouseUp handler.
            component.Raise<__class_WheelMouse>(s => s.MouseDown(3, -7));
            component.Raise<__class_WheelMouse>(s => s.MouseUp(1, 1));
            Assert.Equal(new[] { "3,-7" }, downs);
        }

        [Fact]
        public void RemoveUnadvisesOnlyItsOwnHelperAndIgnoresOneNeverAdded()
        {
            var component = new Container();
            var provider = new __Preview_EventProvider(component);
            int first = 0, second = 0;
            void First() => first++;
            // A remove before any add, of a new lambda, or on the other event finds no matching
            // sink and unadvises nothing.
            provider.remove_PrintComplete(First);
            provider.add_PrintComplete(First);
            provider.add_PrintComplete(() => second++);
            provider.remove_PrintComplete(() => { });
            provider.remove_PrintCancel(First);
            Assert.Empty(component.Unadvised);

            // First's delegate, though created anew, equals the one added, so cookie 1 is
            // unadvised and only the second sink stays.
            provider.remove_PrintComplete(First);
            Assert.Equal(new[] { 1 }, component.Unadvised);
            component.Raise<__Preview>(s => s.PrintComplete());
            Assert.Equal(0, first);
            Assert.Equal(1, second);
        }

        [Fact]
        public void DisposeUnadvisesEveryHelper()
        {
            var component = new Container();
            var provider = new __class_WheelMouse_EventProvider(component);
            provider.add_MouseUp((x, y) => { });
            provider.add_MouseDown((x, y) => { });

            // Releasing the connection point throws for the test's managed object (no COM object).
            Assert.Throws<ArgumentException>(() => provider.Dispose());
            // Both cookies were unadvised, in the order added, before Dispose threw.
            Assert.Equal(new[] { 1, 2 }, component.Unadvised);
        }
    }
}

/*
 * Exercises the AxLockIt wrapper without its ActiveX control created: events pushed through
 * AxLockItEventMulticaster must reach subscribers with the wrapper as sender, each declared method
 * and property accessor must fail with InvalidActiveXStateException, and Enabled must fall back to
 * the base control. Reflection enumerates the members, so the tests cover them without naming each
 * one.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using AxVBOLock;
using Xunit;

namespace Interop.Tests
{
    public class AxLockItTests
    {
        [Fact]
        public void EachControlEventReachesSubscribersWithTheControlAsSender()
        {
            var control = new AxLockIt();
            var raised = new List<string>();
            // Only events that AxLockIt declares itself, not those inherited from AxHost.
            foreach (EventInfo e in typeof(AxLockIt).GetEvents().Where(e => e.DeclaringType == typeof(AxLockIt)))
            {
                string name = e.Name;
                // AddEventHandler throws if an event's delegate type is not EventHandler; name is
                // copied per pass so each handler logs its own event.
                e.AddEventHandler(control, new EventHandler((sender, args) => { Assert.Same(control, sender); raised.Add(name); }));
            }
            var multicaster = new AxLockItEventMulticaster(control);
            multicaster.OnRegistered();
            multicaster.OnMaxtimes();
            multicaster.OnIllegal();
            multicaster.OnExpired();
            multicaster.OnMissing();
            multicaster.OnRunning();
            multicaster.OnBackDate();
            multicaster.OnVerified();

            Assert.Equal(new[] { "OnRegistered", "OnMaxtimes", "OnIllegal", "OnExpired", "OnMissing", "OnRunning", "OnBackDate", "OnVerified" }, raised);
        }

        [Fact]
        public void WithoutTheActiveXControlEveryMemberThrows()
        {
            var control = new AxLockIt();
            var members = typeof(AxLockIt).GetMethods(BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly)
                .Where(m => !m.Name.StartsWith("add_") && !m.Name.StartsWith("remove_") && !m.Name.EndsWith("_Enabled")).ToList();
            foreach (MethodInfo m in members)
            {
                // Value-type parameters get their default and the others null; the call must throw
                // before they matter.
                object[] args = m.GetParameters().Select(p => p.ParameterType.IsValueType ? Activator.CreateInstance(p.ParameterType) : null).ToArray();
                // Reflection wraps the thrown exception, so the real one is its InnerException.
                var e = Assert.Throws<TargetInvocationException>(() => m.Invoke(control, args));
                Assert.IsType<AxHost.InvalidActiveXStateException>(e.InnerException);
            }
            // 25 methods and the getters and setters of CtlVisible, Active, ProductID, MakeLicense, Hidden.
            Assert.Equal(34, members.Count);
        }

        [Fact]
        public void WithoutTheActiveXControlEnabledIsTheBaseControls()
        {
            var control = new AxLockIt();
            control.Enabled = false;
            Assert.False(control.Enabled);
        }
    }
}

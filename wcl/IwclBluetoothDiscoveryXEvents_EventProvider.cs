/*
 * Exposes a COM event source's discovery-started and discovery-complete notifications as .NET
 * add/remove handler methods. The constructor only stores the source as a connection-point
 * container. The first add call runs Init, which finds the connection point and creates the sink
 * list. Each added handler gets its own sink helper advised on that connection point, and the
 * cookie returned is kept on the helper so the matching remove can unadvise it. When a remove
 * takes out the last listed sink, the connection point is released and both fields return to null,
 * so a later add repeats Init; every add and remove locks on the instance.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Threading;


namespace wcl
{
    internal sealed partial class IwclBluetoothDiscoveryXEvents_EventProvider : IwclBluetoothDiscoveryXEvents_Event, IDisposable
    {
        /// <summary>
        /// Source object given to the constructor; Init asks it for the connection point of the
        /// event interface.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Sink helpers currently advised, in add order; null before the first add and again after
        /// the last sink is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not yet looked up or already released; the add methods test it to decide
        /// whether Init must run.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            IConnectionPoint connectionPoint = null;
            // Interface identifier requested from the container; if the source does not support
            // it, FindConnectionPoint throws and neither field below is assigned.
            Guid eventsGuid = new Guid(new byte[] { 0xA7, 0x1A, 0x34, 0x79, 0x82, 0xE1, 0x8D, 0x46, 0xA9, 0xCB, 0xA5, 0x88, 0x3D, 0x79, 0xE1, 0xB0 });
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // Init runs only while m_ConnectionPoint is null, which in the remove path is also
            // when the list was reset to null, so this starts an empty list.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_OnDiscoveryComplete(IwclBluetoothDiscoveryXEvents_OnDiscoveryCompleteEventHandler handler)
        {
            IwclBluetoothDiscoveryXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                // lockTaken lets the finally block exit the monitor only if Enter actually
                // acquired it.
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                // One helper per handler, so adding the same handler twice advises two sinks and
                // the handler runs twice per event.
                oSinkHelper = new IwclBluetoothDiscoveryXEvents_SinkHelper();
                dwCookie = 0;
                // Advise runs before the delegate is stored; an event arriving in between reaches
                // the helper's null check and is dropped. If Advise throws, the helper is never
                // listed and the lock is still released.
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnDiscoveryCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnDiscoveryComplete(IwclBluetoothDiscoveryXEvents_OnDiscoveryCompleteEventHandler handler)
        {
            int index, cnt;
            IwclBluetoothDiscoveryXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclBluetoothDiscoveryXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // Delegate Equals compares target and method, so a separately created
                        // delegate for the same method on the same object still matches.
                        if ((oSinkHelper.m_OnDiscoveryCompleteDelegate != null) && (oSinkHelper.m_OnDiscoveryCompleteDelegate.Equals(handler) == true))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            // cnt is the count read before RemoveAt, so this is true only when the
                            // removed sink was the last one: with handlers A and B, removing A
                            // sees cnt 2 and keeps the connection point, then removing B sees cnt
                            // 1 and releases it.
                            if (cnt <= 1) {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only the first match is removed, so a handler added twice needs two
                            // removes.
                            break;
                        }
                    }
                }
            }
            finally {
                if (lockTaken)
                    Monitor.Exit(this);
            }
        }

        public void add_OnDiscoveryStarted(IwclBluetoothDiscoveryXEvents_OnDiscoveryStartedEventHandler handler)
        {
            IwclBluetoothDiscoveryXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclBluetoothDiscoveryXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                // Only the started delegate is set, so this helper ignores discovery-complete
                // calls because that delegate stays null.
                oSinkHelper.m_OnDiscoveryStartedDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnDiscoveryStarted(IwclBluetoothDiscoveryXEvents_OnDiscoveryStartedEventHandler handler)
        {
            int index, cnt;
            IwclBluetoothDiscoveryXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                // A null list means nothing is advised, so removing is then a no-op.
                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclBluetoothDiscoveryXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnDiscoveryStartedDelegate != null) && (oSinkHelper.m_OnDiscoveryStartedDelegate.Equals(handler) == true))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            if (cnt <= 1) {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                if (lockTaken)
                    Monitor.Exit(this);
            }
        }

        public IwclBluetoothDiscoveryXEvents_EventProvider(object connectionPointContainer)
        {
            // A source that does not implement IConnectionPointContainer fails here with
            // InvalidCastException; no connection point is looked up until the first add.
            m_ConnectionPointContainer = (IConnectionPointContainer)connectionPointContainer;
        }

        public void Dispose() {
            // Invokes the Finalize method found on Object through reflection on this instance,
            // then suppresses finalization so the collector does not run it again; no sink is
            // unadvised here.
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}

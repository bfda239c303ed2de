/*
 * Exposes the notifications of a COM event source as .NET add/remove handler methods, one pair per
 * event. The constructor only keeps the source as a connection-point container. The first add of
 * any event runs Init to find the connection point and start a sink list that all events share.
 * Every add creates a separate sink helper, advises it, and keeps the returned cookie on it; the
 * matching remove finds the helper by that event's delegate field, unadvises it and drops it from
 * the list. Removing the last listed helper releases the connection point and nulls both fields,
 * so the next add starts over, and every add and remove locks on the instance.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Threading;


namespace wcl
{
    internal sealed partial class IwclFTPClientXEvents_EventProvider : IwclFTPClientXEvents_Event, IDisposable
    {
        /// <summary>
        /// Source object given to the constructor; only Init reads it.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Listed sink helpers for all events together, in add order; null before the first add and
        /// after the last remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not looked up yet or already released; the add methods use this null test as
        /// their signal to call Init.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            IConnectionPoint connectionPoint = null;
            // Interface identifier requested from the container; an unsupported one makes
            // FindConnectionPoint throw, and neither field below changes.
            Guid eventsGuid = new Guid(new byte[] { 0x3E, 0x58, 0x8D, 0xB5, 0xCD, 0x24, 0x1B, 0x45, 0x9B, 0x31, 0x4B, 0xCE, 0xF6, 0x61, 0x69, 0xFA });
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // The list is created only together with a fresh connection point, so the list and the
            // connection point always start out empty and in step.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_OnOBEXProgress(IwclFTPClientXEvents_OnOBEXProgressEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                // lockTaken is set only if Enter acquires the monitor, so the finally block never
                // exits a lock it does not hold.
                Monitor.Enter(this, ref lockTaken);

                // The lookup is deferred to the first add, so a provider that never gets a handler
                // never queries the source.
                if (m_ConnectionPoint == null) {
                    Init();
                }

                // Each handler gets its own helper even when other helpers already exist, so one
                // event call from the source reaches every advised helper and each forwards only
                // through its own assigned field.
                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                // The connection point fills dwCookie; the initial 0 only gives the out variable a
                // value before the call.
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnOBEXProgressDelegate = handler;
                // Listing happens last, so a helper that failed to advise is never stored and
                // never unadvised later.
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXProgress(IwclFTPClientXEvents_OnOBEXProgressEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                // A null list means no sink is advised or all were released, so there is nothing
                // to remove.
                if (m_aEventSinkHelpers != null) {
                    // The count is read once before the loop; it is also the size of the list
                    // before any removal, which the release test below relies on.
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // Delegate Equals compares target and method, so a newly created delegate
                        // for the same method on the same object matches the stored one.
                        if ((oSinkHelper.m_OnOBEXProgressDelegate != null) && (oSinkHelper.m_OnOBEXProgressDelegate.Equals(handler) == true))
                        {
                            // RemoveAt runs before Unadvise, so if Unadvise throws, the helper is
                            // already out of the list and the exception leaves with the lock
                            // released.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            // True only when the list held a single helper before this removal:
                            // with a progress helper and a put-complete helper listed, removing
                            // the progress handler sees cnt 2 and keeps the connection point.
                            if (cnt <= 1) {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Stopping after the first match means a handler added twice needs two
                            // removes, and it also keeps the loop from indexing with the stale cnt
                            // after RemoveAt.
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

        public void add_OnOBEXPutComplete(IwclFTPClientXEvents_OnOBEXPutCompleteEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                // Only the put-complete field is assigned here; remove methods match helpers by
                // their own event's field, so this helper is found through
                // m_OnOBEXPutCompleteDelegate.
                oSinkHelper.m_OnOBEXPutCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXPutComplete(IwclFTPClientXEvents_OnOBEXPutCompleteEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnOBEXPutCompleteDelegate != null) && (oSinkHelper.m_OnOBEXPutCompleteDelegate.Equals(handler) == true))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            // ReleaseComObject drops the runtime wrapper's reference; with
                            // m_ConnectionPoint null afterwards, the next add of any event calls
                            // Init again.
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

        public void add_OnOBEXDisconnect(IwclFTPClientXEvents_OnOBEXDisconnectEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                // Init also runs here after an earlier remove released the connection point,
                // because the state is shared by every event type.
                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnOBEXDisconnectDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXDisconnect(IwclFTPClientXEvents_OnOBEXDisconnectEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                // Removing a handler that was never added, or that was already removed, finds no
                // match and changes nothing.
                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnOBEXDisconnectDelegate != null) && (oSinkHelper.m_OnOBEXDisconnectDelegate.Equals(handler) == true))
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

        public void add_OnOBEXConnect(IwclFTPClientXEvents_OnOBEXConnectEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                // If Advise throws, the exception leaves the method before the helper is listed,
                // and the finally block still exits the monitor.
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnOBEXConnectDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXConnect(IwclFTPClientXEvents_OnOBEXConnectEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnOBEXConnectDelegate != null) && (oSinkHelper.m_OnOBEXConnectDelegate.Equals(handler) == true))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            // The count covers helpers of all events: with one connect helper and
                            // one progress helper listed, removing the connect handler sees cnt 2
                            // and keeps the connection point for the progress helper.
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

        public void add_OnConnect(IwclFTPClientXEvents_OnConnectEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                // Handlers of different events never share a helper, so each subscription costs
                // one Advise call and one cookie.
                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnConnectDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnConnect(IwclFTPClientXEvents_OnConnectEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // Only helpers whose connect field is set can match; helpers created for
                        // other events are skipped here.
                        if ((oSinkHelper.m_OnConnectDelegate != null) && (oSinkHelper.m_OnConnectDelegate.Equals(handler) == true))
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

        public void add_OnDisconnect(IwclFTPClientXEvents_OnDisconnectEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                // The cookie is stored on the helper right after Advise and before it joins the
                // list, so every listed helper carries the cookie its remove needs.
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnDisconnectDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnDisconnect(IwclFTPClientXEvents_OnDisconnectEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnDisconnectDelegate != null) && (oSinkHelper.m_OnDisconnectDelegate.Equals(handler) == true))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            // Because cnt was read before RemoveAt, a value of 1 here means the
                            // list is now empty and no advised sink remains.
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

        public void add_OnOBEXDeleteComplete(IwclFTPClientXEvents_OnOBEXDeleteCompleteEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                // Locking on the instance serializes this with every other add and remove, so Init
                // and the list updates never interleave.
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnOBEXDeleteCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXDeleteComplete(IwclFTPClientXEvents_OnOBEXDeleteCompleteEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnOBEXDeleteCompleteDelegate != null) && (oSinkHelper.m_OnOBEXDeleteCompleteDelegate.Equals(handler) == true))
                        {
                            // The helper leaves the list first; its cookie is read from the local
                            // reference, which stays valid after RemoveAt.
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

        public void add_OnOBEXDirComplete(IwclFTPClientXEvents_OnOBEXDirCompleteEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    // After a release the list is null as well, so Init must run before the list
                    // is used below.
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnOBEXDirCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXDirComplete(IwclFTPClientXEvents_OnOBEXDirCompleteEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnOBEXDirCompleteDelegate != null) && (oSinkHelper.m_OnOBEXDirCompleteDelegate.Equals(handler) == true))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            if (cnt <= 1) {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Breaking here keeps the loop from reading past the shortened list,
                            // since cnt is not updated after RemoveAt.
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

        public void add_OnOBEXGetComplete(IwclFTPClientXEvents_OnOBEXGetCompleteEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                // Only the get-complete field is assigned on this helper; the other event fields
                // are left as the helper's constructor sets them.
                oSinkHelper.m_OnOBEXGetCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXGetComplete(IwclFTPClientXEvents_OnOBEXGetCompleteEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // A null field marks a helper advised for another event; the null test
                        // guards the Equals call on it.
                        if ((oSinkHelper.m_OnOBEXGetCompleteDelegate != null) && (oSinkHelper.m_OnOBEXGetCompleteDelegate.Equals(handler) == true))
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

        public void add_OnOBEXMakeDirComplete(IwclFTPClientXEvents_OnOBEXMakeDirCompleteEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                oSinkHelper.m_OnOBEXMakeDirCompleteDelegate = handler;
                // The list keeps add order and removes scan from the front, so with duplicate
                // handlers the earliest-added matching helper is unadvised first.
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXMakeDirComplete(IwclFTPClientXEvents_OnOBEXMakeDirCompleteEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnOBEXMakeDirCompleteDelegate != null) && (oSinkHelper.m_OnOBEXMakeDirCompleteDelegate.Equals(handler) == true))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            // For a single make-dir handler: cnt is 1, so after Unadvise the
                            // connection point is released and both fields are cleared.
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

        public void add_OnOBEXSetPathComplete(IwclFTPClientXEvents_OnOBEXSetPathCompleteEventHandler handler)
        {
            IwclFTPClientXEvents_SinkHelper oSinkHelper;
            int dwCookie;
            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_ConnectionPoint == null) {
                    Init();
                }

                oSinkHelper = new IwclFTPClientXEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(oSinkHelper, out dwCookie);
                oSinkHelper.m_dwCookie = dwCookie;
                // A null handler is stored as given; the remove methods skip helpers whose field
                // is null, so such a helper stays advised.
                oSinkHelper.m_OnOBEXSetPathCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(oSinkHelper);
            }
            finally {
                if (lockTaken) Monitor.Exit(this);
            }
        }

        public void remove_OnOBEXSetPathComplete(IwclFTPClientXEvents_OnOBEXSetPathCompleteEventHandler handler)
        {
            int index, cnt;
            IwclFTPClientXEvents_SinkHelper oSinkHelper;

            bool lockTaken = false;
            try {
                Monitor.Enter(this, ref lockTaken);

                if (m_aEventSinkHelpers != null) {
                    cnt = m_aEventSinkHelpers.Count;
                    for (index = 0; index < cnt; index++) {
                        oSinkHelper = (IwclFTPClientXEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((oSinkHelper.m_OnOBEXSetPathCompleteDelegate != null) && (oSinkHelper.m_OnOBEXSetPathCompleteDelegate.Equals(handler) == true))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
                            // Clearing the list along with the connection point keeps both fields
                            // null together, which the remove methods' null test and the add
                            // methods' Init test rely on.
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

        public IwclFTPClientXEvents_EventProvider(object connectionPointContainer)
        {
            // A source that does not implement IConnectionPointContainer fails here with
            // InvalidCastException; no connection point is looked up until the first add.
            m_ConnectionPointContainer = (IConnectionPointContainer)connectionPointContainer;
        }

        public void Dispose() {
            // Invokes the Finalize method found on Object through reflection on this instance,
            // then suppresses finalization so the collector does not run it again; listed helpers
            // are not unadvised here.
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}

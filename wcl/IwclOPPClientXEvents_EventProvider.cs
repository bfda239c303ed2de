/*
 * Connects .NET event subscriptions for the OPP client events to a COM connection point, which it
 * finds through the container given to the constructor. Each add_ call creates the connection
 * point through Init on first use, then creates a new sink helper and advises it. It stores the
 * returned cookie and the one handler on that sink and appends the sink to a shared list. Each
 * remove_ call finds the first sink holding an equal handler and unadvises it by its cookie. When
 * that sink was the last one, it releases the connection point and drops the list, so the next add
 * starts over. All subscription changes run while holding the monitor on the provider instance.
 */
namespace wcl {

internal sealed partial class IwclOPPClientXEvents_EventProvider : IwclOPPClientXEvents_Event, System.IDisposable {
  /// <summary>
  /// Every subscription gets its own sink and cookie, so adding the same handler twice advises two
  /// sinks and the event reaches it twice until both are removed. Holding the monitor on this
  /// instance keeps the lazy Init, the Advise and the list append together relative to other add
  /// and remove calls.
  /// </summary>
  public void add_OnOBEXProgress(IwclOPPClientXEvents_OnOBEXProgressEventHandler handler) {
    IwclOPPClientXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      // m_ConnectionPoint and m_aEventSinkHelpers are set together by Init and cleared together by
      // the last removal, so a null connection point also means there is no list yet.
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclOPPClientXEvents_SinkHelper();
      cookie = 0;
      // Advise runs before the sink is stored; if it throws, the list is left unchanged and the
      // finally block still releases the monitor.
      m_ConnectionPoint.Advise(sink, out cookie);
      // The cookie is kept on the sink because the matching remove_ must hand it to Unadvise.
      sink.m_dwCookie = cookie;
      sink.m_OnOBEXProgressDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Removes only the first sink whose delegate equals handler. A handler that was never added, or a call
  /// after teardown, does nothing.
  /// </summary>
  public void remove_OnOBEXProgress(IwclOPPClientXEvents_OnOBEXProgressEventHandler handler) {
    int i;
    int nCount;
    IwclOPPClientXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        // nCount is read before the loop, but the loop breaks right after its single RemoveAt, so
        // the shrinking list is never indexed past its end.
        for (i=0; i<nCount; i++) {
          sink = (IwclOPPClientXEvents_SinkHelper)m_aEventSinkHelpers[i];
          // Delegate Equals compares target and method, so a separately created delegate for the
          // same method on the same object still matches this sink.
          if (sink.m_OnOBEXProgressDelegate != null && sink.m_OnOBEXProgressDelegate.Equals(handler)) {
            m_aEventSinkHelpers.RemoveAt(i);
            // Unadvise is given the cookie recorded when this particular sink was advised, so
            // other sinks for the same handler stay connected.
            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            // nCount is the size before removal, so 1 means the list is now empty. With two sinks,
            // the first removal sees 2 and keeps the connection point, and the second sees 1 and
            // tears it down.
            if (nCount <= 1) {
              // Releasing the wrapper and nulling both fields lets the next add_ call run Init
              // again and fetch a fresh connection point from the container.
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Follows the same lazy-init, advise and store sequence as the other add_ methods, filling only
  /// the put-complete delegate slot.
  /// </summary>
  public void add_OnOBEXPutComplete(IwclOPPClientXEvents_OnOBEXPutCompleteEventHandler handler) {
    IwclOPPClientXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclOPPClientXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnOBEXPutCompleteDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Matches on the put-complete delegate only and removes at most one sink per call. An unknown
  /// handler, or a call after the last sink is gone, does nothing.
  /// </summary>
  public void remove_OnOBEXPutComplete(IwclOPPClientXEvents_OnOBEXPutCompleteEventHandler handler) {
    int i;
    int nCount;
    IwclOPPClientXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclOPPClientXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnOBEXPutCompleteDelegate != null && sink.m_OnOBEXPutCompleteDelegate.Equals(handler)) {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            if (nCount <= 1) {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Registers a disconnect handler through a newly advised sink; a repeated handler gets a second
  /// sink.
  /// </summary>
  public void add_OnOBEXDisconnect(IwclOPPClientXEvents_OnOBEXDisconnectEventHandler handler) {
    IwclOPPClientXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclOPPClientXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnOBEXDisconnectDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// This sink counts as the last one only when the list held a single entry before removal; only
  /// then is the connection point released.
  /// </summary>
  public void remove_OnOBEXDisconnect(IwclOPPClientXEvents_OnOBEXDisconnectEventHandler handler) {
    int i;
    int nCount;
    IwclOPPClientXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclOPPClientXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnOBEXDisconnectDelegate != null && sink.m_OnOBEXDisconnectDelegate.Equals(handler)) {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            if (nCount <= 1) {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Advises a new sink for the OBEX connect event; this event is kept in a slot separate from the
  /// plain connect event handled by add_OnConnect.
  /// </summary>
  public void add_OnOBEXConnect(IwclOPPClientXEvents_OnOBEXConnectEventHandler handler) {
    IwclOPPClientXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclOPPClientXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnOBEXConnectDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Only sinks whose OBEX connect delegate equals handler are candidates; sinks registered for
  /// other events are skipped even if they hold the same method.
  /// </summary>
  public void remove_OnOBEXConnect(IwclOPPClientXEvents_OnOBEXConnectEventHandler handler) {
    int i;
    int nCount;
    IwclOPPClientXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclOPPClientXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnOBEXConnectDelegate != null && sink.m_OnOBEXConnectDelegate.Equals(handler)) {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            if (nCount <= 1) {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Advises a new sink carrying the plain connect handler, under the same monitor and lazy Init as
  /// the other add_ methods.
  /// </summary>
  public void add_OnConnect(IwclOPPClientXEvents_OnConnectEventHandler handler) {
    IwclOPPClientXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclOPPClientXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnConnectDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Searches in insertion order, so with duplicates the earliest added sink for this handler is
  /// the one unadvised.
  /// </summary>
  public void remove_OnConnect(IwclOPPClientXEvents_OnConnectEventHandler handler) {
    int i;
    int nCount;
    IwclOPPClientXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclOPPClientXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnConnectDelegate != null && sink.m_OnConnectDelegate.Equals(handler)) {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            if (nCount <= 1) {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Each call advises one more sink, so the number of sinks for this event equals the number of
  /// add_ calls not yet undone by remove_.
  /// </summary>
  public void add_OnDisconnect(IwclOPPClientXEvents_OnDisconnectEventHandler handler) {
    IwclOPPClientXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclOPPClientXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnDisconnectDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// After the final sink is removed, both fields are null and a further remove_ call skips the
  /// loop entirely.
  /// </summary>
  public void remove_OnDisconnect(IwclOPPClientXEvents_OnDisconnectEventHandler handler) {
    int i;
    int nCount;
    IwclOPPClientXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclOPPClientXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnDisconnectDelegate != null && sink.m_OnDisconnectDelegate.Equals(handler)) {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            if (nCount <= 1) {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Stores the get-complete handler on its own newly advised sink; the cookie from Advise stays
  /// with that sink until removal.
  /// </summary>
  public void add_OnOBEXGetComplete(IwclOPPClientXEvents_OnOBEXGetCompleteEventHandler handler) {
    IwclOPPClientXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclOPPClientXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnOBEXGetCompleteDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Removes the first sink whose get-complete delegate equals handler, then unadvises it; the last
  /// removal also releases the connection point.
  /// </summary>
  public void remove_OnOBEXGetComplete(IwclOPPClientXEvents_OnOBEXGetCompleteEventHandler handler) {
    int i;
    int nCount;
    IwclOPPClientXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclOPPClientXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnOBEXGetCompleteDelegate != null && sink.m_OnOBEXGetCompleteDelegate.Equals(handler)) {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            if (nCount <= 1) {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Looks up the connection point for the events interface identified by the GUID built below and
  /// creates an empty sink list. It runs only from an add_ method, under the monitor, when no
  /// connection point is held.
  /// </summary>
  private void Init() {
    System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
    System.Guid eventsGuid = new System.Guid(new byte []{37, 241, 8, 118, 144, 35, 8, 68, 184, 106, 57, 216, 145, 3, 39, 48});
    // Both fields are assigned only after this lookup returns, so a lookup that throws leaves the
    // provider uninitialized and the next add_ call retries it.
    m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
    m_ConnectionPoint = connectionPoint;
    m_aEventSinkHelpers = new System.Collections.ArrayList();
  }

  /// <summary>
  /// Set once by the constructor and never cleared; it is the only source of the connection point,
  /// including after a teardown.
  /// </summary>
  private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
  /// <summary>
  /// Holds one sink per live subscription in the order added; it is null before the first add_ and
  /// after the last removal.
  /// </summary>
  private System.Collections.ArrayList m_aEventSinkHelpers;
  /// <summary>
  /// Null until the first add_ call; it is released and reset to null once the last sink is
  /// removed.
  /// </summary>
  private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

  /// <summary>
  /// The cast throws InvalidCastException if container lacks IConnectionPointContainer. No COM
  /// lookup happens here; that waits for the first subscription.
  /// </summary>
  public IwclOPPClientXEvents_EventProvider(System.Object container) {
    m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
  }

  /// <summary>
  /// Runs Finalize, then tells the garbage collector not to run this object's finalizer later.
  /// </summary>
  public void Dispose() {
    Finalize();
    System.GC.SuppressFinalize(this);
  }
}

}

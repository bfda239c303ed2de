/*
 * Connects serial discovery events raised by a COM object to .NET delegates. The sink helper
 * implements the COM events interface and forwards each callback to its stored delegate, doing
 * nothing when that delegate is null. The event provider finds the connection point for that
 * interface through Init on first use. On each add_ call it advises one new sink, with the handler
 * placed in the matching delegate field. On remove_ it unadvises the first matching sink. When the
 * last sink goes, the connection point is released and the list dropped, so a later add_ looks it
 * up again; every add and remove holds the monitor on the provider.
 */
namespace wcl {

/// <summary>
/// With ClassInterfaceType.None no class interface is generated, so COM reaches the sink only
/// through the events interface it implements; FHidden keeps the type out of type library browsers.
/// </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
public sealed class IwclSerialDiscoveryXEvents_SinkHelper : IwclSerialDiscoveryXEvents {
  /// <summary>
  /// The provider sets at most one of these four delegates on each sink, so each sink forwards at
  /// most one kind of event.
  /// </summary>
  public IwclSerialDiscoveryXEvents_OnStartedEventHandler m_OnStartedDelegate;
  public IwclSerialDiscoveryXEvents_OnStoppedEventHandler m_OnStoppedDelegate;
  public IwclSerialDiscoveryXEvents_OnDeviceFoundEventHandler m_OnDeviceFoundDelegate;
  public IwclSerialDiscoveryXEvents_OnDeviceLostEventHandler m_OnDeviceLostDelegate;
  /// <summary>
  /// Cookie returned by Advise for this sink, used to unadvise it; it stays 0 until the provider
  /// stores it.
  /// </summary>
  public int m_dwCookie;

  /// <summary>
  /// A sink whose delegate for this event is null returns without doing anything, so sinks added
  /// for other events ignore this callback.
  /// </summary>
  public void OnStarted() {
    if (m_OnStartedDelegate != null) {
      m_OnStartedDelegate();
    }
  }

  public void OnStopped() {
    if (m_OnStoppedDelegate != null) {
      m_OnStoppedDelegate();
    }
  }

  /// <summary>
  /// deviceInfo is handed to the handler as received, with no check or conversion.
  /// </summary>
  public void OnDeviceFound(wclSerialDeviceX deviceInfo) {
    if (m_OnDeviceFoundDelegate != null) {
      m_OnDeviceFoundDelegate(deviceInfo);
    }
  }

  public void OnDeviceLost(wclSerialDeviceX deviceInfo) {
    if (m_OnDeviceLostDelegate != null) {
      m_OnDeviceLostDelegate(deviceInfo);
    }
  }

  /// <summary>
  /// Internal, so only code in this assembly creates sinks; every delegate starts null and the
  /// cookie 0 until the provider fills them in.
  /// </summary>
  internal IwclSerialDiscoveryXEvents_SinkHelper() {
    m_dwCookie = 0;
    m_OnStartedDelegate = null;
    m_OnStoppedDelegate = null;
    m_OnDeviceFoundDelegate = null;
    m_OnDeviceLostDelegate = null;
  }
}

internal sealed partial class IwclSerialDiscoveryXEvents_EventProvider : IwclSerialDiscoveryXEvents_Event, System.IDisposable {
  /// <summary>
  /// Looks up the connection point for the discovery events interface by the GUID built below and
  /// creates an empty list. It runs only from an add_ method, under the monitor, when no connection
  /// point is held.
  /// </summary>
  private void Init() {
    System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
    System.Guid eventsGuid = new System.Guid(new byte []{22, 41, 204, 155, 122, 110, 109, 76, 165, 195, 7, 55, 177, 61, 79, 161});
    // A lookup that throws leaves both fields untouched, so the provider stays uninitialized and
    // the next add_ tries again.
    m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
    m_ConnectionPoint = connectionPoint;
    m_aEventSinkHelpers = new System.Collections.ArrayList();
  }

  /// <summary>
  /// Creates, advises and stores a fresh sink for the started event. The same handler added twice
  /// yields two sinks and two calls per event.
  /// </summary>
  public void add_OnStarted(IwclSerialDiscoveryXEvents_OnStartedEventHandler handler) {
    IwclSerialDiscoveryXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclSerialDiscoveryXEvents_SinkHelper();
      cookie = 0;
      // If Advise throws, the sink never reaches the list and the finally block still exits the
      // monitor.
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnStartedDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Removes only the first sink whose started delegate equals handler. Delegate equality compares
  /// method and target, so a new delegate for the same method and object matches.
  /// </summary>
  public void remove_OnStarted(IwclSerialDiscoveryXEvents_OnStartedEventHandler handler) {
    int i;
    int nCount;
    IwclSerialDiscoveryXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        // The loop stops right after its one RemoveAt, so the count read before the loop is never
        // used against the shorter list.
        for (i=0; i<nCount; i++) {
          sink = (IwclSerialDiscoveryXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnStartedDelegate != null && sink.m_OnStartedDelegate.Equals(handler)) {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            // nCount is the count before removal. With three sinks it reads 3 and the connection
            // point stays; only when it reads 1 is the list now empty and the wrapper released.
            if (nCount <= 1) {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              // With both fields null, a later remove_ does nothing and a later add_ calls Init
              // again.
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
  /// Advises a new sink holding only the stopped handler, under the same monitor and lazy Init as
  /// add_OnStarted.
  /// </summary>
  public void add_OnStopped(IwclSerialDiscoveryXEvents_OnStoppedEventHandler handler) {
    IwclSerialDiscoveryXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclSerialDiscoveryXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnStoppedDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Only the stopped delegate is compared, so a sink registered for another event is never removed
  /// here even if it wraps the same method.
  /// </summary>
  public void remove_OnStopped(IwclSerialDiscoveryXEvents_OnStoppedEventHandler handler) {
    int i;
    int nCount;
    IwclSerialDiscoveryXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclSerialDiscoveryXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnStoppedDelegate != null && sink.m_OnStoppedDelegate.Equals(handler)) {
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
  /// Each call advises one more device-found sink, so the handler runs once per add_ call still in
  /// effect.
  /// </summary>
  public void add_OnDeviceFound(IwclSerialDiscoveryXEvents_OnDeviceFoundEventHandler handler) {
    IwclSerialDiscoveryXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclSerialDiscoveryXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnDeviceFoundDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// Searches in insertion order; with duplicates, the earliest added device-found sink for this
  /// handler is unadvised first.
  /// </summary>
  public void remove_OnDeviceFound(IwclSerialDiscoveryXEvents_OnDeviceFoundEventHandler handler) {
    int i;
    int nCount;
    IwclSerialDiscoveryXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclSerialDiscoveryXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnDeviceFoundDelegate != null && sink.m_OnDeviceFoundDelegate.Equals(handler)) {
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
  /// Stores the device-lost handler on a newly advised sink together with the cookie Advise
  /// returned.
  /// </summary>
  public void add_OnDeviceLost(IwclSerialDiscoveryXEvents_OnDeviceLostEventHandler handler) {
    IwclSerialDiscoveryXEvents_SinkHelper sink;
    int cookie;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_ConnectionPoint == null) {
        Init();
      }
      sink = new IwclSerialDiscoveryXEvents_SinkHelper();
      cookie = 0;
      m_ConnectionPoint.Advise(sink, out cookie);
      sink.m_dwCookie = cookie;
      sink.m_OnDeviceLostDelegate = handler;
      m_aEventSinkHelpers.Add(sink);
    }
    finally {
      System.Threading.Monitor.Exit(this);
    }
  }

  /// <summary>
  /// A handler that was never added, or a call after the last sink was removed, leaves every field
  /// as it was.
  /// </summary>
  public void remove_OnDeviceLost(IwclSerialDiscoveryXEvents_OnDeviceLostEventHandler handler) {
    int i;
    int nCount;
    IwclSerialDiscoveryXEvents_SinkHelper sink;
    System.Threading.Monitor.Enter(this);
    try {
      if (m_aEventSinkHelpers != null) {
        nCount = m_aEventSinkHelpers.Count;
        for (i=0; i<nCount; i++) {
          sink = (IwclSerialDiscoveryXEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (sink.m_OnDeviceLostDelegate != null && sink.m_OnDeviceLostDelegate.Equals(handler)) {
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
  /// Set once by the constructor and kept after teardown, so Init can look the connection point up
  /// again.
  /// </summary>
  private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
  /// <summary>
  /// One sink per live subscription, null before the first add_ and after the last removal.
  /// </summary>
  private System.Collections.ArrayList m_aEventSinkHelpers;
  /// <summary>
  /// Null whenever m_aEventSinkHelpers is null; the two are set and cleared together.
  /// </summary>
  private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

  /// <summary>
  /// The cast throws InvalidCastException if container lacks IConnectionPointContainer; no
  /// connection point is looked up yet.
  /// </summary>
  public IwclSerialDiscoveryXEvents_EventProvider(System.Object container) {
    m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
  }

  /// <summary>
  /// Runs Finalize, then stops the garbage collector from finalizing this object again.
  /// </summary>
  public void Dispose() {
    Finalize();
    System.GC.SuppressFinalize(this);
  }
}

}

/*
 * Forwards four Wi-Fi manager callbacks from COM to .NET delegates, one field per event, each
 * invoked only when set. The connect and disconnect callbacks pass their guid string and int
 * reason straight through. The sink also keeps the cookie of its Advise registration.
 */
namespace wcl {

[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
public sealed class IwclWiFiManagerXEvents_SinkHelper : IwclWiFiManagerXEvents {
  /// <summary>
  /// All four start null from the constructor; a null field makes the matching callback do nothing.
  /// </summary>
  public IwclWiFiManagerXEvents_OnClosedEventHandler m_OnClosedDelegate;
  public IwclWiFiManagerXEvents_OnOpenedEventHandler m_OnOpenedDelegate;
  public IwclWiFiManagerXEvents_OnConnectedEventHandler m_OnConnectedDelegate;
  public IwclWiFiManagerXEvents_OnDisconnectedEventHandler m_OnDisconnectedDelegate;
  public int m_dwCookie;

  public void OnClosed() {
    if (m_OnClosedDelegate != null) {
      m_OnClosedDelegate();
    }
  }

  public void OnOpened() {
    if (m_OnOpenedDelegate != null) {
      m_OnOpenedDelegate();
    }
  }

  /// <summary>
  /// guid and reason are passed through unchanged; a sink without this delegate ignores the call.
  /// </summary>
  public void OnConnected(string guid, int reason) {
    if (m_OnConnectedDelegate != null) {
      m_OnConnectedDelegate(guid, reason);
    }
  }

  /// <summary>
  /// Mirrors the connected callback for the disconnected event, handing over both arguments without
  /// checks or conversion.
  /// </summary>
  public void OnDisconnected(string guid, int reason) {
    if (m_OnDisconnectedDelegate != null) {
      m_OnDisconnectedDelegate(guid, reason);
    }
  }

  /// <summary>
  /// Internal, so only this assembly can create sinks; every delegate starts null and the cookie 0.
  /// </summary>
  internal IwclWiFiManagerXEvents_SinkHelper() {
    m_dwCookie = 0;
    m_OnClosedDelegate = null;
    m_OnOpenedDelegate = null;
    m_OnConnectedDelegate = null;
    m_OnDisconnectedDelegate = null;
  }
}

}

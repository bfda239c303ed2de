/*
 * Pairs a sink helper whose only state is an Advise cookie with a provider that keeps the
 * connection point container given to its constructor. The provider's Init looks up the connection
 * point for the virtual COM port events interface and starts an empty sink list. Dispose hands
 * teardown to Finalize and then suppresses finalization.
 */
namespace wcl {

[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
public sealed class IwclVirtualCOMPortXEvents_SinkHelper : IwclVirtualCOMPortXEvents {
  /// <summary>
  /// The sink's only state, holding the cookie of its Advise registration; it starts at 0.
  /// </summary>
  public int m_dwCookie;

  internal IwclVirtualCOMPortXEvents_SinkHelper() {
    m_dwCookie = 0;
  }
}

internal sealed partial class IwclVirtualCOMPortXEvents_EventProvider : IwclVirtualCOMPortXEvents_Event, System.IDisposable {
  /// <summary>
  /// Assigns the connection point only after the lookup returns, then creates an empty sink list.
  /// </summary>
  private void Init() {
    System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
    System.Guid eventsGuid = new System.Guid(new byte []{126, 221, 140, 164, 16, 96, 226, 68, 155, 189, 154, 213, 187, 176, 194, 124});
    m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
    m_ConnectionPoint = connectionPoint;
    m_aEventSinkHelpers = new System.Collections.ArrayList();
  }

  private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
  private System.Collections.ArrayList m_aEventSinkHelpers;
  private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

  /// <summary>
  /// The cast throws InvalidCastException if container lacks IConnectionPointContainer.
  /// </summary>
  public IwclVirtualCOMPortXEvents_EventProvider(System.Object container) {
    m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
  }

  public void Dispose() {
    Finalize();
    System.GC.SuppressFinalize(this);
  }
}

}

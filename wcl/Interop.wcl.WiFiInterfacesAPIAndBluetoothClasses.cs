/*
 * Declares the managed COM interop surface for a Wi-Fi and Bluetooth library: Wi-Fi interface,
 * collection and manager interfaces, a Wi-Fi event dispinterface with matching delegates, coclass
 * wrappers for the API loader and the Bluetooth radio, device and discovery objects, and two
 * enums. No member has a managed body. Each call goes through the runtime's COM interop layer to
 * the registered object, which is matched by the Guid on the type and the DispId on the member.
 * Every IwclWiFiInterfaceX method, and the manager's EnumInterfaces, returns an int and also fills
 * a by-ref Reason code, and StringFromReason on the manager accepts such a code. Most Bluetooth
 * device calls take a radio object as their first argument.
 */
namespace wcl
{
  using System;
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;

  /// <summary>
  /// TypeLibType 4160 is FDispatchable plus FDual, so this is a dual interface and calls bind by
  /// vtable slot. Members must therefore keep both their declared order and their DispIds.
  /// Inserting, removing or reordering them would invoke the wrong native method.
  /// </summary>
  [ComImport, Guid("50BA9CE2-DE50-4DE1-BB90-C0133B7999F9")]
  [TypeLibType(4160)]
  public interface IwclWiFiInterfaceX
  {
    /// <summary>
    /// Reason is [In, Out], so the caller's starting value is sent in and the object's value is
    /// copied back after the call. The int return is separate from it, and SSID is passed as a
    /// BSTR.
    /// </summary>
    [DispId(201)]
    int ConnectNetwork([In] wclWiFiConnectionModeX Mode, [In] wclWiFiBssTypeX BssType, [In, MarshalAs(UnmanagedType.BStr)] string SSID, [In] wclWiFiConnectionFlagX Flag, [In, Out] ref int Reason);
    [DispId(202)]
    int ConnectProfile([In] wclWiFiConnectionModeX Mode, [In] wclWiFiBssTypeX BssType, [In, MarshalAs(UnmanagedType.BStr)] string Profile, [In, Out] ref int Reason);
    [DispId(203)]
    int Disconnect([In, Out] ref int Reason);
    /// <summary>
    /// Attr is an interface reference passed by ref, so the object can replace the caller's
    /// reference with one it supplies. EnumBssFilter, EnumBssAll, EnumAvailableNetworks and
    /// EnumProfiles return their lists the same way.
    /// </summary>
    [DispId(204)]
    int GetConnectionAttributes([In, Out, MarshalAs(UnmanagedType.Interface)] ref wclWiFiConnectionAttributesX Attr, [In, Out] ref int Reason);
    [DispId(205)]
    int GetCurrentOperationMode([In, Out] ref wclWiFiOperationModeX Mode, [In, Out] ref int Reason);
    [DispId(206)]
    int GetRSSI([In, Out] ref int RSSI, [In, Out] ref int Reason);
    [DispId(207)]
    int GetChannel([In, Out] ref int Channel, [In, Out] ref int Reason);
    [DispId(208)]
    int GetState([In, Out] ref wclWiFiInterfaceStateX State, [In, Out] ref int Reason);
    [DispId(209)]
    int GetBssType([In, Out] ref wclWiFiBssTypeX BssType, [In, Out] ref int Reason);
    [DispId(210)]
    int SetBssType([In] wclWiFiBssTypeX BssType, [In, Out] ref int Reason);
    /// <summary>
    /// With no MarshalAs, bool crosses a COM interface as VARIANT_BOOL, both here and in
    /// SetAutoConfig.
    /// </summary>
    [DispId(211)]
    int GetAutoConfig([In, Out] ref bool Val, [In, Out] ref int Reason);
    [DispId(212)]
    int SetAutoConfig([In] bool Val, [In, Out] ref int Reason);
    /// <summary>
    /// Unlike EnumBssAll, this call takes three inputs besides the list: an SSID, a BSS type and a
    /// security flag.
    /// </summary>
    [DispId(213)]
    int EnumBssFilter([In, Out, MarshalAs(UnmanagedType.Interface)] ref wclWiFiBssListX List, [In, MarshalAs(UnmanagedType.BStr)] string SSID, [In] wclWiFiBssTypeX BssType, [In] bool SecurityEnabled, [In, Out] ref int Reason);
    [DispId(214)]
    int EnumBssAll([In, Out, MarshalAs(UnmanagedType.Interface)] ref wclWiFiBssListX List, [In, Out] ref int Reason);
    [DispId(215)]
    int EnumAvailableNetworks([In, Out, MarshalAs(UnmanagedType.Interface)] ref wclWiFiNetworksX Networks, [In] wclWiFiNetworkFlagX Flag, [In, Out] ref int Reason);
    [DispId(216)]
    int DeleteProfile([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Out] ref int Reason);
    [DispId(217)]
    int EnumProfiles([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdVCL.IStrings List, [In, Out] ref int Reason);
    /// <summary>
    /// XML is the only by-ref string in this interface. The returned BSTR is converted into a new
    /// managed string, and SetProfile takes profile XML in the same string form.
    /// </summary>
    [DispId(218)]
    int GetProfileXML([In, MarshalAs(UnmanagedType.BStr)] string ProfileName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string XML, [In, Out] ref int Reason);
    [DispId(219)]
    int SetProfile([In, MarshalAs(UnmanagedType.BStr)] string XML, [In] bool Overwrite, [In, Out] ref int Reason);
    [DispId(220)]
    int Scan([In, Out] ref int Reason);
  }

  /// <summary>
  /// The collection interfaces in this file declare only Add, Clear and Delete. Add takes a
  /// coclass-typed item, and Delete takes an integer position.
  /// </summary>
  [ComImport, Guid("A2CECBDB-07AB-4E33-8D58-9075B5CF9C08"), TypeLibType(4160)]
  public interface IwclWiFiInterfacesX
  {
    [DispId(201)]
    void Add([In, MarshalAs(UnmanagedType.Interface)] wclWiFiInterfaceX Iface);
    [DispId(202)]
    void Clear();
    [DispId(203)]
    void Delete([In] int Index);
  }

  /// <summary>
  /// Open returns an int, but Close returns nothing, so a close leaves no result for the caller to
  /// check.
  /// </summary>
  [ComImport, TypeLibType(4160), Guid("CD2D4901-65F6-4F64-A806-CCC1D7DB5A4B")]
  public interface IwclWiFiManagerX
  {
    [DispId(201)]
    void Close();
    [DispId(202)]
    int Open();
    [DispId(203)]
    int EnumInterfaces([In, Out, MarshalAs(UnmanagedType.Interface)] ref wclWiFiInterfacesX Ifaces, [In, Out] ref int Reason);
    /// <summary>
    /// The return BSTR is converted to a managed string, so callers receive an ordinary string for
    /// any Reason value they pass.
    /// </summary>
    [DispId(204)]
    [return: MarshalAs(UnmanagedType.BStr)]
    string StringFromReason([In] int Reason);
  }

  /// <summary>
  /// TypeLibType 4096 (FDispatchable) and InterfaceType 2 (InterfaceIsIDispatch) make this a pure
  /// dispinterface. The source object reaches handlers only through IDispatch.Invoke by DispId, so
  /// here the DispIds, not the member order, must match.
  /// </summary>
  [ComImport, TypeLibType(4096), InterfaceType(2), Guid("9809FC77-D087-41EC-9B52-BED5DAD1FDEC")]
  public interface IwclWiFiManagerXEvents
  {
    [DispId(201)]
    void OnClosed();
    [DispId(202)]
    void OnOpened();
    [DispId(203)]
    void OnConnected([In, MarshalAs(UnmanagedType.BStr)] string Guid, [In] int Reason);
    [DispId(204)]
    void OnDisconnected([In, MarshalAs(UnmanagedType.BStr)] string Guid, [In] int Reason);
  }
  /// <summary>
  /// The four delegates mirror the four event methods one to one, and ComVisible(false) keeps them
  /// out of what is exported to COM. Their parameter lists must stay identical to the dispinterface
  /// methods, or events cannot be delivered to them.
  /// </summary>
  [ComVisible(false)]
  public delegate void IwclWiFiManagerXEvents_OnClosedEventHandler();

  [ComVisible(false)]
  public delegate void IwclWiFiManagerXEvents_OnConnectedEventHandler([In, MarshalAs(UnmanagedType.BStr)] string Guid, [In] int Reason);

  [ComVisible(false)]
  public delegate void IwclWiFiManagerXEvents_OnDisconnectedEventHandler([In, MarshalAs(UnmanagedType.BStr)] string Guid, [In] int Reason);

  [ComVisible(false)]
  public delegate void IwclWiFiManagerXEvents_OnOpenedEventHandler();

  [ComImport, TypeLibType(4160), Guid("B0D088F0-04F2-4D8E-ADF6-9F5267AFFF28")]
  public interface IwclWiFiNetworksX
  {
    [DispId(201)]
    void Add([In, MarshalAs(UnmanagedType.Interface)] wclWiFiNetworkX Network);
    [DispId(202)]
    void Clear();
    [DispId(203)]
    void Delete([In] int Index);
  }

  /// <summary>
  /// ComSourceInterfaces names IwclAPIXEvents as the outgoing interface, which lets AfterLoad,
  /// AfterUnload and OnChanged be raised on this class. TypeLibType 2 is FCanCreate, marking the
  /// class as creatable.
  /// </summary>
  [ComImport, ClassInterface(ClassInterfaceType.None), Guid("C7D21AB8-FFBA-45CD-8233-F4D203F75E03"), TypeLibType(2)]
  [ComSourceInterfaces(typeof(IwclAPIXEvents))]
  public class wclAPIXClass : IwclAPIX, wclAPIX, IwclAPIXEvents_Event
  {
    /// <summary>
    /// An extern InternalCall method with MethodCodeType.Runtime gets its body from the runtime,
    /// which forwards the call to the COM object by the listed DispId.
    /// </summary>
    [DispId(201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int Load();
    [DispId(202), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int Unload();
    /// <summary>
    /// The enum argument crosses COM as its integer value, so baMicrosoft is sent as 1.
    /// </summary>
    [DispId(204), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual bool CheckBluetoothAPI([In] wclBluetoothAPIX API);
    [DispId(205), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual bool CheckTransport([In] wclTransportX Transport);
    /// <summary>
    /// ShowError and GetErrorMessage take the same int error code. GetErrorMessage returns it as a
    /// string, and ShowError returns a bool.
    /// </summary>
    [DispId(207), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual bool ShowError([In] int Error);
    [DispId(208), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public extern virtual string GetErrorMessage([In] int Error);
    /// <summary>
    /// These extern events have runtime-supplied add and remove accessors, which attach handlers to
    /// the COM connection point for the source interface.
    /// </summary>
    public extern virtual event IwclAPIXEvents_AfterLoadEventHandler AfterLoad;
    public extern virtual event IwclAPIXEvents_AfterUnloadEventHandler AfterUnload;
    public extern virtual event IwclAPIXEvents_OnChangedEventHandler OnChanged;
  }

  /// <summary>
  /// No member has an explicit value, so each is numbered by position from 0: br110 is 0, br9600 is
  /// 6 and brCustom is 15. That number is what crosses COM, so adding or reordering members shifts
  /// every later value.
  /// </summary>
  [Guid("D7008465-B22B-4297-A6B8-8C5564C91FAA")]
  public enum wclBaudRateX
  {
    br110,
    br300,
    br600,
    br1200,
    br2400,
    br4800,
    br9600,
    br14400,
    br19200,
    br38400,
    br56000,
    br57600,
    br115200,
    br128000,
    br256000,
    brCustom
  }

  /// <summary>
  /// These members are numbered the same way, from baBlueSoleil as 0 to baWidComm as 3.
  /// </summary>
  [Guid("2A1A39ED-8B58-43CF-87A8-88BA04366D4C")]
  public enum wclBluetoothAPIX
  {
    baBlueSoleil,
    baMicrosoft,
    baToshiba,
    baWidComm
  }

  [ComImport, Guid("C455F4F3-9C10-43EE-A6C8-4200C875A3E9"), ClassInterface(ClassInterfaceType.None), TypeLibType(2)]
  public class wclBluetoothDeviceXClass : IwclBluetoothDeviceX, wclBluetoothDeviceX
  {
    /// <summary>
    /// The radio argument selects which radio performs the query. Results such as COD, Name and
    /// Paired come back through by-ref parameters, separate from the int return.
    /// </summary>
    [DispId(201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int GetClassOfDevice([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, Out] ref int COD);
    [DispId(202), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int GetName([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
    [DispId(203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int GetPaired([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, Out] ref bool Paired);
    /// <summary>
    /// The UUID string goes in alongside the radio, and the services come back by replacing the
    /// caller's Services reference.
    /// </summary>
    [DispId(204), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int EnumServices([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, Out, MarshalAs(UnmanagedType.Interface)] ref wclBluetoothServicesX Services, [In, MarshalAs(UnmanagedType.BStr)] string UUID);
    [DispId(205), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int Pair([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, MarshalAs(UnmanagedType.BStr)] string PIN);
    [DispId(206), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int Unpair([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio);
    /// <summary>
    /// DecodeCOD is the only device method that takes no radio and returns no int. It turns a
    /// class-of-device integer, such as one filled by GetClassOfDevice, into an object.
    /// </summary>
    [DispId(209), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual wclClassOfDeviceX DecodeCOD([In] int COD);
  }
  [Guid("F12F1E26-0386-48AA-97D7-58C4D758B35F"), ClassInterface(ClassInterfaceType.None), TypeLibType(2)]
  [ComImport]
  public class wclBluetoothDevicesXClass : IwclBluetoothDevicesX, wclBluetoothDevicesX
  {
    [DispId(201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual void Add([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothDeviceX Device);
    [DispId(202), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual void Clear();
    [DispId(203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual void Delete([In] int Index);
  }

  /// <summary>
  /// Only the two discovery events come from the IwclBluetoothDiscoveryXEvents source interface.
  /// The other members are plain calls.
  /// </summary>
  [ComSourceInterfaces(typeof(IwclBluetoothDiscoveryXEvents)), ClassInterface(ClassInterfaceType.None), Guid("3803C71E-C778-49C4-BF6E-F3B1F39C3E93"), TypeLibType(2)]
  [ComImport]
  public class wclBluetoothDiscoveryXClass : IwclBluetoothDiscoveryX, wclBluetoothDiscoveryX, IwclBluetoothDiscoveryXEvents_Event
  {
    /// <summary>
    /// Timeout is a byte, so only 0 to 255 can be passed. A larger int must be limited before the
    /// call, because an unchecked cast wraps it, so 300 becomes 44.
    /// </summary>
    [DispId(201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int Discovery([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In] byte Timeout);
    /// <summary>
    /// Radios is replaced by the object's collection, and its entries are of the radio type that
    /// Discovery and the device methods take.
    /// </summary>
    [DispId(202), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int EnumRadios([In, Out, MarshalAs(UnmanagedType.Interface)] ref wclBluetoothRadiosX Radios);
    [DispId(203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int Terminate();
    /// <summary>
    /// As on wclAPIXClass, these accessors are runtime-implemented and bind to the discovery source
    /// interface.
    /// </summary>
    public extern virtual event IwclBluetoothDiscoveryXEvents_OnDiscoveryCompleteEventHandler OnDiscoveryComplete;
    public extern virtual event IwclBluetoothDiscoveryXEvents_OnDiscoveryStartedEventHandler OnDiscoveryStarted;
  }

  [ComImport, TypeLibType(2), ClassInterface(ClassInterfaceType.None), Guid("EC242A06-CC98-4F27-96F5-0855EFDBEA76")]
  public class wclBluetoothRadioXClass : IwclBluetoothRadioX, wclBluetoothRadioX
  {
    /// <summary>
    /// The radio exposes getter and setter pairs for connectable, discoverable and name. The
    /// getters fill by-ref parameters, and every member returns an int from the object.
    /// </summary>
    [DispId(201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int GetAddress([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Address);
    [DispId(202), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int GetConnectable([In, Out] ref bool Connectable);
    [DispId(203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int GetDiscoverable([In, Out] ref bool Discoverable);
    [DispId(204), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int GetName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
    [DispId(205), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int SetConnectable([In] bool Connectable);
    [DispId(206), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int SetDiscoverable([In] bool Discoverable);
    [DispId(207), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual int SetName([In, MarshalAs(UnmanagedType.BStr)] string Name);
  }

  /// <summary>
  /// This collection uses no DispId 202, so Clear is 203 and Delete is 204, unlike the other
  /// collections. The numbers must stay as they are to match the registered type library.
  /// </summary>
  [Guid("02D7EFA7-DC60-41E8-94F5-56FD33781A42"), ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(2)]
  public class wclBluetoothRadiosXClass : IwclBluetoothRadiosX, wclBluetoothRadiosX
  {
    [DispId(201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual void Add([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio);
    [DispId(203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual void Clear();
    [DispId(204), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public extern virtual void Delete([In] int Index);
  }
}

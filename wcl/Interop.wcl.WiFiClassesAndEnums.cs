/*
 * Declares managed bindings for COM coclasses and enums of the wcl type library. Each class
 * carries ComImport and a CLSID Guid, so constructing it with new asks COM to create that object.
 * Each extern InternalCall method has no managed body; the runtime forwards the call to the COM
 * object, and the DispId gives its dispatch id. The manager class offers Open, Close, interface
 * enumeration, reason-to-text conversion and four events. The interface class returns most results
 * through ref parameters alongside an int return value. The enums fix the integer values exchanged
 * with the COM side.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using StdVCL;
    
    
    /// <summary>
    /// Values cross the COM boundary as plain integers, for example through GetState, so each
    /// number must stay as declared or the codes from the COM object would map to the wrong name.
    /// </summary>
    [Guid("340D8AA0-A956-43D6-88A2-D8529D02911C")]
    public enum wclWiFiInterfaceStateX
    {
        
        isNotReady = 0,
        
        isConnected = 1,
        
        isAdHocNetworkFormed = 2,
        
        isDisconnecting = 3,
        
        isDisconnected = 4,
        
        isAssociating = 5,
        
        isDiscovering = 6,
        
        isAuthenticating = 7,
        
        isInvalid = 8,
    }
    
    /// <summary>
    /// ClassInterfaceType.None means no class interface is produced, so callers reach these methods
    /// through IwclWiFiInterfaceX or wclWiFiInterfaceX; FCanCreate marks the coclass as creatable
    /// with new.
    /// </summary>
    [ComImport()]
    [Guid("AF2593F3-1D8F-4A09-83AE-C621C88182FC")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class wclWiFiInterfaceXClass : IwclWiFiInterfaceX, wclWiFiInterfaceX
    {
        
        /// <summary>
        /// Reason is ref, so a C# caller must assign it before the call, and the value the COM
        /// object writes is visible to the caller afterwards; every method in this class follows
        /// the same Reason pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        public virtual extern int ConnectNetwork([In()] wclWiFiConnectionModeX Mode, [In()] wclWiFiBssTypeX BssType, [In()] [MarshalAs(UnmanagedType.BStr)] string SSID, [In()] wclWiFiConnectionFlagX Flag, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern int ConnectProfile([In()] wclWiFiConnectionModeX Mode, [In()] wclWiFiBssTypeX BssType, [In()] [MarshalAs(UnmanagedType.BStr)] string Profile, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern int Disconnect([In()] [Out()] ref int Reason);
        
        /// <summary>
        /// Attr is an in/out interface reference: the object passed in is marshaled as an interface
        /// pointer, and the caller's variable receives whatever reference the COM object leaves
        /// there.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern int GetConnectionAttributes([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref wclWiFiConnectionAttributesX Attr, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int GetCurrentOperationMode([In()] [Out()] ref wclWiFiOperationModeX Mode, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int GetRSSI([In()] [Out()] ref int RSSI, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        public virtual extern int GetChannel([In()] [Out()] ref int Channel, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        public virtual extern int GetState([In()] [Out()] ref wclWiFiInterfaceStateX State, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        public virtual extern int GetBssType([In()] [Out()] ref wclWiFiBssTypeX BssType, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern int SetBssType([In()] wclWiFiBssTypeX BssType, [In()] [Out()] ref int Reason);
        
        /// <summary>
        /// The bool parameters here and in SetAutoConfig, EnumBssFilter and SetProfile carry no
        /// MarshalAs, so COM interop's default VARIANT_BOOL representation applies to them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int GetAutoConfig([In()] [Out()] ref bool Val, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        public virtual extern int SetAutoConfig([In()] bool Val, [In()] [Out()] ref int Reason);
        
        /// <summary>
        /// Passes SSID as a BSTR, together with BssType and SecurityEnabled, to the COM object,
        /// which fills List; EnumBssAll takes no such extra inputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int EnumBssFilter([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref wclWiFiBssListX List, [In()] [MarshalAs(UnmanagedType.BStr)] string SSID, [In()] wclWiFiBssTypeX BssType, [In()] bool SecurityEnabled, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int EnumBssAll([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref wclWiFiBssListX List, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(215)]
        public virtual extern int EnumAvailableNetworks([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref wclWiFiNetworksX Networks, [In()] wclWiFiNetworkFlagX Flag, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        public virtual extern int DeleteProfile([In()] [MarshalAs(UnmanagedType.BStr)] string Name, [In()] [Out()] ref int Reason);
        
        /// <summary>
        /// The list type comes from the imported StdVCL library rather than from the wcl types, so
        /// callers need that type library registered as well.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern int EnumProfiles([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref StdVCL.IStrings List, [In()] [Out()] ref int Reason);
        
        /// <summary>
        /// XML is a ref BSTR: the caller's string is sent in, and it is replaced by the string the
        /// COM object returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        public virtual extern int GetProfileXML([In()] [MarshalAs(UnmanagedType.BStr)] string ProfileName, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string XML, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int SetProfile([In()] [MarshalAs(UnmanagedType.BStr)] string XML, [In()] bool Overwrite, [In()] [Out()] ref int Reason);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int Scan([In()] [Out()] ref int Reason);
    }
    
    /// <summary>
    /// With no managed bodies, index bounds for Delete and the handling of repeated Add calls are
    /// left entirely to the COM object.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("EF9B55CA-8770-4543-B2BF-CF765C046CA5")]
    public class wclWiFiInterfacesXClass : IwclWiFiInterfacesX, wclWiFiInterfacesX
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.Interface)] wclWiFiInterfaceX Iface);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern void Clear();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern void Delete([In()] int Index);
    }
    
    /// <summary>
    /// ComSourceInterfaces takes fully qualified interface names, each ended by \0, with an extra
    /// \0 closing the list; together with IwclWiFiManagerXEvents_Event, this lets the four events
    /// below be hooked to the COM event source.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("B64929B9-4C12-4730-8C8D-9E173F900BC6")]
    [ComSourceInterfaces("wcl.IwclWiFiManagerXEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class wclWiFiManagerXClass : IwclWiFiManagerX, wclWiFiManagerX, IwclWiFiManagerXEvents_Event
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        public virtual extern void Close();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern int Open();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern int EnumInterfaces([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref wclWiFiInterfacesX Ifaces, [In()] [Out()] ref int Reason);
        
        /// <summary>
        /// The result arrives as a BSTR converted to a managed string; its int argument has the
        /// same type as the Reason values written by the other methods, so those values can be
        /// passed here to get text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string StringFromReason([In()] int Reason);
        
        /// <summary>
        /// Extern events have no managed add or remove body; subscribing is routed by the runtime
        /// to the COM event source declared on the class, and the handler delegate types come from
        /// the events interface.
        /// </summary>
        public virtual extern event IwclWiFiManagerXEvents_OnClosedEventHandler OnClosed;
        public virtual extern event IwclWiFiManagerXEvents_OnOpenedEventHandler OnOpened;
        public virtual extern event IwclWiFiManagerXEvents_OnConnectedEventHandler OnConnected;
        public virtual extern event IwclWiFiManagerXEvents_OnDisconnectedEventHandler OnDisconnected;
    }
    
    /// <summary>
    /// Supplied as the Flag argument of EnumAvailableNetworks; nfNone = 0 is also the default value
    /// of an unassigned field of this type.
    /// </summary>
    [Guid("B75530EE-D348-4F52-ACAA-31C25633F5B9")]
    public enum wclWiFiNetworkFlagX
    {
        
        nfNone = 0,
        
        nfAllAdhocProfiles = 1,
        
        ntAllManualHiddenProfiles = 2,
    }
    
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("39FC1FA8-5A15-43ED-8B0C-7A4985A48960")]
    public class wclWiFiNetworksXClass : IwclWiFiNetworksX, wclWiFiNetworksX
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.Interface)] wclWiFiNetworkX Network);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern void Clear();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern void Delete([In()] int Index);
    }
    
    /// <summary>
    /// Returned through the ref parameter of GetCurrentOperationMode; an integer from the COM side
    /// outside 0 to 4 still converts to this enum type without error, so a switch over it needs a
    /// default branch.
    /// </summary>
    [Guid("D96DF873-8104-48D3-B235-2E08C71FF8EE")]
    public enum wclWiFiOperationModeX
    {
        
        omUnknown = 0,
        
        omStation = 1,
        
        omAP = 2,
        
        omExtensibleStation = 3,
        
        omNetworkMonitor = 4,
    }
    
    /// <summary>
    /// Holds PHY type codes 0 to 8; as with the other enums, changing a number would make the
    /// managed name disagree with the code the COM object sends or expects.
    /// </summary>
    [Guid("49C791B4-4020-49D9-8D7E-163040279488")]
    public enum wclWiFiPhyTypeX
    {
        
        ptUnknown = 0,
        
        ptFHSS = 1,
        
        ptDSSS = 2,
        
        ptIrBaseBand = 3,
        
        ptOFDM = 4,
        
        ptHRDSSS = 5,
        
        prERP = 6,
        
        ptHT = 7,
        
        ptOther = 8,
    }
}

/*
 * Declares .NET views of COM coclasses and enumerations from the wcl type library, so managed code
 * can create those objects and pass values to them directly. Each coclass is marked ComImport with
 * its CLSID in the Guid attribute. Constructing one with new makes the runtime create the COM
 * object, and each extern InternalCall method forwards to that object through the interface it
 * implements instead of running managed code. The collection classes share an Add, Clear and
 * Delete-by-index shape. The client, discovery and port classes expose int-returning or void
 * operations, and some raise events bound to the COM source interface named in
 * ComSourceInterfaces. The enums are int constants that cross the boundary as their numeric value,
 * so the COM side sees their numbers, not their names.
 */
namespace wcl {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The wclBluetoothServicesXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A9FDA1D3-28FC-48FD-9B3C-8985C31300D5")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class wclBluetoothServicesXClass : IwclBluetoothServicesX, wclBluetoothServicesX {
        
        /// <summary>
        /// Service is marshaled as a COM interface pointer because of UnmanagedType.Interface, so
        /// the argument must be an object the COM side can take as wclBluetoothServiceX. No
        /// PreserveSig is applied here, so a failing HRESULT from the server reaches managed code
        /// as an exception rather than a return value. The same holds for Clear and Delete.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] wclBluetoothServiceX Service);
        
        /// <summary>
        /// Add, Clear and Delete use DispIds 201, 202 and 203 on every collection coclass in this
        /// namespace. Late-bound callers can therefore reach the same operation by the same number
        /// on any of them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern void Clear();
        
        /// <summary>
        /// Index is a plain 32-bit int passed by value. This declaration does no range check, so
        /// any bounds rule, and what happens when it is broken, comes from the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern void Delete([System.Runtime.InteropServices.InAttribute()] int Index);
    }
    
    /// <summary>
    /// The wclByteSize constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1A565A9E-5DC4-4611-84FB-FA1C22B7A45D")]
    public enum wclByteSizeX {
        
        /// <summary>
        /// Each member's number is its position, not the digit that follows bs: bs4 is 0 and bs8 is
        /// 4, so (int)wclByteSizeX.bs8 yields 4. Code that needs the digit must map by name instead
        /// of casting.
        /// </summary>
        bs4 = 0,
        
        bs5 = 1,
        
        bs6 = 2,
        
        bs7 = 3,
        
        /// <summary>
        /// bs8 is the highest value. Casting 5 or more to wclByteSizeX still compiles and produces
        /// an unnamed value, because C# enums do not reject numbers outside their members.
        /// </summary>
        bs8 = 4,
    }
    
    /// <summary>
    /// The wclClassOfDevice constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("15289205-A6AD-4803-BFE5-3CD1907079EF")]
    public enum wclClassOfDeviceX {
        
        /// <summary>
        /// codMisc is 0, so a field or array slot of this type that was never assigned reads as
        /// codMisc, not codUnknown. Telling "not set" apart from a real codMisc needs separate
        /// state.
        /// </summary>
        codMisc = 0,
        
        codComputer = 1,
        
        codDesktop = 2,
        
        codServer = 3,
        
        codLaptop = 4,
        
        codHandheld = 5,
        
        codPalm = 6,
        
        codWearable = 7,
        
        codPhone = 8,
        
        codCellurar = 9,
        
        codCordLess = 10,
        
        codSmart = 11,
        
        codWiredModem = 12,
        
        codISDN = 13,
        
        codAudio = 14,
        
        codHeadSet = 15,
        
        codHandsFree = 16,
        
        codHeadSetHandsFree = 17,
        
        codMicrophone = 18,
        
        codLoudspeaker = 19,
        
        codHeadphones = 20,
        
        codPortableAudio = 21,
        
        codCarAudio = 22,
        
        codSetTopBox = 23,
        
        codHiFiAudio = 24,
        
        codVCR = 25,
        
        codVideoCamera = 26,
        
        codCamcoder = 27,
        
        codVideoMonitor = 28,
        
        codDisplayLoudspeaker = 29,
        
        codDisplayConferencing = 30,
        
        codGamingToy = 31,
        
        codPeripheral = 32,
        
        codJoystick = 33,
        
        codGamepad = 34,
        
        codRemoteControl = 35,
        
        codSensing = 36,
        
        codDigitizerTablet = 37,
        
        codCardReader = 38,
        
        codKeyboard = 39,
        
        codPointer = 40,
        
        codDisplay = 41,
        
        codCamera = 42,
        
        codScanner = 43,
        
        codPrinter = 44,
        
        codImaging = 45,
        
        codWristWatch = 46,
        
        codPager = 47,
        
        codJacket = 48,
        
        codHelmet = 49,
        
        codGlasses = 50,
        
        codWearableOther = 51,
        
        codRobot = 52,
        
        codVehicle = 53,
        
        codDollActionFigure = 54,
        
        codController = 55,
        
        codGame = 56,
        
        codToy = 57,
        
        codLAN = 58,
        
        /// <summary>
        /// codUnknown is 59, the highest value. The list runs from 0 to 59 without gaps, so every
        /// int in that range maps to a named member and anything outside it does not.
        /// </summary>
        codUnknown = 59,
    }
    
    /// <summary>
    /// The wclClientState constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2FB32CCF-933F-4FD6-8B9F-60A679F0DC21")]
    public enum wclClientStateX {
        
        /// <summary>
        /// States run from 0 to 3 with csDisconnected as 0, so a default-initialized
        /// wclClientStateX reads as disconnected. wclOBEXStateX uses the same four numbers but is a
        /// distinct type, so comparing the two needs an explicit cast.
        /// </summary>
        csDisconnected = 0,
        
        csConnecting = 1,
        
        csConnected = 2,
        
        csDisconnecting = 3,
    }
    
    /// <summary>
    /// The wclClientTransport constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F399EDA6-4A42-46AB-8F7E-E6708A07B2C7")]
    public enum wclClientTransportX {
        
        /// <summary>
        /// The numbering differs from wclTransportX: ctBluetooth is 0 while trBluetooth is 1. A
        /// plain cast from wclClientTransportX to wclTransportX turns ctBluetooth into
        /// trActiveSync, ctIrDA (1) into trBluetooth and ctSerial (2) into trIrDA, so convert by
        /// name.
        /// </summary>
        ctBluetooth = 0,
        
        ctIrDA = 1,
        
        ctSerial = 2,
    }
    
    /// <summary>
    /// The wclClientXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B1856830-C0BD-4406-8F56-340D81656611")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("wcl.IwclClientXEvents\0\0")]
    public class wclClientXClass : IwclClientX, wclClientX, IwclClientXEvents_Event {
        
        /// <summary>
        /// Buffer is a ref System.Array, so C# accepts only a variable declared as System.Array
        /// here. A byte[] held in a byte[] variable must be assigned to a System.Array variable
        /// before the call. The int result is passed straight back, and this declaration gives it
        /// no fixed meaning.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int Write([System.Runtime.InteropServices.InAttribute()] ref System.Array Buffer);
        
        /// <summary>
        /// Connect returns an int while Disconnect returns nothing. The connect path can hand a
        /// status straight back to the caller; anything Disconnect reports must arrive another way,
        /// such as an exception or one of the events below.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int Connect();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern void Disconnect();
        
        /// <summary>
        /// These events are extern. Adding a handler hooks a sink to the COM object through the
        /// connection point of IwclClientXEvents, the source interface named in
        /// ComSourceInterfaces, and handlers must match the declared delegate types.
        /// </summary>
        public virtual extern event IwclClientXEvents_OnDataEventHandler OnData;
        public virtual extern event IwclClientXEvents_OnConnectEventHandler OnConnect;
        public virtual extern event IwclClientXEvents_OnDisconnectEventHandler OnDisconnect;
    }
    
    /// <summary>
    /// The wclErrors constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E1D61E20-98FB-4288-A640-7729F49C8873")]
    public enum wclErrorsX {
        
        /// <summary>
        /// WCL_E_SUCCESS is 0 and is also the default of the type. Every other member is nonzero,
        /// so a test against zero separates success from any failure code declared here.
        /// </summary>
        WCL_E_SUCCESS = 0,
        
        WCL_E_OUT_OF_RESOURCE = 1,
        
        WCL_E_INTERNAL = 2,
        
        WCL_E_NOT_IMPLEMENTED = 3,
        
        WCL_E_FEATURE_NOT_SUPPORTED = 4,
        
        WCL_E_INVALID_ARGUMENT = 5,
        
        /// <summary>
        /// Codes are grouped in bands with unused numbers between them, such as 6 to 9 just before
        /// this member. An int from a gap still casts to wclErrorsX, but Enum.IsDefined returns
        /// false for it and ToString prints the bare number.
        /// </summary>
        WCL_E_API_LOADED = 10,
        
        WCL_E_API_EXISTS = 11,
        
        WCL_E_API_NOT_LOADED = 12,
        
        WCL_E_TRANSPORT_NOT_AVAILABLE = 13,
        
        WCL_E_BLUETOOTH_API_NOT_AVAILABLE = 14,
        
        /// <summary>
        /// The discovery band holds only 20 and 21, and the pairing band that follows holds only 30
        /// to 33. A switch over these members needs a default branch to handle the gap numbers.
        /// </summary>
        WCL_E_DISCOVERY_NOT_STARTED = 20,
        
        WCL_E_DISCOVERY_ACTIVE = 21,
        
        WCL_E_ALREADY_PAIRED = 30,
        
        WCL_E_AUTHENTICATION_FAILED = 31,
        
        WCL_E_CANCELLED_BY_USER = 32,
        
        WCL_E_ACCESS_DENIED = 33,
        
        WCL_E_NOT_CONNECTED = 40,
        
        WCL_E_CONNECTION_ACTIVE = 41,
        
        WCL_E_CONNECTION_EXISTS = 42,
        
        WCL_E_TIMEOUT = 43,
        
        WCL_E_SERVICE_NOT_FOUND = 44,
        
        WCL_E_UNABLE_CONNECT = 45,
        
        WCL_E_CONNECTION_REJECTED = 46,
        
        WCL_E_CONNECTION_TERMINATED = 47,
        
        /// <summary>
        /// The OBEX members run from 100 to 137 without gaps and then jump to WCL_E_OBEX_UNKNOWN at
        /// 199. A range test of 100 to 199 catches every member with OBEX in its name, while a test
        /// that stops at 137 misses 199.
        /// </summary>
        WCL_E_OBEX_ACTIVE = 100,
        
        WCL_E_OBEX_OPERATION_IN_PROGRESS = 101,
        
        WCL_E_OBEX_NOT_ACTIVE = 102,
        
        WCL_E_OBEX_NO_CONTENT = 103,
        
        WCL_E_OBEX_OPERATION_NOT_ACTIVE = 104,
        
        WCL_E_OBEX_RESET_CONTENT = 105,
        
        WCL_E_OBEX_NON_AUTHORITATIVE = 106,
        
        WCL_E_OBEX_PARTIAL_CONTENT = 107,
        
        WCL_E_OBEX_MULTIPLE_CHOISES = 108,
        
        WCL_E_OBEX_MOVED_PERMANENTLY = 109,
        
        WCL_E_OBEX_MOVED_TEMPORARY = 110,
        
        WCL_E_OBEX_SEE_OTHER = 111,
        
        WCL_E_OBEX_NOT_MODIFIED = 112,
        
        WCL_E_OBEX_USE_PROXY = 113,
        
        WCL_E_OBEX_BAD_REQUEST = 114,
        
        WCL_E_OBEX_UNAUTHORIZED = 115,
        
        WCL_E_OBEX_PAYMENT_REQUIRED = 116,
        
        WCL_E_OBEX_FORBIDDEN = 117,
        
        WCL_E_OBEX_NOT_FOUND = 118,
        
        WCL_E_OBEX_METHOD_NOT_ALLOWED = 119,
        
        WCL_E_OBEX_NOT_ACCEPTABLE = 120,
        
        WCL_E_OBEX_PROXY_AUTHENTICATION_REQUIRED = 121,
        
        WCL_E_OBEX_REQUEST_TIME_OUT = 122,
        
        WCL_E_OBEX_CONFLICT = 123,
        
        WCL_E_OBEX_GONE = 124,
        
        WCL_E_OBEX_LENGTH_REQUIRED = 125,
        
        WCL_E_OBEX_PRECONDITION_FAILED = 126,
        
        WCL_E_OBEX_REQUIESTED_ENTITY_TOO_LARGE = 127,
        
        WCL_E_OBEX_REQUEST_URL_TOO_LARGE = 128,
        
        WCL_E_OBEX_UNSUPPORTED_MEDIA_TYPE = 129,
        
        WCL_E_OBEX_INTERNAL_SERVER_ERROR = 130,
        
        WCL_E_OBEX_NOT_IMPLEMENTED = 131,
        
        WCL_E_OBEX_BAD_GATEWAY = 132,
        
        WCL_E_OBEX_SERVICES_UNAVAILABLE = 133,
        
        WCL_E_OBEX_GATEWAY_TIME_OUT = 134,
        
        WCL_E_OBEX_HTTP_VERSION_NOT_SUPPORTED = 135,
        
        WCL_E_OBEX_DATABASE_FULL = 136,
        
        WCL_E_OBEX_DATABASE_LOCKED = 137,
        
        WCL_E_OBEX_UNKNOWN = 199,
        
        /// <summary>
        /// From here on, each band starts at a multiple of 100: 200, 300, 400, 500, 600 and 700.
        /// Integer division by 100 gives the band. For example, 402 / 100 is 4, the band shared by
        /// 400 to 404.
        /// </summary>
        WCL_E_AUTHENTICATOR_ACTIVE = 200,
        
        WCL_E_AUTH_UNABLE_REGISTER_CALLBACK = 201,
        
        WCL_E_USB_MONITOR_ACTIVE = 300,
        
        WCL_E_PROXIMITY_SENDER_ACTIVE = 400,
        
        WCL_E_PROXIMITY_SENDER_RUNNING = 401,
        
        WCL_E_PROXIMITY_INVALID_SEND_RADIO = 402,
        
        WCL_E_PROXIMITY_INVALID_DISCOVERY_RADIO = 403,
        
        WCL_E_PROXIMITY_FILE_UNAVAILABLE = 404,
        
        WCL_E_GSM_ERROR_EXECUTE_AT_COMMAND = 500,
        
        WCL_E_GSM_UNKNOWN_AT_RESULT = 501,
        
        WCL_E_GSM_OPERATION_IN_PROGRESS = 502,
        
        WCL_E_WIFI_MANAGER_ACTIVE = 600,
        
        WCL_E_WIFI_MANAGER_NOT_ACTIVE = 601,
        
        WCL_E_WIFI_MANAGER_EXISTS = 602,
        
        WCL_E_WIFI_MANAGER_NOT_FOUND = 603,
        
        WCL_E_WIFI_NO_DATA = 604,
        
        WCL_E_WIFI_UNABLE_SET_CALLBACK = 605,
        
        /// <summary>
        /// WCL_E_MONITORING_ACTIVE is 700, the largest value. The underlying type is the default
        /// int, so any code from the COM side fits in the enum even when no member names it.
        /// </summary>
        WCL_E_MONITORING_ACTIVE = 700,
    }
    
    /// <summary>
    /// The wclFTPClientXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("31635A33-3613-4471-821B-5C2E8081BA05")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("wcl.IwclFTPClientXEvents\0\0")]
    public class wclFTPClientXClass : IwclFTPClientX, wclFTPClientX, IwclFTPClientXEvents_Event {
        
        /// <summary>
        /// ObjectName and MIME cross as BSTRs because of UnmanagedType.BStr. Stream is a ref
        /// System.Array, as in wclClientXClass.Write, so callers need a variable of that exact
        /// type. MIME has DefaultParameterValue but no Optional attribute, so C# callers still have
        /// to pass it explicitly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int Put([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ObjectName, [System.Runtime.InteropServices.InAttribute()] ref System.Array Stream, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute("")] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string MIME);
        
        /// <summary>
        /// All of this class's operations return an int except Disconnect, which is void. Callers
        /// therefore get a status back from every call but Disconnect.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int Terminate();
        
        /// <summary>
        /// The DispIds 201, 202, 206, 207, 208 and 216 match those of the members with the same
        /// names on wclOPPClientXClass. Late-bound code that uses these numbers reaches the
        /// same-named member on either class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int CloseOBEXSession();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int OpenOBEXSession();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern void Disconnect();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        public virtual extern int Connect();
        
        /// <summary>
        /// From 217 on, the two client classes part ways. Here 217 is Delete and 219 is Get, while
        /// on wclOPPClientXClass 217 is Get, so a DispId copied from one class to the other calls a
        /// different member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        public virtual extern int Delete([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ObjectName);
        
        /// <summary>
        /// Dir takes no arguments and returns only an int, so its signature carries no listing
        /// back. Among the declared events is OnOBEXDirComplete, whose name pairs with this method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        public virtual extern int Dir();
        
        /// <summary>
        /// Get has only input parameters, so no object content can come back through its signature.
        /// As with Put, MIME is a BSTR with a default-value attribute that C# does not treat as
        /// optional.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        public virtual extern int Get([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ObjectName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute("")] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string MIME);
        
        /// <summary>
        /// MakeDir and SetPath each take a single BSTR ObjectName, and the int result is all the
        /// call itself returns. Each has an event whose name pairs with it: OnOBEXMakeDirComplete
        /// and OnOBEXSetPathComplete.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        public virtual extern int MakeDir([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ObjectName);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        public virtual extern int SetPath([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ObjectName);
        
        /// <summary>
        /// There are eleven events, all hooked through IwclFTPClientXEvents. Six pair by name with
        /// the Put, Delete, Dir, Get, MakeDir and SetPath methods. The rest are OnOBEXProgress plus
        /// the OBEX and plain Connect and Disconnect pairs.
        /// </summary>
        public virtual extern event IwclFTPClientXEvents_OnOBEXProgressEventHandler OnOBEXProgress;
        public virtual extern event IwclFTPClientXEvents_OnOBEXPutCompleteEventHandler OnOBEXPutComplete;
        public virtual extern event IwclFTPClientXEvents_OnOBEXDisconnectEventHandler OnOBEXDisconnect;
        public virtual extern event IwclFTPClientXEvents_OnOBEXConnectEventHandler OnOBEXConnect;
        public virtual extern event IwclFTPClientXEvents_OnConnectEventHandler OnConnect;
        public virtual extern event IwclFTPClientXEvents_OnDisconnectEventHandler OnDisconnect;
        public virtual extern event IwclFTPClientXEvents_OnOBEXDeleteCompleteEventHandler OnOBEXDeleteComplete;
        public virtual extern event IwclFTPClientXEvents_OnOBEXDirCompleteEventHandler OnOBEXDirComplete;
        public virtual extern event IwclFTPClientXEvents_OnOBEXGetCompleteEventHandler OnOBEXGetComplete;
        public virtual extern event IwclFTPClientXEvents_OnOBEXMakeDirCompleteEventHandler OnOBEXMakeDirComplete;
        public virtual extern event IwclFTPClientXEvents_OnOBEXSetPathCompleteEventHandler OnOBEXSetPathComplete;
    }
    
    /// <summary>
    /// The wclFileSystemObjectPermission constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("10891638-EFD2-4596-B19D-CF90DD7688D5")]
    public enum wclFileSystemObjectPermissionX {
        
        /// <summary>
        /// Permissions are numbered 0 to 4 in sequence, not as bit flags. opWrite (1) OR opDelete
        /// (2) gives 3, which is opCreate, so ORing two members silently names a third one rather
        /// than both.
        /// </summary>
        opRead = 0,
        
        opWrite = 1,
        
        opDelete = 2,
        
        opCreate = 3,
        
        opExecute = 4,
    }
    
    /// <summary>
    /// The wclFileSystemObjectType constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("DEC28785-EB09-43C6-BF52-1447B34E79E0")]
    public enum wclFileSystemObjectTypeX {
        
        /// <summary>
        /// otFile is 0, so an unassigned value of this type reads as a file rather than a folder.
        /// </summary>
        otFile = 0,
        
        otFolder = 1,
    }
    
    /// <summary>
    /// The wclFileSystemObjectXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B7BA9598-1527-4AB8-9B5B-22BDD270E362")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class wclFileSystemObjectXClass : IwclFileSystemObjectX, wclFileSystemObjectX {
        
        /// <summary>
        /// CheckPermission answers for a single permission and returns a bool. Because the
        /// permission values are not flags, testing several permissions takes one call each.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern bool CheckPermission([System.Runtime.InteropServices.InAttribute()] wclFileSystemObjectPermissionX Permission);
        
        /// <summary>
        /// AddPermission and RemovePermission take one enum value and return void, so they do not
        /// report whether the set changed. CheckPermission can confirm the result afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern void AddPermission([System.Runtime.InteropServices.InAttribute()] wclFileSystemObjectPermissionX Permission);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern void RemovePermission([System.Runtime.InteropServices.InAttribute()] wclFileSystemObjectPermissionX Permission);
    }
    
    /// <summary>
    /// The wclFileSystemObjectsXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("129CC54F-6D94-4C6F-9B07-F4A020AAD7F5")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class wclFileSystemObjectsXClass : IwclFileSystemObjectsX, wclFileSystemObjectsX {
        
        /// <summary>
        /// FileSystemObject is passed as an interface pointer. wclFileSystemObjectXClass implements
        /// wclFileSystemObjectX, so an instance created from that class can be passed here
        /// directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] wclFileSystemObjectX FileSystemObject);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern void Clear();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern void Delete([System.Runtime.InteropServices.InAttribute()] int Index);
    }
    
    /// <summary>
    /// The wclIrDADevicesXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F8BF9F8D-FED2-4F34-97D8-37A601528FD4")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class wclIrDADevicesXClass : IwclIrDADevicesX, wclIrDADevicesX {
        
        /// <summary>
        /// Add follows the same interface-pointer marshaling as the other collections. Device must
        /// be an object that the COM side can take as wclIrDADeviceX.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] wclIrDADeviceX Device);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern void Clear();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern void Delete([System.Runtime.InteropServices.InAttribute()] int Index);
    }
    
    /// <summary>
    /// The wclIrDADiscoveryXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("73320BD7-4969-4A74-90C5-83ABEB1B3AC9")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("wcl.IwclIrDADiscoveryXEvents\0\0")]
    public class wclIrDADiscoveryXClass : IwclIrDADiscoveryX, wclIrDADiscoveryX, IwclIrDADiscoveryXEvents_Event {
        
        /// <summary>
        /// Discovery and Terminate both return an int, and neither signature carries device data
        /// back. The class also declares OnStarted and OnComplete, which are hooked through
        /// IwclIrDADiscoveryXEvents.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int Discovery();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int Terminate();
        
        public virtual extern event IwclIrDADiscoveryXEvents_OnCompleteEventHandler OnComplete;
        public virtual extern event IwclIrDADiscoveryXEvents_OnStartedEventHandler OnStarted;
    }
    
    /// <summary>
    /// The wclOBEXOperation constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7FDC5D7C-9CA2-453F-AAFD-7BB2F2099A38")]
    public enum wclOBEXOperationX {
        
        /// <summary>
        /// ooNone is 0, so an operation field that was never set reads as ooNone. The remaining
        /// values, 1 to 9, follow without gaps.
        /// </summary>
        ooNone = 0,
        
        ooOpenSession = 1,
        
        ooCloseSession = 2,
        
        ooPut = 3,
        
        ooGet = 4,
        
        ooDelete = 5,
        
        ooSetPath = 6,
        
        ooMakeDir = 7,
        
        ooDir = 8,
        
        ooTerminate = 9,
    }
    
    /// <summary>
    /// The wclOBEXState constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("6DB75FC8-0B07-4119-920E-888973FF51D1")]
    public enum wclOBEXStateX {
        
        /// <summary>
        /// osDisconnected is 0, so a default wclOBEXStateX reads as disconnected. The four values
        /// mirror wclClientStateX by number but need a cast to compare across the two types.
        /// </summary>
        osDisconnected = 0,
        
        osConnecting = 1,
        
        osConnected = 2,
        
        osDisconnecting = 3,
    }
    
    /// <summary>
    /// The wclOPPClientXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("25050695-5A53-4692-B49B-8FA4E14627A5")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("wcl.IwclOPPClientXEvents\0\0")]
    public class wclOPPClientXClass : IwclOPPClientX, wclOPPClientX, IwclOPPClientXEvents_Event {
        
        /// <summary>
        /// Put has the same signature and DispId as wclFTPClientXClass.Put, so a call written
        /// against one also compiles against the other. Stream again needs a variable typed
        /// System.Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int Put([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ObjectName, [System.Runtime.InteropServices.InAttribute()] ref System.Array Stream, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute("")] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string MIME);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int Terminate();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int CloseOBEXSession();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int OpenOBEXSession();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern void Disconnect();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        public virtual extern int Connect();
        
        /// <summary>
        /// Here DispId 217 is Get, while on wclFTPClientXClass 217 is Delete and Get is 219. The
        /// Get signatures match, taking ObjectName and then MIME.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        public virtual extern int Get([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ObjectName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute("")] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string MIME);
        
        /// <summary>
        /// There are seven events, hooked through IwclOPPClientXEvents. This class has no Delete,
        /// Dir, MakeDir or SetPath methods, and it declares none of the completion events whose
        /// names pair with them.
        /// </summary>
        public virtual extern event IwclOPPClientXEvents_OnOBEXProgressEventHandler OnOBEXProgress;
        public virtual extern event IwclOPPClientXEvents_OnOBEXPutCompleteEventHandler OnOBEXPutComplete;
        public virtual extern event IwclOPPClientXEvents_OnOBEXDisconnectEventHandler OnOBEXDisconnect;
        public virtual extern event IwclOPPClientXEvents_OnOBEXConnectEventHandler OnOBEXConnect;
        public virtual extern event IwclOPPClientXEvents_OnConnectEventHandler OnConnect;
        public virtual extern event IwclOPPClientXEvents_OnDisconnectEventHandler OnDisconnect;
        public virtual extern event IwclOPPClientXEvents_OnOBEXGetCompleteEventHandler OnOBEXGetComplete;
    }
    
    /// <summary>
    /// The wclParity constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("85BA902C-8A70-4F59-82DE-386974B88770")]
    public enum wclParityX {
        
        /// <summary>
        /// paNone is 0, so an unset parity reads as paNone. The values run to paSpace at 4 without
        /// gaps.
        /// </summary>
        paNone = 0,
        
        paOdd = 1,
        
        paEven = 2,
        
        paMark = 3,
        
        paSpace = 4,
    }
    
    /// <summary>
    /// The wclSerialDevicesXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("D2E7ADE9-4B26-4741-8606-8D36E57E2AE7")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class wclSerialDevicesXClass : IwclSerialDevicesX, wclSerialDevicesX {
        
        /// <summary>
        /// Add takes Device as an interface pointer typed wclSerialDeviceX. Clear and Delete keep
        /// the 202 and 203 DispIds shared by all the collection classes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] wclSerialDeviceX Device);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern void Clear();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern void Delete([System.Runtime.InteropServices.InAttribute()] int Index);
    }
    
    /// <summary>
    /// The wclSerialDiscoveryXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A4F699F4-0CD2-47DD-8218-90007849DBD1")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("wcl.IwclSerialDiscoveryXEvents\0\0")]
    public class wclSerialDiscoveryXClass : IwclSerialDiscoveryX, wclSerialDiscoveryX, IwclSerialDiscoveryXEvents_Event {
        
        /// <summary>
        /// Devices is marked In and Out and passed by ref as an interface pointer. The caller
        /// supplies a variable typed wclSerialDevicesX, which may already hold a
        /// wclSerialDevicesXClass, and the callee can place a different reference in it on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int EnumDevices([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref wclSerialDevicesX Devices);
        
        /// <summary>
        /// StartMonitoring returns an int but StopMonitoring returns nothing. The events OnStarted
        /// and OnStopped are declared alongside them, so the two directions differ in what their
        /// signatures report.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int StartMonitoring();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern void StopMonitoring();
        
        /// <summary>
        /// The four events are hooked through IwclSerialDiscoveryXEvents, the source interface
        /// named on this class.
        /// </summary>
        public virtual extern event IwclSerialDiscoveryXEvents_OnStartedEventHandler OnStarted;
        public virtual extern event IwclSerialDiscoveryXEvents_OnStoppedEventHandler OnStopped;
        public virtual extern event IwclSerialDiscoveryXEvents_OnDeviceFoundEventHandler OnDeviceFound;
        public virtual extern event IwclSerialDiscoveryXEvents_OnDeviceLostEventHandler OnDeviceLost;
    }
    
    /// <summary>
    /// The wclStopBits constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("979FFD8E-54C0-4AF5-9A35-E9FE97038F9B")]
    public enum wclStopBitsX {
        
        /// <summary>
        /// The numbers are positions, not the digits in the names: sb1 is 0, sb15 is 1 and sb2 is
        /// 2. So (int)wclStopBitsX.sb1 gives 0, and code that needs the digits must map by name.
        /// </summary>
        sb1 = 0,
        
        sb15 = 1,
        
        sb2 = 2,
    }
    
    /// <summary>
    /// The wclTransport constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B136CAE4-8B3D-4069-B6CE-968120D9773F")]
    public enum wclTransportX {
        
        /// <summary>
        /// trActiveSync takes 0, so an unset wclTransportX reads as trActiveSync. The names shared
        /// with wclClientTransportX sit one or two numbers higher here.
        /// </summary>
        trActiveSync = 0,
        
        trBluetooth = 1,
        
        trIrDA = 2,
        
        trSerial = 3,
        
        trUSB = 4,
        
        trWiFi = 5,
    }
    
    /// <summary>
    /// The wclVirtualCOMPortXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("BD5F2FA1-A8D2-40A9-939A-4ABA59B53930")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("wcl.IwclVirtualCOMPortXEvents\0\0")]
    public class wclVirtualCOMPortXClass : IwclVirtualCOMPortX, wclVirtualCOMPortX, IwclVirtualCOMPortXEvents_Event {
        
        /// <summary>
        /// Open returns an int while Close is void, which matches the Connect and Disconnect pair
        /// on the client classes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int Open();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern void Close();
    }
    
    /// <summary>
    /// The wclWiFiAuthAlgorithm constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("0FD19035-8F4E-40FC-82E7-5265E0C08826")]
    public enum wclWiFiAuthAlgorithmX {
        
        /// <summary>
        /// aaOpen is 0 and therefore the default. Values run to aaOther at 7 without gaps, and like
        /// the other enums here they are ordinals, not flags.
        /// </summary>
        aaOpen = 0,
        
        aaSharedKey = 1,
        
        aaWpa = 2,
        
        aaWpaPsk = 3,
        
        aaWpaNone = 4,
        
        aaRsna = 5,
        
        aaRsnaPsk = 6,
        
        aaOther = 7,
    }
    
    /// <summary>
    /// The wclWiFiBssListXClass coclass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("556A2123-B540-4714-A91B-3E6CAE209952")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class wclWiFiBssListXClass : IwclWiFiBssListX, wclWiFiBssListX {
        
        /// <summary>
        /// Bss is passed as an interface pointer typed wclWiFiBssX. Clear and Delete follow with
        /// the shared 202 and 203 DispIds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] wclWiFiBssX Bss);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern void Clear();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern void Delete([System.Runtime.InteropServices.InAttribute()] int Index);
    }
    
    /// <summary>
    /// The wclWiFiBssType constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7F7B7890-D417-4C23-A3DE-E865ADA472EC")]
    public enum wclWiFiBssTypeX {
        
        /// <summary>
        /// btAny is 2, a value of its own and not the OR of btInfrastructure (0) and btIndependent
        /// (1), whose OR is 1. A bitwise test against btAny does not match the other two.
        /// </summary>
        btInfrastructure = 0,
        
        btIndependent = 1,
        
        btAny = 2,
    }
    
    /// <summary>
    /// The wclWiFiCipherAlgorithm constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2B15ECC6-78A2-4646-A234-5FBA51DD8D38")]
    public enum wclWiFiCipherAlgorithmX {
        
        /// <summary>
        /// caNone is 0, the default. caWep40, caWep104 and caWep are three separate values (1, 4
        /// and 6), so a comparison with one of them does not match the others.
        /// </summary>
        caNone = 0,
        
        caWep40 = 1,
        
        caTkip = 2,
        
        caCcmp = 3,
        
        caWep104 = 4,
        
        caUseGroup = 5,
        
        caWep = 6,
        
        caOther = 7,
    }
    
    /// <summary>
    /// The wclWiFiConnectionFlag constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("63BBAF11-C303-4F8C-9D02-4E7CBFACED70")]
    public enum wclWiFiConnectionFlagX {
        
        /// <summary>
        /// Values run from 0 to 4 in sequence, not as bits. cfHiddenNetwork (1) OR cfAdhocJoinOnly
        /// (2) equals 3, which is cfIgnorePrivacyBit, so ORing two members yields a third member's
        /// value.
        /// </summary>
        cfNone = 0,
        
        cfHiddenNetwork = 1,
        
        cfAdhocJoinOnly = 2,
        
        cfIgnorePrivacyBit = 3,
        
        cfEapolPassthrough = 4,
    }
    
    /// <summary>
    /// The wclWiFiConnectionMode constants.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("0572C768-DC00-435E-B034-E18AFD59B9CC")]
    public enum wclWiFiConnectionModeX {
        
        /// <summary>
        /// cmProfile is 0 and therefore the default, while cmInvalid is 5. An unassigned
        /// wclWiFiConnectionModeX reads as cmProfile, not cmInvalid.
        /// </summary>
        cmProfile = 0,
        
        cmTemporaryProfile = 1,
        
        cmDiscoverySecure = 2,
        
        cmDiscoveryUnsecure = 3,
        
        cmAuto = 4,
        
        cmInvalid = 5,
    }
}

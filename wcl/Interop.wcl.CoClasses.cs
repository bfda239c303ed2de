/*
 * Declares the managed names the program uses to create and type the component's COM objects. Each
 * attributed interface pairs the Guid of a default interface with a coclass. Applying `new` to
 * such an interface builds the coclass instance, and the variable then exposes the default
 * interface's members. Interfaces that also inherit an Events_Event interface let callers attach
 * handlers on that same variable. The empty interfaces at the end carry no COM attributes and
 * serve only as parameter types.
 */
namespace wcl
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interfaces: each carries the Guid of its default interface and names its coclass,
    /// so code can type variables with the short name (the program's Bluetooth globals do).
    /// </summary>
    [ComImport, Guid("032A8D75-C089-473C-81A2-C3BFB1EDA608"), CoClass(typeof(wclAPIXClass))]
    public interface wclAPIX : IwclAPIX, IwclAPIXEvents_Event
    {
    }
    
    /// <summary>
    /// Its only base is the device interface, with no events interface, so a variable of this type
    /// offers the device's members but no events to subscribe to.
    /// </summary>
    [ComImport, Guid("9D2B83FF-E377-4DB9-A20C-2E9DD40A0E77"), CoClass(typeof(wclBluetoothDeviceXClass))]
    public interface wclBluetoothDeviceX : IwclBluetoothDeviceX
    {
    }
    
    /// <summary>
    /// `new wclBluetoothDevicesX()` creates a wclBluetoothDevicesXClass instance, and casting a COM
    /// object to this type queries it for the Guid given here, so that Guid must be the IID of the
    /// default interface.
    /// </summary>
    [ComImport, Guid("4F2118D5-FC6F-4ECD-9714-37DD207E0357"), CoClass(typeof(wclBluetoothDevicesXClass))]
    public interface wclBluetoothDevicesX : IwclBluetoothDevicesX
    {
    }
    
    /// <summary>
    /// Besides the discovery members, this also inherits the discovery events interface, so code
    /// holding this type can add and remove OnDiscoveryStarted and OnDiscoveryComplete handlers
    /// directly.
    /// </summary>
    [ComImport, Guid("B47A1015-088B-4940-972E-AD4D9D555506"), CoClass(typeof(wclBluetoothDiscoveryXClass))]
    public interface wclBluetoothDiscoveryX : IwclBluetoothDiscoveryX, IwclBluetoothDiscoveryXEvents_Event
    {
    }
    
    [ComImport, Guid("9700B1B9-D6CC-421D-92B9-02C43665582A"), CoClass(typeof(wclBluetoothRadioXClass))]
    public interface wclBluetoothRadioX : IwclBluetoothRadioX
    {
    }
    
    [ComImport, Guid("0991ADA2-9EF9-492E-9671-9BD066B64705"), CoClass(typeof(wclBluetoothRadiosXClass))]
    public interface wclBluetoothRadiosX : IwclBluetoothRadiosX
    {
    }
    
    [ComImport, Guid("B19A178F-B431-48C4-950B-E524FF49BF0C"), CoClass(typeof(wclBluetoothServicesXClass))]
    public interface wclBluetoothServicesX : IwclBluetoothServicesX
    {
    }
    
    /// <summary>
    /// Like the discovery type, this joins its member interface with its events interface, so
    /// connect, disconnect and data handlers attach to the same variable that drives the client.
    /// </summary>
    [ComImport, Guid("7A5A5FDB-91DF-4DF0-B505-CBAC00B390B9"), CoClass(typeof(wclClientXClass))]
    public interface wclClientX : IwclClientX, IwclClientXEvents_Event
    {
    }
    
    [ComImport, Guid("7BF76BBB-60FF-4918-8F2B-80900B48CBBF"), CoClass(typeof(wclFTPClientXClass))]
    public interface wclFTPClientX : IwclFTPClientX, IwclFTPClientXEvents_Event
    {
    }
    
    [ComImport, Guid("C11F974D-458F-49ED-9B83-F8A95C9593B5"), CoClass(typeof(wclFileSystemObjectXClass))]
    public interface wclFileSystemObjectX : IwclFileSystemObjectX
    {
    }
    
    [ComImport, Guid("EB2EC2F6-0054-4520-91FF-E5D46E8C3A33"), CoClass(typeof(wclFileSystemObjectsXClass))]
    public interface wclFileSystemObjectsX : IwclFileSystemObjectsX
    {
    }
    
    [ComImport, Guid("3DA96908-78A6-44F4-80DA-96D58410C900"), CoClass(typeof(wclIrDADevicesXClass))]
    public interface wclIrDADevicesX : IwclIrDADevicesX
    {
    }
    
    [ComImport, Guid("FAF46224-6B2C-4B92-AB50-960DCD0B502C"), CoClass(typeof(wclIrDADiscoveryXClass))]
    public interface wclIrDADiscoveryX : IwclIrDADiscoveryX, IwclIrDADiscoveryXEvents_Event
    {
    }
    
    [ComImport, Guid("E253F736-69BB-469B-95F3-4D988B73AE54"), CoClass(typeof(wclOPPClientXClass))]
    public interface wclOPPClientX : IwclOPPClientX, IwclOPPClientXEvents_Event
    {
    }
    
    [ComImport, Guid("C39EF003-159E-4A64-A182-4E1A7BF2550D"), CoClass(typeof(wclSerialDevicesXClass))]
    public interface wclSerialDevicesX : IwclSerialDevicesX
    {
    }
    
    [ComImport, Guid("13175CE1-8433-4709-BA83-5DAE7BF5A0A9"), CoClass(typeof(wclSerialDiscoveryXClass))]
    public interface wclSerialDiscoveryX : IwclSerialDiscoveryX, IwclSerialDiscoveryXEvents_Event
    {
    }
    
    /// <summary>
    /// The virtual COM port type likewise takes in its events interface, while the list and
    /// collection types nearby, such as the serial devices type, have none.
    /// </summary>
    [ComImport, Guid("86DC72A4-8F12-4793-8520-9FA2413656BC"), CoClass(typeof(wclVirtualCOMPortXClass))]
    public interface wclVirtualCOMPortX : IwclVirtualCOMPortX, IwclVirtualCOMPortXEvents_Event
    {
    }
    
    [ComImport, Guid("17265C4E-25C4-465D-9932-E38B9889CADB"), CoClass(typeof(wclWiFiBssListXClass))]
    public interface wclWiFiBssListX : IwclWiFiBssListX
    {
    }
    
    [ComImport, Guid("50BA9CE2-DE50-4DE1-BB90-C0133B7999F9"), CoClass(typeof(wclWiFiInterfaceXClass))]
    public interface wclWiFiInterfaceX : IwclWiFiInterfaceX
    {
    }
    
    [ComImport, Guid("A2CECBDB-07AB-4E33-8D58-9075B5CF9C08"), CoClass(typeof(wclWiFiInterfacesXClass))]
    public interface wclWiFiInterfacesX : IwclWiFiInterfacesX
    {
    }
    
    [ComImport, Guid("CD2D4901-65F6-4F64-A806-CCC1D7DB5A4B"), CoClass(typeof(wclWiFiManagerXClass))]
    public interface wclWiFiManagerX : IwclWiFiManagerX, IwclWiFiManagerXEvents_Event
    {
    }
    
    [ComImport, Guid("B0D088F0-04F2-4D8E-ADF6-9F5267AFFF28"), CoClass(typeof(wclWiFiNetworksXClass))]
    public interface wclWiFiNetworksX : IwclWiFiNetworksX
    {
    }
    
    /// <summary>
    /// The project's files only pass these objects along (as parameters of the interfaces above)
    /// and call none of their members, so they are declared without any.
    /// </summary>
    public interface wclBluetoothServiceX
    {
    }
    
    /// <summary>
    /// Unlike the attributed interfaces above, this has no ComImport, Guid or CoClass, so `new`
    /// cannot be applied to it and it offers nothing to call.
    /// </summary>
    public interface wclIrDADeviceX
    {
    }
    
    public interface wclSerialDeviceX
    {
    }
    
    public interface wclWiFiBssX
    {
    }
    
    public interface wclWiFiNetworkX
    {
    }
    
    public interface wclWiFiConnectionAttributesX
    {
    }
}

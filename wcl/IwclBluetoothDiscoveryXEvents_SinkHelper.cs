/*
 * Receives the discovery event calls for one advised sink and forwards each one to its stored
 * delegate only when that delegate is set.
 */
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;


namespace wcl
{
    /// <summary>
    /// No class interface is generated, so COM sees only the implemented event interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IwclBluetoothDiscoveryXEvents_SinkHelper : IwclBluetoothDiscoveryXEvents
    {
        public IwclBluetoothDiscoveryXEvents_OnDiscoveryCompleteEventHandler m_OnDiscoveryCompleteDelegate;
        public IwclBluetoothDiscoveryXEvents_OnDiscoveryStartedEventHandler m_OnDiscoveryStartedDelegate;
        /// <summary>
        /// Cookie returned by Advise, kept so the provider can Unadvise exactly this sink.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// A null delegate means this helper was advised for the other event, so the call does
        /// nothing.
        /// </summary>
        public void OnDiscoveryComplete(wclBluetoothRadioX radio, wclBluetoothDevicesX devices)
        {
            if (m_OnDiscoveryCompleteDelegate != null) {
                m_OnDiscoveryCompleteDelegate(radio, devices);
            }
        }

        public void OnDiscoveryStarted(wclBluetoothRadioX radio)
        {
            if (m_OnDiscoveryStartedDelegate != null) {
                m_OnDiscoveryStartedDelegate(radio);
            }
        }

        internal IwclBluetoothDiscoveryXEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnDiscoveryCompleteDelegate = null;
            m_OnDiscoveryStartedDelegate = null;
        }
    }
}

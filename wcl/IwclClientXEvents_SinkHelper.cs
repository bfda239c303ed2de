/*
 * Receives IwclClientXEvents calls from the COM object and forwards each to the matching delegate
 * field, ignoring the call when that field is null. The event provider creates one helper per
 * added handler, sets just one delegate on it and stores the Advise cookie so the helper can later
 * be unadvised.
 */
namespace wcl
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IwclClientXEvents_SinkHelper : IwclClientXEvents
    {
        public IwclClientXEvents_OnDataEventHandler m_OnDataDelegate;
        public IwclClientXEvents_OnConnectEventHandler m_OnConnectDelegate;
        public IwclClientXEvents_OnDisconnectEventHandler m_OnDisconnectDelegate;
        /// <summary>
        /// Zero until the provider stores the cookie returned by Advise.
        /// </summary>
        public int m_dwCookie;

        public void OnData(object buffer)
        {
            if (m_OnDataDelegate != null)
            {
                m_OnDataDelegate(buffer);
                return;
            }
        }

        public void OnConnect(int error)
        {
            if (m_OnConnectDelegate != null)
            {
                m_OnConnectDelegate(error);
                return;
            }
        }

        public void OnDisconnect()
        {
            if (m_OnDisconnectDelegate != null)
            {
                m_OnDisconnectDelegate();
                return;
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly creates helpers; every field starts empty.
        /// </summary>
        internal IwclClientXEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnDataDelegate = null;
            m_OnConnectDelegate = null;
            m_OnDisconnectDelegate = null;
        }
    }
}

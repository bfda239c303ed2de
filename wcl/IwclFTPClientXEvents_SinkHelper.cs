/*
 * Receives the FTP client's COM events and forwards each one to the matching public delegate
 * field, passing the arguments through unchanged. Each event method checks only its own field, so
 * an event whose delegate is null is dropped without error. The cookie field holds the value
 * needed to disconnect this sink later.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated, so COM clients reach this
    /// object only through the events interface it implements; FHidden keeps the type out of
    /// type-library browsers.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]

    public sealed class IwclFTPClientXEvents_SinkHelper : IwclFTPClientXEvents
    {
        /// <summary>
        /// The delegate fields are public so that code outside the class can set them directly
        /// after creating the helper; any field left null disables that event on this instance.
        /// </summary>
        public IwclFTPClientXEvents_OnOBEXProgressEventHandler m_OnOBEXProgressDelegate;
        public IwclFTPClientXEvents_OnOBEXPutCompleteEventHandler m_OnOBEXPutCompleteDelegate;
        public IwclFTPClientXEvents_OnOBEXDisconnectEventHandler m_OnOBEXDisconnectDelegate;
        public IwclFTPClientXEvents_OnOBEXConnectEventHandler m_OnOBEXConnectDelegate;
        public IwclFTPClientXEvents_OnConnectEventHandler m_OnConnectDelegate;
        public IwclFTPClientXEvents_OnDisconnectEventHandler m_OnDisconnectDelegate;
        public IwclFTPClientXEvents_OnOBEXDeleteCompleteEventHandler m_OnOBEXDeleteCompleteDelegate;
        public IwclFTPClientXEvents_OnOBEXDirCompleteEventHandler m_OnOBEXDirCompleteDelegate;
        public IwclFTPClientXEvents_OnOBEXGetCompleteEventHandler m_OnOBEXGetCompleteDelegate;
        public IwclFTPClientXEvents_OnOBEXMakeDirCompleteEventHandler m_OnOBEXMakeDirCompleteDelegate;
        public IwclFTPClientXEvents_OnOBEXSetPathCompleteEventHandler m_OnOBEXSetPathCompleteDelegate;
        /// <summary>
        /// Holds the connection-point cookie; it stays 0 until someone stores the value returned by
        /// Advise, and that value is what Unadvise needs.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Progress and Total are passed on as raw values; no ratio or percentage is computed here,
        /// so the handler must divide them itself.
        /// </summary>
        public void OnOBEXProgress(int Progress, int Total)
        {
            if (this.m_OnOBEXProgressDelegate != null)
            {
                this.m_OnOBEXProgressDelegate(Progress, Total);
            }
        }

        public void OnOBEXPutComplete(int ErrorCode)
        {
            if (this.m_OnOBEXPutCompleteDelegate != null)
            {
                this.m_OnOBEXPutCompleteDelegate(ErrorCode);
            }
        }

        public void OnOBEXDisconnect()
        {
            if (this.m_OnOBEXDisconnectDelegate != null)
            {
                this.m_OnOBEXDisconnectDelegate();
            }
        }

        public void OnOBEXConnect(int ErrorCode)
        {
            if (this.m_OnOBEXConnectDelegate != null)
            {
                this.m_OnOBEXConnectDelegate(ErrorCode);
            }
        }

        public void OnConnect(int ErrorCode)
        {
            if (this.m_OnConnectDelegate != null)
            {
                this.m_OnConnectDelegate(ErrorCode);
            }
        }

        public void OnDisconnect()
        {
            if (this.m_OnDisconnectDelegate != null)
            {
                this.m_OnDisconnectDelegate();
            }
        }

        public void OnOBEXDeleteComplete(int ErrorCode)
        {
            if (this.m_OnOBEXDeleteCompleteDelegate != null)
            {
                this.m_OnOBEXDeleteCompleteDelegate(ErrorCode);
            }
        }

        /// <summary>
        /// The Objects collection is handed to the delegate as received, not copied.
        /// </summary>
        public void OnOBEXDirComplete(wclFileSystemObjectsX Objects, int ErrorCode)
        {
            if (this.m_OnOBEXDirCompleteDelegate != null)
            {
                this.m_OnOBEXDirCompleteDelegate(Objects, ErrorCode);
            }
        }

        /// <summary>
        /// Stream is typed as object, so the handler has to cast it to whatever stream type it
        /// expects.
        /// </summary>
        public void OnOBEXGetComplete(int ErrorCode, object Stream)
        {
            if (this.m_OnOBEXGetCompleteDelegate != null)
            {
                this.m_OnOBEXGetCompleteDelegate(ErrorCode, Stream);
            }
        }

        public void OnOBEXMakeDirComplete(int ErrorCode)
        {
            if (this.m_OnOBEXMakeDirCompleteDelegate != null)
            {
                this.m_OnOBEXMakeDirCompleteDelegate(ErrorCode);
            }
        }

        public void OnOBEXSetPathComplete(int ErrorCode)
        {
            if (this.m_OnOBEXSetPathCompleteDelegate != null)
            {
                this.m_OnOBEXSetPathCompleteDelegate(ErrorCode);
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create sinks. The explicit assignments match
        /// the field defaults; a cookie of 0 marks a sink that has not been advised yet.
        /// </summary>
        internal IwclFTPClientXEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnOBEXProgressDelegate = null;
            this.m_OnOBEXPutCompleteDelegate = null;
            this.m_OnOBEXDisconnectDelegate = null;
            this.m_OnOBEXConnectDelegate = null;
            this.m_OnConnectDelegate = null;
            this.m_OnDisconnectDelegate = null;
            this.m_OnOBEXDeleteCompleteDelegate = null;
            this.m_OnOBEXDirCompleteDelegate = null;
            this.m_OnOBEXGetCompleteDelegate = null;
            this.m_OnOBEXMakeDirCompleteDelegate = null;
            this.m_OnOBEXSetPathCompleteDelegate = null;
        }
    }
}

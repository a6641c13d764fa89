/*
 * Bridges a COM connection point to .NET events. Each handler added for Click or OnCreate gets its
 * own sink helper object, and that sink is advised on a single connection point. The connection
 * point is fetched lazily from the container passed to the constructor. Both events share the
 * connection point and the list of sink helpers, and every access to them is serialized by locking
 * on this instance. Removing the last sink, or calling Dispose, releases the connection point and
 * clears both fields, so the next add starts again through Init.
 */
namespace WfrcLib
{
    using System.Runtime.InteropServices;

    internal sealed partial class DWfrcEvents_EventProvider : DWfrcEvents_Event, System.IDisposable
    {
        #region Fields

        /// <summary>
        /// Holds one sink helper per added handler across both events; it is null until Init runs,
        /// and null again after the last sink is removed or Dispose runs.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// A null value means not connected; each add checks it to decide whether Init must run
        /// first.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        #endregion

        #region DWfrcEvents_Event Members

        /// <summary>
        /// A fresh sink is created on every call, so adding the same delegate twice advises twice
        /// and needs two removals.
        /// </summary>
        public void add_Click(DWfrcEvents_ClickEventHandler handler)
        {
            DWfrcEvents_SinkHelper sinkHelper;
            int cookie;
            bool lockTaken = false;

            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                    Init();
                sinkHelper = new DWfrcEvents_SinkHelper();

                // Advise returns a cookie that identifies this sink; it is kept on the helper
                // because Unadvise needs it when the handler is removed or the provider is
                // disposed.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                    System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes only the first sink whose Click delegate equals the handler; nothing happens if
        /// none matches or nothing was ever added.
        /// </summary>
        public void remove_Click(DWfrcEvents_ClickEventHandler handler)
        {
            int i;
            int mycount;
            DWfrcEvents_SinkHelper sinkHelper;
            bool lockTaken = false;

            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    mycount = m_aEventSinkHelpers.Count;
                    for (i = 0; i < mycount; ++i)
                    {
                        sinkHelper = (DWfrcEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (sinkHelper.m_ClickDelegate != null && sinkHelper.m_ClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // mycount was taken before RemoveAt, so a value of 1 means the list is
                            // now empty; with one Click and one OnCreate sink, removing Click sees
                            // 2 and keeps the connection point.
                            if (mycount <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                    System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Works like add_Click but fills the OnCreate delegate, so both kinds of sink sit in the
        /// same list on the same connection point.
        /// </summary>
        public void add_OnCreate(DWfrcEvents_OnCreateEventHandler handler)
        {
            DWfrcEvents_SinkHelper sinkHelper;
            int cookie;
            bool lockTaken = false;

            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                    Init();
                sinkHelper = new DWfrcEvents_SinkHelper();

                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnCreateDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                    System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Mirrors remove_Click, matching on the OnCreate delegate instead; sinks added for Click
        /// are skipped because their OnCreate delegate is null.
        /// </summary>
        public void remove_OnCreate(DWfrcEvents_OnCreateEventHandler handler)
        {
            int i;
            int mycount;
            DWfrcEvents_SinkHelper sinkHelper;
            bool lockTaken = false;

            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    mycount = m_aEventSinkHelpers.Count;
                    for (i = 0; i < mycount; ++i)
                    {
                        sinkHelper = (DWfrcEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (sinkHelper.m_OnCreateDelegate != null && sinkHelper.m_OnCreateDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (mycount <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                    System.Threading.Monitor.Exit(this);
            }
        }

        #endregion

        #region Methods

        /// <summary>
        /// The argument must be castable to IConnectionPointContainer or this cast throws; no
        /// connection is made until the first add.
        /// </summary>
        public DWfrcEvents_EventProvider(object connectionPointContainer)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)connectionPointContainer;
        }

        /// <summary>
        /// Looks up the connection point for the event interface identified by the fixed GUID and
        /// starts an empty sink list; it is only called while the caller holds the lock.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = null;
            System.Guid tmp2 = new System.Guid(new byte[] {(byte)0x52, (byte)0x04, (byte)0xe8, (byte)0xfd, (byte)0x4c, 
                (byte)0x75, (byte)0xd3, (byte)0x11, (byte)0xbf, (byte)0x87, (byte)0x00, (byte)0x90, (byte)0xfe, (byte)0x02, 
                (byte)0xf7, (byte)0x20});

            m_ConnectionPointContainer.FindConnectionPoint(ref tmp2, out tmp);
            m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint)tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        #endregion

        #region IDisposable Members

        /// <summary>
        /// Unadvises every remaining sink with its stored cookie before releasing the connection
        /// point; a second call, or a call when nothing was added, skips that block.
        /// </summary>
        public void Dispose()
        {
            bool lockTaken = false;

            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint != null)
                {
                    foreach (DWfrcEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                if (lockTaken)
                    System.Threading.Monitor.Exit(this);
            }
            System.GC.SuppressFinalize(this);
        }

        #endregion
    }
}

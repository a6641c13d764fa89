/*
 * Connects a COM object's outgoing event interface to .NET delegates for Click and OnCreate. The
 * constructor keeps the object as a connection point container. When no connection point is held,
 * an add call looks one up, then registers a new sink helper with Advise and stores it with its
 * cookie in a shared list. A remove call Unadvises the first sink with an equal delegate; once the
 * last sink goes, the connection point is released and the state resets to null, so the next add
 * runs Init again. Every add and remove locks on the instance.
 */
namespace Wfr2016c
{
    using System;
    using System.Collections;
    
    
    internal sealed partial class WfrEvent_EventProvider : WfrEvent_Event, IDisposable
    {
        
        /// <summary>
        /// Assigned only by the constructor; Init relies on it to find the connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// One sink helper per successful add, in add order; null before the first add and again
        /// after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means there is no live subscription; the add methods test this field, not the list,
        /// to decide whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        
        /// <summary>
        /// Runs under the instance lock only when no connection point is held; it finds the
        /// connection point for a fixed interface id and starts an empty sink list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pConnectionPoint = null;
            System.Guid tmp = new System.Guid(new byte[] {
                        133,
                        31,
                        106,
                        84,
                        34,
                        116,
                        86,
                        78,
                        138,
                        228,
                        10,
                        240,
                        142,
                        62,
                        14,
                        170});
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pConnectionPoint);
            this.m_ConnectionPoint = ((System.Runtime.InteropServices.ComTypes.IConnectionPoint)(pConnectionPoint));
            this.m_aEventSinkHelpers = new ArrayList();
        }

                public void add_Click(WfrEvent_ClickEventHandler Handler)
        {
            // The lockTaken form lets the finally block exit the monitor only when the lock was
            // actually acquired.
            bool lockTaken = false;
            try {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                // Each add creates its own sink, so adding one handler twice gives two Advise
                // registrations and two list entries, and each remove drops only one of them.
                WfrEvent_SinkHelper sh = new WfrEvent_SinkHelper();
                int Cookie = 0;
                System.Object tmp = sh;
                int tmp2;
                // Advise runs before the sink is stored, so if it throws the list is unchanged;
                // the cookie is kept on the sink so remove can Unadvise exactly this registration.
                this.m_ConnectionPoint.Advise(tmp, out tmp2);
                Cookie = tmp2;
                sh.m_dwCookie = Cookie;
                sh.m_ClickDelegate = Handler;
                this.m_aEventSinkHelpers.Add(sh);
            }
            finally {
                if (lockTaken) System.Threading.Monitor.Exit(this);
            }
        }
        
                public void remove_Click(WfrEvent_ClickEventHandler Handler)
        {
            bool lockTaken = false;
            try {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // A null list means nothing is subscribed, so the call does nothing; a handler
                // with no match also changes nothing.
                if ((this.m_aEventSinkHelpers != null))
                {
                    WfrEvent_SinkHelper sh = null;
                    int i = 0;
                    int n = this.m_aEventSinkHelpers.Count;
                    for (; (i < n); i = (i + 1))
                    {
                        sh = ((WfrEvent_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        // Sinks added for the other event have a null Click field and are skipped;
                        // Equals lets a new delegate to the same target and method still match.
                        if (((sh.m_ClickDelegate != null) 
                                    && sh.m_ClickDelegate.Equals(Handler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sh.m_dwCookie);
                            // n is the count taken before RemoveAt, so n <= 1 means this was the
                            // last sink: for example, with one sink n is 1, the list is now empty
                            // and the shared connection point is released.
                            if ((n <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stopping here is required because RemoveAt shifts later indices and
                            // leaves n stale.
                            break;
                        }
                    }
                }
            }
            finally {
                if (lockTaken) System.Threading.Monitor.Exit(this);
            }
        }
        
                /// <summary>
                /// Same steps as add_Click, but stores the delegate in the OnCreate field; both
                /// events share one connection point and one list.
                /// </summary>
                public void add_OnCreate(WfrEvent_OnCreateEventHandler Handler)
        {
            bool lockTaken = false;
            try {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                WfrEvent_SinkHelper sh = new WfrEvent_SinkHelper();
                int Cookie = 0;
                System.Object tmp = sh;
                int tmp2;
                this.m_ConnectionPoint.Advise(tmp, out tmp2);
                Cookie = tmp2;
                sh.m_dwCookie = Cookie;
                sh.m_OnCreateDelegate = Handler;
                this.m_aEventSinkHelpers.Add(sh);
            }
            finally {
                if (lockTaken) System.Threading.Monitor.Exit(this);
            }
        }
        
                public void remove_OnCreate(WfrEvent_OnCreateEventHandler Handler)
        {
            bool lockTaken = false;
            try {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    WfrEvent_SinkHelper sh = null;
                    int i = 0;
                    int n = this.m_aEventSinkHelpers.Count;
                    for (; (i < n); i = (i + 1))
                    {
                        sh = ((WfrEvent_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sh.m_OnCreateDelegate != null) 
                                    && sh.m_OnCreateDelegate.Equals(Handler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sh.m_dwCookie);
                            // n counts sinks of both events, so the connection point is released
                            // only when no Click or OnCreate sink remains.
                            if ((n <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                if (lockTaken) System.Threading.Monitor.Exit(this);
            }
        }
        
        public WfrEvent_EventProvider(object obj)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(obj));
        }
        
        /// <summary>
        /// Calls the non-public instance Finalize method, found by reflection, directly, then
        /// suppresses finalization so the collector does not run it a second time.
        /// </summary>
        public void Dispose()
        {
            typeof(WfrEvent_EventProvider).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}

/*
 * Receives the control's Click and OnCreate calls through DWfrcEvents and forwards each to a Raise
 * method on the owning AxWfrc, passing that wrapper as sender.
 */
namespace AxWfrcLib
{
    // Hook the DWfrcEvents events from within the ActiveX control container class.
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxWfrcEventMulticaster : WfrcLib.DWfrcEvents
    {
        /// <summary>
        /// Set only in the constructor; a null parent fails on the first event.
        /// </summary>
        private AxWfrcLib.AxWfrc parent;
        public AxWfrcEventMulticaster(AxWfrcLib.AxWfrc parent)
        {
            this.parent = parent;
        }
        public virtual void Click(int ncode, string info)
        {
            AxWfrcLib.DWfrcEvents_ClickEvent e = new AxWfrcLib.DWfrcEvents_ClickEvent(ncode, info);
            parent.RaiseOnClickEvent(parent, e);
        }
        public virtual void OnCreate()
        {
            // OnCreate carries no data, so an empty EventArgs is passed.
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnCreate(parent, e);
        }
    }
}

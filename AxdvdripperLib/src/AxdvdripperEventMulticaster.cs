/*
 * Forwards each callback of the dvdripperLib._DdvdripperEvents interface to the matching Raise
 * method on the Axdvdripper given at construction, with that object as sender; Ripping and Playing
 * wrap their position in argument classes, and completions send empty EventArgs.
 */
using System;
using System.Runtime.InteropServices;

namespace AxdvdripperLib
{
    /// <summary>
    /// With ClassInterfaceType.None, COM sees only the implemented event interface and no generated
    /// class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxdvdripperEventMulticaster : dvdripperLib._DdvdripperEvents
    {
        private Axdvdripper parent;

        public AxdvdripperEventMulticaster(Axdvdripper parent)
        {
            this.parent = parent;
        }

        public virtual void RipCompleted()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnRipCompleted(parent, e);
        }

        public virtual void Ripping(double iPos)
        {
            _DdvdripperEvents_RippingEvent e = new _DdvdripperEvents_RippingEvent(iPos);
            parent.RaiseOnRipping(parent, e);
        }

        public virtual void PreviewCompleted()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnPreviewCompleted(parent, e);
        }

        public virtual void Playing(double iPos)
        {
            _DdvdripperEvents_PlayingEvent e = new _DdvdripperEvents_PlayingEvent(iPos);
            parent.RaiseOnPlaying(parent, e);
        }
    }
}

/*
 * Signature for handlers that receive a sender and a Ripping position argument.
 */
namespace AxdvdripperLib
{
    public delegate void _DdvdripperEvents_RippingEventHandler(object sender, _DdvdripperEvents_RippingEvent e);
}

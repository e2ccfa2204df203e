/*
 * Signature for handlers that receive a sender and a Playing position argument.
 */
namespace AxdvdripperLib
{
    public delegate void _DdvdripperEvents_PlayingEventHandler(object sender, _DdvdripperEvents_PlayingEvent e);
}

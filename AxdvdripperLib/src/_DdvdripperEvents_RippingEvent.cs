/*
 * Holds the position passed with a Ripping callback, as an event argument.
 */
namespace AxdvdripperLib
{
    public class _DdvdripperEvents_RippingEvent
    {
        public double iPos;

        public _DdvdripperEvents_RippingEvent(double iPos)
        {
            this.iPos = iPos;
        }
    }
}

/*
 * Holds the position passed with a Playing callback, as an event argument.
 */
namespace AxdvdripperLib
{
    public class _DdvdripperEvents_PlayingEvent
    {
        public double iPos;

        public _DdvdripperEvents_PlayingEvent(double iPos)
        {
            this.iPos = iPos;
        }
    }
}

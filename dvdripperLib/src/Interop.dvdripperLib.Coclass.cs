/*
 * Declares the .NET side of the engine's COM types: a coclass interface that joins the method
 * interface with an event interface, that event interface, the four events and 52 properties of
 * dvdripperClass, and the provider that implements the events. Subscribing through the event
 * interface runs the provider's explicit add accessor, which hands the handler to its add_ method;
 * removing takes the matching remove_ path. The provider's Finalize method unadvises every sink
 * left in its list and releases the connection point under a lock. Because dvdripper carries
 * ComImport and CoClass, C# code can write new dvdripper() to create a dvdripperClass.
 */
#pragma warning disable 0465
namespace dvdripperLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: the engine's methods and properties with its events.
    /// </summary>
    [ComImport]
    [Guid("40F252BC-B791-45C1-8273-4EFE8C2B740F")]
    [CoClass(typeof(dvdripperClass))]
    public interface dvdripper : _Ddvdripper, _DdvdripperEvents_Event
    {
    }

    /// <summary>
    /// The engine's events as .NET events; the provider joins each handler to a connection point sink.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(_DdvdripperEvents), typeof(_DdvdripperEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _DdvdripperEvents_Event
    {
        /// <summary>
        /// These are the events Axdvdripper's constructor subscribes to after its cast.
        /// ComEventInterface names _DdvdripperEvents as the COM source interface and
        /// _DdvdripperEvents_EventProvider as the class that implements these events.
        /// ComVisible(false) keeps the interface out of what COM sees, and FHidden marks it hidden
        /// in the type library.
        /// </summary>
        event _DdvdripperEvents_RipCompletedEventHandler RipCompleted;

        event _DdvdripperEvents_RippingEventHandler Ripping;

        event _DdvdripperEvents_PreviewCompletedEventHandler PreviewCompleted;

        event _DdvdripperEvents_PlayingEventHandler Playing;
    }

    public partial class dvdripperClass
    {
        // Events
        public virtual extern event _DdvdripperEvents_RipCompletedEventHandler RipCompleted;

        /// <summary>
        /// Like the properties below, the events are extern with no bodies written here. They have
        /// the same names and handler types as the four events of _DdvdripperEvents_Event.
        /// </summary>
        public virtual extern event _DdvdripperEvents_RippingEventHandler Ripping;

        public virtual extern event _DdvdripperEvents_PreviewCompletedEventHandler PreviewCompleted;

        public virtual extern event _DdvdripperEvents_PlayingEventHandler Playing;

        // Properties
        [System.Runtime.InteropServices.DispId(200)]
        public virtual extern short Language { get; set; }

        /// <summary>
        /// Each property here carries a DispId, the number IDispatch calls use to name it. The
        /// numbers run from 200 for Language to 251 for RMProfile, one per property in declaration
        /// order, with none repeated. They must match the engine's type library, so adding a
        /// property must not renumber the ones after it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        public virtual extern short SubTitle { get; set; }

        [System.Runtime.InteropServices.DispId(202)]
        public virtual extern MYOUTPUT OutputType { get; set; }

        [System.Runtime.InteropServices.DispId(203)]
        public virtual extern bool UseDeinterlace { get; set; }

        [System.Runtime.InteropServices.DispId(204)]
        public virtual extern int FLVAudioBitrate { get; set; }

        [System.Runtime.InteropServices.DispId(205)]
        public virtual extern short FLVAudioChannels { get; set; }

        [System.Runtime.InteropServices.DispId(206)]
        public virtual extern int FLVAudioSampleRate { get; set; }

        [System.Runtime.InteropServices.DispId(207)]
        public virtual extern int FLVVideoBitrate { get; set; }

        [System.Runtime.InteropServices.DispId(208)]
        public virtual extern short FLVHeight { get; set; }

        [System.Runtime.InteropServices.DispId(209)]
        public virtual extern short FLVWidth { get; set; }

        [System.Runtime.InteropServices.DispId(210)]
        public virtual extern short FLVFrameRate { get; set; }

        [System.Runtime.InteropServices.DispId(211)]
        public virtual extern short MP4Width { get; set; }

        [System.Runtime.InteropServices.DispId(212)]
        public virtual extern short MP4Height { get; set; }

        [System.Runtime.InteropServices.DispId(213)]
        public virtual extern int MP4VideoBitrate { get; set; }

        [System.Runtime.InteropServices.DispId(214)]
        public virtual extern int MP4AudioBitrate { get; set; }

        [System.Runtime.InteropServices.DispId(215)]
        public virtual extern short MP4Framerate { get; set; }

        [System.Runtime.InteropServices.DispId(216)]
        public virtual extern short MP4AudioChannels { get; set; }

        [System.Runtime.InteropServices.DispId(217)]
        public virtual extern int MP4AudioSampleRate { get; set; }

        [System.Runtime.InteropServices.DispId(218)]
        public virtual extern short MP4Codec { get; set; }

        [System.Runtime.InteropServices.DispId(219)]
        public virtual extern string MP4Title { get; set; }

        [System.Runtime.InteropServices.DispId(220)]
        public virtual extern string MP4Author { get; set; }

        [System.Runtime.InteropServices.DispId(221)]
        public virtual extern string MP4Comment { get; set; }

        [System.Runtime.InteropServices.DispId(222)]
        public virtual extern string MP4Copyright { get; set; }

        [System.Runtime.InteropServices.DispId(223)]
        public virtual extern string MP4Album { get; set; }

        /// <summary>
        /// MPEGFrameRate and AVIFrameRate are double while the FLV and MP4 frame rates are short.
        /// Axdvdripper declares the same types, which is what lets its pass-through properties
        /// compile without casts.
        /// </summary>
        [System.Runtime.InteropServices.DispId(224)]
        public virtual extern double MPEGFrameRate { get; set; }

        [System.Runtime.InteropServices.DispId(225)]
        public virtual extern int MPEGAudioSampleRate { get; set; }

        [System.Runtime.InteropServices.DispId(226)]
        public virtual extern int MPEGAudioBitrate { get; set; }

        [System.Runtime.InteropServices.DispId(227)]
        public virtual extern short MPEGAudioChannels { get; set; }

        [System.Runtime.InteropServices.DispId(228)]
        public virtual extern int MPEGVideoBitrate { get; set; }

        [System.Runtime.InteropServices.DispId(229)]
        public virtual extern short MPEGWidth { get; set; }

        [System.Runtime.InteropServices.DispId(230)]
        public virtual extern short MPEGHeight { get; set; }

        [System.Runtime.InteropServices.DispId(231)]
        public virtual extern double AVIFrameRate { get; set; }

        [System.Runtime.InteropServices.DispId(232)]
        public virtual extern short AVIWidth { get; set; }

        [System.Runtime.InteropServices.DispId(233)]
        public virtual extern short AVIHeight { get; set; }

        [System.Runtime.InteropServices.DispId(234)]
        public virtual extern bool UseAudioCompressor { get; set; }

        [System.Runtime.InteropServices.DispId(235)]
        public virtual extern bool UseVideoCompressor { get; set; }

        [System.Runtime.InteropServices.DispId(236)]
        public virtual extern short AudioCompressor { get; set; }

        [System.Runtime.InteropServices.DispId(237)]
        public virtual extern short VideoCompressor { get; set; }

        [System.Runtime.InteropServices.DispId(238)]
        public virtual extern short Video3GPVideoCodec { get; set; }

        [System.Runtime.InteropServices.DispId(239)]
        public virtual extern short Video3GPAudioCodec { get; set; }

        [System.Runtime.InteropServices.DispId(240)]
        public virtual extern int Video3GPVideoBitrate { get; set; }

        [System.Runtime.InteropServices.DispId(241)]
        public virtual extern int Video3GPAudioSampleRate { get; set; }

        [System.Runtime.InteropServices.DispId(242)]
        public virtual extern short Video3GPHeight { get; set; }

        [System.Runtime.InteropServices.DispId(243)]
        public virtual extern short Video3GPWidth { get; set; }

        [System.Runtime.InteropServices.DispId(244)]
        public virtual extern int MP3BitRate { get; set; }

        [System.Runtime.InteropServices.DispId(245)]
        public virtual extern int MP3SampleRate { get; set; }

        [System.Runtime.InteropServices.DispId(246)]
        public virtual extern short WaveBitsPerSample { get; set; }

        [System.Runtime.InteropServices.DispId(247)]
        public virtual extern short WaveChannels { get; set; }

        [System.Runtime.InteropServices.DispId(248)]
        public virtual extern int WaveSamplesPerSec { get; set; }

        [System.Runtime.InteropServices.DispId(249)]
        public virtual extern short WMVProfile { get; set; }

        [System.Runtime.InteropServices.DispId(250)]
        public virtual extern string WMVCustomFileName { get; set; }

        [System.Runtime.InteropServices.DispId(251)]
        public virtual extern short RMProfile { get; set; }
    }

    internal sealed partial class _DdvdripperEvents_EventProvider
    {
        /// <summary>
        /// Each event is implemented explicitly, so it is reachable only through a
        /// _DdvdripperEvents_Event reference, as in Axdvdripper's constructor. Its add and remove
        /// accessors do nothing but pass the delegate to the matching add_ and remove_ methods.
        /// </summary>
        event _DdvdripperEvents_RipCompletedEventHandler _DdvdripperEvents_Event.RipCompleted
        {
            add { add_RipCompleted(value); }
            remove { remove_RipCompleted(value); }
        }

        event _DdvdripperEvents_RippingEventHandler _DdvdripperEvents_Event.Ripping
        {
            add { add_Ripping(value); }
            remove { remove_Ripping(value); }
        }

        event _DdvdripperEvents_PreviewCompletedEventHandler _DdvdripperEvents_Event.PreviewCompleted
        {
            add { add_PreviewCompleted(value); }
            remove { remove_PreviewCompleted(value); }
        }

        event _DdvdripperEvents_PlayingEventHandler _DdvdripperEvents_Event.Playing
        {
            add { add_Playing(value); }
            remove { remove_Playing(value); }
        }

        /// <summary>
        /// Unadvises every sink that remains and releases the connection point.
        /// </summary>
        public void Finalize()
        {
            // The monitor on the provider is held for the whole teardown and released in finally.
            // While the sink list is walked and cleared, another thread that locks the same object
            // has to wait.
            System.Threading.Monitor.Enter(this);
            try
            {
                // When the connection point is already null there is nothing to undo, so a second
                // call does nothing. This check is why both fields are cleared at the end.
                if (m_ConnectionPoint != null)
                {
                    foreach (_DdvdripperEvents_SinkHelper tmpSink in m_aEventSinkHelpers)
                    {
                        // Each sink is unadvised by the cookie it was registered with. This has to
                        // happen before the release below, since Unadvise is a call on the
                        // connection point itself.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
                    }
                    // ReleaseComObject drops the wrapper's reference to the connection point. The
                    // field is nulled right after, so no later call goes through the released
                    // object.
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                // Runs whether or not the body threw. An exception in the body is dropped by the
                // empty catch, and the lock is still released here.
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}

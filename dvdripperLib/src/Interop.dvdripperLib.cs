/*
 * Declares a managed binding to a COM control that is reached only through IDispatch, along with
 * the code that turns the control's outgoing calls into .NET delegate calls. Callers use
 * _Ddvdripper to invoke methods by DispId and to set encoder properties. For notifications,
 * _DdvdripperEvents_EventProvider wraps the control's connection-point container and does no COM
 * work until the first subscription. That subscription finds the connection point. Each add then
 * creates its own _DdvdripperEvents_SinkHelper, advises it, and records it in a list. Removing the
 * last recorded sink releases the connection point, so the next add sets everything up again.
 */
#pragma warning disable 1591

namespace dvdripperLib
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System;
    
    
    /// <summary>
    /// Dispatch-only interface (InterfaceIsIDispatch, flagged dispatchable). The runtime resolves
    /// every call through IDispatch by the DispId on each member, not by vtable slot. The DispIds
    /// must therefore match the control's type library, while the order of members here has no
    /// effect. The gaps in the numbering are harmless.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("40F252BC-B791-45C1-8273-4EFE8C2B740F")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    public interface _Ddvdripper
    {
        /// <summary>
        /// -552 is the standard dispatch id that OLE controls use for their about box, so it sits
        /// outside the positive range used by the other members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// The title goes in as a BSTR and the chosen path comes back as a BSTR. The control's
        /// string is returned unchanged, with no check on this side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string BrowseFolder(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string strTitle);
        
        /// <summary>
        /// The control's flag is marshaled as a VARIANT_BOOL and surfaces as a plain bool. A false
        /// result throws nothing, so the caller has to check the return value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetDVDPath(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string strDVDPath);
        
        /// <summary>
        /// The start and end times are doubles despite the i prefix, so fractional values reach the
        /// control unchanged. The short status is the only value this call returns directly.
        /// Position and completion are reported separately by the Ripping and RipCompleted members
        /// of _DdvdripperEvents.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short StartRip(
                    double iStartTime, 
                    double iEndTime, 
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string strOutputFile);
        
        /// <summary>
        /// Takes and returns nothing, so a caller cannot tell from this call whether anything was
        /// running.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Stop();
        
        /// <summary>
        /// Takes the same double time pair as StartRip but no output path. Its companions on the
        /// events interface are Playing, which carries a double position, and PreviewCompleted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short Preview(double iStartTime, double iEndTime);
        
        /// <summary>
        /// The count is a 16-bit short, the same width as SetTitle's argument. Any title index
        /// below this count can therefore be passed straight back without conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short GetTitleCount();
        
        /// <summary>
        /// The count and the per-index calls that follow share one short index space. A loop from 0
        /// to count - 1 feeds GetWMVProfileName and WMVProfileIsAudioOnly directly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short GetWMVProfileCount();
        
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetWMVProfileName(short iIndex);
        
        /// <summary>
        /// Takes the same profile index as GetWMVProfileName and answers with a VARIANT_BOOL
        /// marshaled to bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool WMVProfileIsAudioOnly(short iIndex);
        
        /// <summary>
        /// Maps a profile name back into the same short index space. That index can then be stored
        /// in the WMVProfile property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short FindWMVProfile(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string strProfileName);
        
        /// <summary>
        /// Takes a double position, the same type reported by the Ripping and Playing events.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(89)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetPos(double iPos);
        
        /// <summary>
        /// Has no arguments and no result. Its effect can only be seen from here through
        /// GetRMProfilesCount and GetRMProfileName.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(93)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void LoadRmProfiles();
        
        [System.Runtime.InteropServices.DispIdAttribute(94)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetRMProfileName(short iIndex);
        
        /// <summary>
        /// Returns a short count that bounds the index given to GetRMProfileName and stored in
        /// RMProfile.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(95)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short GetRMProfilesCount();
        
        /// <summary>
        /// Returns the audio compressor count. Its indexes are the values accepted by
        /// GetAudioCompressorName and the AudioCompressor property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(97)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short GetAudioCompressorCount();
        
        [System.Runtime.InteropServices.DispIdAttribute(98)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetAudioCompressorName(short iIndexAudioComp);
        
        /// <summary>
        /// Works like the audio pair above, but for video: indexes below this count go to
        /// GetVideoCompressorName and VideoCompressor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short GetVideoCompressorCount();
        
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetVideoCompressorName(short iIndexVideoComp);
        
        /// <summary>
        /// The result arrives as a VARIANT_BOOL. No exception signals a false result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(112)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool ReadTitlesInfo();
        
        /// <summary>
        /// Each language index below this count is a valid argument to GetLanguagesName. The same
        /// short type is used by the Language property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short GetLanguagesCount();
        
        [System.Runtime.InteropServices.DispIdAttribute(114)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetLanguagesName(short iLangIndex);
        
        /// <summary>
        /// Each subtitle index below this count goes to GetSubTitleName. The same short type is
        /// used by the SubTitle property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(115)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short GetSubTitleCount();
        
        [System.Runtime.InteropServices.DispIdAttribute(116)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetSubTitleName(short iSubTitleIndex);
        
        /// <summary>
        /// Takes a short title index and returns a double. The interface gives no unit for that
        /// double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(117)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        double SetTitle(short iTitle);
        
        /// <summary>
        /// The flag is passed as a VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(118)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetVideoWinPopUp(bool bValue);
        
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetVideoWinCaption(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string strCaption);
        
        /// <summary>
        /// The owner window is passed as a 32-bit int rather than an IntPtr, so callers must
        /// convert their handle value to int before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetVideoWinOwner(int nOwnerWnd);
        
        /// <summary>
        /// Takes four ints, given in the order left, top, width, height.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(121)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetVideoWndPos(int iLeft, int iTop, int iWidth, int iHeight);
        
        [System.Runtime.InteropServices.DispIdAttribute(122)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetVideoWinStyle(short iStyle);
        
        /// <summary>
        /// Returns a short status that callers have to inspect themselves, because a failing value
        /// is not turned into an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(123)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short InitControl();
        
        /// <summary>
        /// Works like SetDVDPath, with a BSTR path in and a bool flag out.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(124)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetDVDImagePath(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string strDVDImagePath);
        
        // Settings read by the next InitControl, Preview and StartRip.
        [System.Runtime.InteropServices.DispIdAttribute(200)]
        short Language { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(201)]
        short SubTitle { get; set; }

        /// <summary>
        /// The enum's underlying type is int, so the property travels as a 32-bit integer. Values 0
        /// to 21 match the MYOUTPUT members, but nothing on this side rejects other integers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        MYOUTPUT OutputType { get; set; }

        /// <summary>
        /// Marshaled as a VARIANT_BOOL like every other bool on this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        bool UseDeinterlace { get; set; }

        /// <summary>
        /// The FLV settings mix int and short: bitrates and the sample rate are int, while
        /// channels, height, width and frame rate are short. The frame rate therefore cannot hold a
        /// fractional value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        int FLVAudioBitrate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(205)]
        short FLVAudioChannels { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int FLVAudioSampleRate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int FLVVideoBitrate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(208)]
        short FLVHeight { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(209)]
        short FLVWidth { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(210)]
        short FLVFrameRate { get; set; }

        /// <summary>
        /// MP4 dimensions, frame rate, channels and codec are short. Bitrates and the sample rate
        /// are int, so values above 32767 fit only in the int members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        short MP4Width { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(212)]
        short MP4Height { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int MP4VideoBitrate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(214)]
        int MP4AudioBitrate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(215)]
        short MP4Framerate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(216)]
        short MP4AudioChannels { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(217)]
        int MP4AudioSampleRate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(218)]
        short MP4Codec { get; set; }

        /// <summary>
        /// The MP4 text members are strings with no MarshalAs attribute. On a dispatch interface
        /// they travel as BSTRs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        string MP4Title { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(220)]
        string MP4Author { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(221)]
        string MP4Comment { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(222)]
        string MP4Copyright { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(223)]
        string MP4Album { get; set; }

        /// <summary>
        /// Unlike the FLV and MP4 frame rates, the MPEG frame rate is a double, so fractional rates
        /// can be expressed here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        double MPEGFrameRate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(225)]
        int MPEGAudioSampleRate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(226)]
        int MPEGAudioBitrate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(227)]
        short MPEGAudioChannels { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(228)]
        int MPEGVideoBitrate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(229)]
        short MPEGWidth { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(230)]
        short MPEGHeight { get; set; }

        /// <summary>
        /// The AVI frame rate is also a double, while the AVI width and height stay short.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(231)]
        double AVIFrameRate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(232)]
        short AVIWidth { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(233)]
        short AVIHeight { get; set; }

        /// <summary>
        /// The two Use flags sit beside the compressor index properties, which share the short
        /// index space of GetAudioCompressorName and GetVideoCompressorName.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(234)]
        bool UseAudioCompressor { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(235)]
        bool UseVideoCompressor { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(236)]
        short AudioCompressor { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(237)]
        short VideoCompressor { get; set; }

        /// <summary>
        /// The 3GP codecs and dimensions are short. The bitrate and sample rate are int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(238)]
        short Video3GPVideoCodec { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(239)]
        short Video3GPAudioCodec { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(240)]
        int Video3GPVideoBitrate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(241)]
        int Video3GPAudioSampleRate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(242)]
        short Video3GPHeight { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(243)]
        short Video3GPWidth { get; set; }

        /// <summary>
        /// Both MP3 settings are int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(244)]
        int MP3BitRate { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(245)]
        int MP3SampleRate { get; set; }

        /// <summary>
        /// The wave sample width and channel count are short. The sample rate is int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(246)]
        short WaveBitsPerSample { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(247)]
        short WaveChannels { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(248)]
        int WaveSamplesPerSec { get; set; }

        /// <summary>
        /// Holds a short index in the same space as GetWMVProfileName and FindWMVProfile.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(249)]
        short WMVProfile { get; set; }

        /// <summary>
        /// A string property, marshaled as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(250)]
        string WMVCustomFileName { get; set; }

        /// <summary>
        /// Holds a short index in the space bounded by GetRMProfilesCount.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(251)]
        short RMProfile { get; set; }
    }
    
    /// <summary>
    /// Outgoing interface, also dispatch-only. The control calls a sink's IDispatch with DispIds 1
    /// to 4, so the sink class below has to implement exactly these members.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("E5532376-6ABB-4E6E-ABA5-DD98D206FE85")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    public interface _DdvdripperEvents
    {
        /// <summary>
        /// DispId 1 carries no arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RipCompleted();
        
        /// <summary>
        /// DispId 2 passes one double position per call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Ripping(double iPos);
        
        /// <summary>
        /// DispId 3 carries no arguments, like RipCompleted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PreviewCompleted();
        
        /// <summary>
        /// DispId 4 passes one double position, like Ripping.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Playing(double iPos);
    }
    
    // Typedefs for events
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DdvdripperEvents_RipCompletedEventHandler();
    
    /// <summary>
    /// These delegate types are marked ComVisible(false). They exist only on the managed side and
    /// are stored inside sinks, never passed to COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DdvdripperEvents_RippingEventHandler(double iPos);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DdvdripperEvents_PreviewCompletedEventHandler();
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DdvdripperEvents_PlayingEventHandler(double iPos);
    
    // Define a wrapper class for handling the multi-cast events
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _DdvdripperEvents_SinkHelper : _DdvdripperEvents
    {
        
        /// <summary>
        /// Holds the cookie returned by IConnectionPoint.Advise for this sink. Unadvise needs the
        /// same value to detach exactly this sink.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The add methods give each sink exactly one non-null delegate among these four. Every
        /// sink still receives all four kinds of call from the control.
        /// </summary>
        public _DdvdripperEvents_RipCompletedEventHandler m_RipCompletedDelegate;
        
        public _DdvdripperEvents_RippingEventHandler m_RippingDelegate;
        
        public _DdvdripperEvents_PreviewCompletedEventHandler m_PreviewCompletedDelegate;
        
        public _DdvdripperEvents_PlayingEventHandler m_PlayingDelegate;
        
        /// <summary>
        /// Runs only when this sink was created for RipCompleted. Sinks created for other events
        /// have a null field here, so they ignore the call.
        /// </summary>
        public void RipCompleted()
        {
            if ((this.m_RipCompletedDelegate != null))
            {
                this.m_RipCompletedDelegate();
            }
        }
        
        /// <summary>
        /// Forwards the control's position unchanged. A sink made by another add method drops the
        /// call through the null check.
        /// </summary>
        public void Ripping(double a)
        {
            if ((this.m_RippingDelegate != null))
            {
                this.m_RippingDelegate(a);
            }
        }
        
        /// <summary>
        /// Forwards only when the PreviewCompleted delegate was set, which happens only for sinks
        /// made by add_PreviewCompleted.
        /// </summary>
        public void PreviewCompleted()
        {
            if ((this.m_PreviewCompletedDelegate != null))
            {
                this.m_PreviewCompletedDelegate();
            }
        }
        
        /// <summary>
        /// Forwards the position only to a sink made by add_Playing.
        /// </summary>
        public void Playing(double a)
        {
            if ((this.m_PlayingDelegate != null))
            {
                this.m_PlayingDelegate(a);
            }
        }
        
        /// <summary>
        /// Internal, so only this assembly can create sinks. The explicit zero and null assignments
        /// match the defaults the fields would have anyway.
        /// </summary>
        internal _DdvdripperEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_RipCompletedDelegate = null;
            m_RippingDelegate = null;
            m_PreviewCompletedDelegate = null;
            m_PlayingDelegate = null;
        }
    }
    
    // Wrapper class for handling multicast events
    internal sealed partial class _DdvdripperEvents_EventProvider : _DdvdripperEvents_Event, System.IDisposable
    {
        
        /// <summary>
        /// Stays null until the first add. It is set to null again when the last sink is removed,
        /// and add checks it to decide whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Each entry is a sink that was advised successfully. Remove searches the list to find the
        /// cookie for a handler.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Set once in the constructor and reused by every Init call.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Finds the control's connection point for the events interface and starts an empty sink
        /// list. Add calls it only while m_ConnectionPoint is null, so live sinks are never
        /// discarded. If FindConnectionPoint fails, the interop call throws before either field is
        /// assigned.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmpConnectionPoint = null;
            // The interface id is built from a fixed 16-byte table and passed by ref to select
            // which connection point the container returns.
            System.Guid tmpIID = new System.Guid(new byte[16] {118, 35, 83, 229, 187, 106, 110, 78, 171, 165, 221, 152, 210, 6, 254, 133});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call creates a separate sink with its own Advise and cookie. Adding the same
        /// handler twice therefore yields two sinks, and each control call runs the handler twice.
        /// </summary>
        public void add_RipCompleted(_DdvdripperEvents_RipCompletedEventHandler handler)
        {
            // Locks on the provider instance so that add and remove calls from different threads
            // see a consistent connection point and list.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Ensures the connection point and list exist before Advise. This covers both the
                // first add and an add after the last sink was removed.
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DdvdripperEvents_SinkHelper tmpSink = new _DdvdripperEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, the sink is never added to the list, so a later remove finds
                // nothing to unadvise.
                m_ConnectionPoint.Advise(tmpSink, out cookie);
                tmpSink.m_dwCookie = cookie;
                // The delegate is stored after Advise. A call arriving in between finds a null
                // field and is dropped by the sink's check.
                tmpSink.m_RipCompletedDelegate = handler;
                // Recording the sink is what lets remove find it by delegate equality and unadvise
                // it with its cookie.
                m_aEventSinkHelpers.Add(tmpSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes only the first sink whose delegate equals the handler, where delegate equality
        /// compares target and method. A handler added twice needs two removes.
        /// </summary>
        public void remove_RipCompleted(_DdvdripperEvents_RipCompletedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Before any add the list is null, so removing a handler that was never added does
                // nothing.
                if ((m_aEventSinkHelpers != null))
                {
                    // The count is taken before the removal. A value of 1 therefore means this
                    // sink was the last one.
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        _DdvdripperEvents_SinkHelper tmpSink = ((_DdvdripperEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if ((tmpSink.m_RipCompletedDelegate != null))
                        {
                            if (tmpSink.m_RipCompletedDelegate.Equals(handler))
                            {
                                // The sink is taken out of the list before Unadvise. If Unadvise
                                // throws, the list no longer holds it.
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
                                // Example: with one sink, count is 1. After removal the connection
                                // point is released and both fields are nulled, so the next add
                                // calls Init again. With three sinks, count is 3 and the
                                // connection point is kept.
                                if ((count == 1))
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Leaving the loop right after RemoveAt avoids reading past the
                                // shortened list with the old count.
                                break;
                            }
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_RipCompleted, except that the handler goes into the sink's Ripping
        /// field.
        /// </summary>
        public void add_Ripping(_DdvdripperEvents_RippingEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DdvdripperEvents_SinkHelper tmpSink = new _DdvdripperEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmpSink, out cookie);
                tmpSink.m_dwCookie = cookie;
                tmpSink.m_RippingDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same search and release rules as remove_RipCompleted. It matches only sinks whose
        /// Ripping delegate is set.
        /// </summary>
        public void remove_Ripping(_DdvdripperEvents_RippingEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        _DdvdripperEvents_SinkHelper tmpSink = ((_DdvdripperEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if ((tmpSink.m_RippingDelegate != null))
                        {
                            if (tmpSink.m_RippingDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
                                if ((count == 1))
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
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Follows add_RipCompleted, storing the handler as the sink's PreviewCompleted delegate.
        /// </summary>
        public void add_PreviewCompleted(_DdvdripperEvents_PreviewCompletedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DdvdripperEvents_SinkHelper tmpSink = new _DdvdripperEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmpSink, out cookie);
                tmpSink.m_dwCookie = cookie;
                tmpSink.m_PreviewCompletedDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches only sinks made by add_PreviewCompleted. Other sinks are skipped by the null
        /// check.
        /// </summary>
        public void remove_PreviewCompleted(_DdvdripperEvents_PreviewCompletedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        _DdvdripperEvents_SinkHelper tmpSink = ((_DdvdripperEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if ((tmpSink.m_PreviewCompletedDelegate != null))
                        {
                            if (tmpSink.m_PreviewCompletedDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
                                if ((count == 1))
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
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Follows add_RipCompleted, storing the handler as the sink's Playing delegate.
        /// </summary>
        public void add_Playing(_DdvdripperEvents_PlayingEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DdvdripperEvents_SinkHelper tmpSink = new _DdvdripperEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmpSink, out cookie);
                tmpSink.m_dwCookie = cookie;
                tmpSink.m_PlayingDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches only sinks made by add_Playing. When the last sink of any kind is removed, the
        /// shared connection point is released here too.
        /// </summary>
        public void remove_Playing(_DdvdripperEvents_PlayingEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        _DdvdripperEvents_SinkHelper tmpSink = ((_DdvdripperEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if ((tmpSink.m_PlayingDelegate != null))
                        {
                            if (tmpSink.m_PlayingDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
                                if ((count == 1))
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
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The cast queries the COM object for IConnectionPointContainer and throws if the object
        /// lacks it. No connection point is requested until the first add.
        /// </summary>
        public _DdvdripperEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Runs the class's finalization routine directly, then tells the garbage collector not to
        /// run it again for this object.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Values run from 0 to 21 without gaps, and OutputType passes them to the control as 32-bit
    /// ints.
    /// </summary>
    public enum MYOUTPUT : int
    {
        
        AVI = 0,
        
        WMV = 1,
        
        VCD_PAL = 2,
        
        VCD_NTSC = 3,
        
        SVCD_PAL = 4,
        
        SVCD_NTSC = 5,
        
        DVD_PAL = 6,
        
        DVD_NTSC = 7,
        
        MPEG1 = 8,
        
        MPEG2 = 9,
        
        MP4 = 10,
        
        PSP = 11,
        
        FLV = 12,
        
        VIDEO3GP = 13,
        
        WAV = 14,
        
        WMA = 15,
        
        MP3 = 16,
        
        RM = 17,
        
        MPEG4_AVI = 18,
        
        MPEG4_3IVX = 19,
        
        MPEG4_DIVX = 20,
        
        MPEG4_XVID = 21,
    }
    
    /// <summary>
    /// Has the same member names and the same values 0 to 21 as MYOUTPUT, so casting between the
    /// two enums keeps the number.
    /// </summary>
    public enum __MIDL___MIDL_itf_dvdripper_0000_0001 : int
    {
        
        AVI = 0,
        
        WMV = 1,
        
        VCD_PAL = 2,
        
        VCD_NTSC = 3,
        
        SVCD_PAL = 4,
        
        SVCD_NTSC = 5,
        
        DVD_PAL = 6,
        
        DVD_NTSC = 7,
        
        MPEG1 = 8,
        
        MPEG2 = 9,
        
        MP4 = 10,
        
        PSP = 11,
        
        FLV = 12,
        
        VIDEO3GP = 13,
        
        WAV = 14,
        
        WMA = 15,
        
        MP3 = 16,
        
        RM = 17,
        
        MPEG4_AVI = 18,
        
        MPEG4_3IVX = 19,
        
        MPEG4_DIVX = 20,
        
        MPEG4_XVID = 21,
    }
}
#pragma warning restore 1591

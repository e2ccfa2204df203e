/*
 * Puts a COM ripping engine behind a Windows Forms control. The constructor creates the engine
 * object from the registered ProgId and keeps it in one field. Every public method and property
 * after that calls the engine member of the same name with its arguments unchanged, so the control
 * keeps no settings of its own. For events, the constructor casts the engine to its .NET event
 * interface and subscribes the four handlers of an AxdvdripperEventMulticaster built with this
 * control. The internal RaiseOn methods then raise the control's own public events with the sender
 * and arguments they are handed.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace AxdvdripperLib
{
    /// <summary>
    /// The dvdripper control as the form holds it. There is no ActiveX hosting here, so this is a
    /// plain Windows Forms control: it creates the engine by its ProgId, forwards the members the
    /// form calls and raises the engine's events through AxdvdripperEventMulticaster.
    /// </summary>
    public class Axdvdripper : Control, ISupportInitialize
    {
        /// <summary>
        /// The registered name that CreateObject looks up in the constructor. A name with no
        /// registration makes construction throw, so a form holding this control cannot be built
        /// where the engine is not registered.
        /// </summary>
        public const string ProgId = "dvdripper.dvdripperCtrl.1";

        /// <summary>
        /// Assigned once in the constructor and never replaced. Every member dereferences it with
        /// no null check, which holds only because the constructor either sets it or throws.
        /// </summary>
        private dvdripperLib._Ddvdripper ocx;
        /// <summary>
        /// Held for the control's lifetime; the engine's four event subscriptions are delegates
        /// bound to this object's handler methods.
        /// </summary>
        private AxdvdripperEventMulticaster eventMulticaster;

        /// <summary>
        /// These four events are raised only by the RaiseOn methods below. The sender is whatever
        /// is passed to those methods, which need not be this control.
        /// </summary>
        public event EventHandler RipCompleted;
        public event _DdvdripperEvents_RippingEventHandler Ripping;
        public event EventHandler PreviewCompleted;
        public event _DdvdripperEvents_PlayingEventHandler Playing;

        /// <summary>
        /// The multicaster must exist before the four subscriptions, since each += binds a delegate
        /// to one of its methods. No member of this class removes those subscriptions.
        /// </summary>
        public Axdvdripper()
        {
            // CreateObject throws when the ProgId cannot be resolved or the object cannot be
            // created, so this line is where a missing engine shows up. The cast then needs the
            // object to implement _Ddvdripper, or it throws InvalidCastException.
            ocx = (dvdripperLib._Ddvdripper)Microsoft.VisualBasic.Interaction.CreateObject(ProgId);
            eventMulticaster = new AxdvdripperEventMulticaster(this);
            // A second cast, to the event interface, separate from the method interface above.
            // Subscribing through it ties the handlers to the engine's COM events, and the cast
            // throws InvalidCastException if the object does not support it.
            dvdripperLib._DdvdripperEvents_Event events = (dvdripperLib._DdvdripperEvents_Event)ocx;
            events.RipCompleted += eventMulticaster.RipCompleted;
            events.Ripping += eventMulticaster.Ripping;
            events.PreviewCompleted += eventMulticaster.PreviewCompleted;
            events.Playing += eventMulticaster.Playing;
        }

        /// <summary>
        /// The designer's saved control state; kept as given.
        /// </summary>
        [Browsable(false)]
        public AxHost.State OcxState { get; set; }

        /// <summary>
        /// Both are empty. Designer code that brackets its property settings with BeginInit and
        /// EndInit gets no batching, and each value it sets reaches the engine at once.
        /// </summary>
        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        /// <summary>
        /// ?.Invoke reads the handler field once. With no subscribers nothing happens, and a
        /// handler removed between the check and the call cannot cause a NullReferenceException.
        /// The other three RaiseOn methods work the same way.
        /// </summary>
        internal void RaiseOnRipCompleted(object sender, EventArgs e)
        {
            RipCompleted?.Invoke(sender, e);
        }

        internal void RaiseOnRipping(object sender, _DdvdripperEvents_RippingEvent e)
        {
            Ripping?.Invoke(sender, e);
        }

        internal void RaiseOnPreviewCompleted(object sender, EventArgs e)
        {
            PreviewCompleted?.Invoke(sender, e);
        }

        internal void RaiseOnPlaying(object sender, _DdvdripperEvents_PlayingEvent e)
        {
            Playing?.Invoke(sender, e);
        }

        /// <summary>
        /// Every method from here to GetVideoCompressorName calls the engine member of the same
        /// name with the same arguments and returns its result unchanged. Nothing here checks an
        /// index against the matching count or a string for null, so ranges, return codes and
        /// failures are whatever the engine gives. Being virtual, each can be overridden in a
        /// subclass to check or log before the call.
        /// </summary>
        public virtual string BrowseFolder(string strTitle) { return ocx.BrowseFolder(strTitle); }
        public virtual bool SetDVDPath(string strDVDPath) { return ocx.SetDVDPath(strDVDPath); }
        public virtual bool SetDVDImagePath(string strDVDImagePath) { return ocx.SetDVDImagePath(strDVDImagePath); }
        public virtual bool ReadTitlesInfo() { return ocx.ReadTitlesInfo(); }
        public virtual short GetTitleCount() { return ocx.GetTitleCount(); }
        public virtual double SetTitle(short iTitle) { return ocx.SetTitle(iTitle); }
        public virtual short GetLanguagesCount() { return ocx.GetLanguagesCount(); }
        public virtual string GetLanguagesName(short iLangIndex) { return ocx.GetLanguagesName(iLangIndex); }
        public virtual short GetSubTitleCount() { return ocx.GetSubTitleCount(); }
        public virtual string GetSubTitleName(short iSubTitleIndex) { return ocx.GetSubTitleName(iSubTitleIndex); }
        public virtual short InitControl() { return ocx.InitControl(); }
        /// <summary>
        /// Start and end times stay doubles and are passed on unrounded, as in StartRip; the short
        /// result is the engine's own.
        /// </summary>
        public virtual short Preview(double iStartTime, double iEndTime) { return ocx.Preview(iStartTime, iEndTime); }
        public virtual short StartRip(double iStartTime, double iEndTime, string strOutputFile) { return ocx.StartRip(iStartTime, iEndTime, strOutputFile); }
        public virtual void Stop() { ocx.Stop(); }
        public virtual short GetWMVProfileCount() { return ocx.GetWMVProfileCount(); }
        public virtual string GetWMVProfileName(short iIndex) { return ocx.GetWMVProfileName(iIndex); }
        public virtual bool WMVProfileIsAudioOnly(short iIndex) { return ocx.WMVProfileIsAudioOnly(iIndex); }
        public virtual short FindWMVProfile(string strProfileName) { return ocx.FindWMVProfile(strProfileName); }
        public virtual void LoadRmProfiles() { ocx.LoadRmProfiles(); }
        public virtual short GetRMProfilesCount() { return ocx.GetRMProfilesCount(); }
        public virtual string GetRMProfileName(short iIndex) { return ocx.GetRMProfileName(iIndex); }
        public virtual short GetAudioCompressorCount() { return ocx.GetAudioCompressorCount(); }
        public virtual string GetAudioCompressorName(short iIndexAudioComp) { return ocx.GetAudioCompressorName(iIndexAudioComp); }
        public virtual short GetVideoCompressorCount() { return ocx.GetVideoCompressorCount(); }
        public virtual string GetVideoCompressorName(short iIndexVideoComp) { return ocx.GetVideoCompressorName(iIndexVideoComp); }

        /// <summary>
        /// Each property below reads or writes the engine's value on every access with nothing
        /// cached. A get therefore returns what the engine reports at that moment, which need not
        /// be the last value set here.
        /// </summary>
        public virtual short Language
        {
            get { return ocx.Language; }
            set { ocx.Language = value; }
        }

        public virtual short SubTitle
        {
            get { return ocx.SubTitle; }
            set { ocx.SubTitle = value; }
        }

        /// <summary>
        /// MYOUTPUT is the interop library's enum, so the values a caller can pick are the ones
        /// that library declares.
        /// </summary>
        public virtual dvdripperLib.MYOUTPUT OutputType
        {
            get { return ocx.OutputType; }
            set { ocx.OutputType = value; }
        }

        public virtual bool UseDeinterlace
        {
            get { return ocx.UseDeinterlace; }
            set { ocx.UseDeinterlace = value; }
        }

        public virtual int FLVAudioBitrate
        {
            get { return ocx.FLVAudioBitrate; }
            set { ocx.FLVAudioBitrate = value; }
        }

        public virtual short FLVAudioChannels
        {
            get { return ocx.FLVAudioChannels; }
            set { ocx.FLVAudioChannels = value; }
        }

        public virtual int FLVAudioSampleRate
        {
            get { return ocx.FLVAudioSampleRate; }
            set { ocx.FLVAudioSampleRate = value; }
        }

        public virtual int FLVVideoBitrate
        {
            get { return ocx.FLVVideoBitrate; }
            set { ocx.FLVVideoBitrate = value; }
        }

        /// <summary>
        /// Widths and heights are short in every format, so no size above 32767 can be passed.
        /// Bitrates and sample rates are int.
        /// </summary>
        public virtual short FLVHeight
        {
            get { return ocx.FLVHeight; }
            set { ocx.FLVHeight = value; }
        }

        public virtual short FLVWidth
        {
            get { return ocx.FLVWidth; }
            set { ocx.FLVWidth = value; }
        }

        /// <summary>
        /// Frame rates are short for FLV and MP4 but double for MPEG and AVI. 29.97 can be set on
        /// MPEGFrameRate as it is, but FLVFrameRate needs a conversion, and an explicit (short)
        /// cast of 29.97 gives 29.
        /// </summary>
        public virtual short FLVFrameRate
        {
            get { return ocx.FLVFrameRate; }
            set { ocx.FLVFrameRate = value; }
        }

        public virtual short MP4Width
        {
            get { return ocx.MP4Width; }
            set { ocx.MP4Width = value; }
        }

        public virtual short MP4Height
        {
            get { return ocx.MP4Height; }
            set { ocx.MP4Height = value; }
        }

        public virtual int MP4VideoBitrate
        {
            get { return ocx.MP4VideoBitrate; }
            set { ocx.MP4VideoBitrate = value; }
        }

        public virtual int MP4AudioBitrate
        {
            get { return ocx.MP4AudioBitrate; }
            set { ocx.MP4AudioBitrate = value; }
        }

        public virtual short MP4Framerate
        {
            get { return ocx.MP4Framerate; }
            set { ocx.MP4Framerate = value; }
        }

        public virtual short MP4AudioChannels
        {
            get { return ocx.MP4AudioChannels; }
            set { ocx.MP4AudioChannels = value; }
        }

        public virtual int MP4AudioSampleRate
        {
            get { return ocx.MP4AudioSampleRate; }
            set { ocx.MP4AudioSampleRate = value; }
        }

        public virtual short MP4Codec
        {
            get { return ocx.MP4Codec; }
            set { ocx.MP4Codec = value; }
        }

        /// <summary>
        /// The MP4 text fields go to the engine exactly as given; a null is not replaced with an
        /// empty string here.
        /// </summary>
        public virtual string MP4Title
        {
            get { return ocx.MP4Title; }
            set { ocx.MP4Title = value; }
        }

        public virtual string MP4Author
        {
            get { return ocx.MP4Author; }
            set { ocx.MP4Author = value; }
        }

        public virtual string MP4Comment
        {
            get { return ocx.MP4Comment; }
            set { ocx.MP4Comment = value; }
        }

        public virtual string MP4Copyright
        {
            get { return ocx.MP4Copyright; }
            set { ocx.MP4Copyright = value; }
        }

        public virtual string MP4Album
        {
            get { return ocx.MP4Album; }
            set { ocx.MP4Album = value; }
        }

        public virtual double MPEGFrameRate
        {
            get { return ocx.MPEGFrameRate; }
            set { ocx.MPEGFrameRate = value; }
        }

        public virtual int MPEGAudioSampleRate
        {
            get { return ocx.MPEGAudioSampleRate; }
            set { ocx.MPEGAudioSampleRate = value; }
        }

        public virtual int MPEGAudioBitrate
        {
            get { return ocx.MPEGAudioBitrate; }
            set { ocx.MPEGAudioBitrate = value; }
        }

        public virtual short MPEGAudioChannels
        {
            get { return ocx.MPEGAudioChannels; }
            set { ocx.MPEGAudioChannels = value; }
        }

        public virtual int MPEGVideoBitrate
        {
            get { return ocx.MPEGVideoBitrate; }
            set { ocx.MPEGVideoBitrate = value; }
        }

        public virtual short MPEGWidth
        {
            get { return ocx.MPEGWidth; }
            set { ocx.MPEGWidth = value; }
        }

        public virtual short MPEGHeight
        {
            get { return ocx.MPEGHeight; }
            set { ocx.MPEGHeight = value; }
        }

        public virtual double AVIFrameRate
        {
            get { return ocx.AVIFrameRate; }
            set { ocx.AVIFrameRate = value; }
        }

        public virtual short AVIWidth
        {
            get { return ocx.AVIWidth; }
            set { ocx.AVIWidth = value; }
        }

        public virtual short AVIHeight
        {
            get { return ocx.AVIHeight; }
            set { ocx.AVIHeight = value; }
        }

        /// <summary>
        /// The two Use flags and the two compressor indexes are set independently. Setting
        /// AudioCompressor or VideoCompressor does not turn its Use flag on, and neither index is
        /// checked against GetAudioCompressorCount or GetVideoCompressorCount.
        /// </summary>
        public virtual bool UseAudioCompressor
        {
            get { return ocx.UseAudioCompressor; }
            set { ocx.UseAudioCompressor = value; }
        }

        public virtual bool UseVideoCompressor
        {
            get { return ocx.UseVideoCompressor; }
            set { ocx.UseVideoCompressor = value; }
        }

        public virtual short AudioCompressor
        {
            get { return ocx.AudioCompressor; }
            set { ocx.AudioCompressor = value; }
        }

        public virtual short VideoCompressor
        {
            get { return ocx.VideoCompressor; }
            set { ocx.VideoCompressor = value; }
        }

        public virtual short Video3GPVideoCodec
        {
            get { return ocx.Video3GPVideoCodec; }
            set { ocx.Video3GPVideoCodec = value; }
        }

        public virtual short Video3GPAudioCodec
        {
            get { return ocx.Video3GPAudioCodec; }
            set { ocx.Video3GPAudioCodec = value; }
        }

        public virtual int Video3GPVideoBitrate
        {
            get { return ocx.Video3GPVideoBitrate; }
            set { ocx.Video3GPVideoBitrate = value; }
        }

        public virtual int Video3GPAudioSampleRate
        {
            get { return ocx.Video3GPAudioSampleRate; }
            set { ocx.Video3GPAudioSampleRate = value; }
        }

        public virtual short Video3GPHeight
        {
            get { return ocx.Video3GPHeight; }
            set { ocx.Video3GPHeight = value; }
        }

        public virtual short Video3GPWidth
        {
            get { return ocx.Video3GPWidth; }
            set { ocx.Video3GPWidth = value; }
        }

        public virtual int MP3BitRate
        {
            get { return ocx.MP3BitRate; }
            set { ocx.MP3BitRate = value; }
        }

        public virtual int MP3SampleRate
        {
            get { return ocx.MP3SampleRate; }
            set { ocx.MP3SampleRate = value; }
        }

        public virtual short WaveBitsPerSample
        {
            get { return ocx.WaveBitsPerSample; }
            set { ocx.WaveBitsPerSample = value; }
        }

        public virtual short WaveChannels
        {
            get { return ocx.WaveChannels; }
            set { ocx.WaveChannels = value; }
        }

        public virtual int WaveSamplesPerSec
        {
            get { return ocx.WaveSamplesPerSec; }
            set { ocx.WaveSamplesPerSec = value; }
        }

        /// <summary>
        /// WMVProfile and RMProfile are short values of the same type as the index that
        /// GetWMVProfileName and GetRMProfileName take, while WMVCustomFileName is a separate
        /// string. None of them is checked against a count here.
        /// </summary>
        public virtual short WMVProfile
        {
            get { return ocx.WMVProfile; }
            set { ocx.WMVProfile = value; }
        }

        public virtual string WMVCustomFileName
        {
            get { return ocx.WMVCustomFileName; }
            set { ocx.WMVCustomFileName = value; }
        }

        public virtual short RMProfile
        {
            get { return ocx.RMProfile; }
            set { ocx.RMProfile = value; }
        }
    }
}

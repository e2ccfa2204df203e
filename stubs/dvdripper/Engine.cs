// Stand-in for the dvdripper engine, a native ActiveX control that can't be had here.
// It reads a DVD folder as the DVD-Video format lays it out, previews by counting positions,
// and "rips" by copying the selected title's VOB bytes for the span, with no encoding.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using dvdripperLib;

namespace dvdripper
{
    [ComVisible(true)]
    [ProgId("dvdripper.dvdripperCtrl.1")]
    [ClassInterface(ClassInterfaceType.None)]
    public class Engine : dvdripperLib.dvdripper
    {
        private const int Steps = 20;

        private static readonly string[] wmvProfiles =
        {
            "Video for Local Area Network (768 kbps)",
            "Video for Broadband (340 kbps)",
            "Video for Local Playback (2 Mbps)",
            "64 kbps, 44 kHz, stereo CBR",
            "128 kbps, 44 kHz, stereo CBR",
            "192 kbps, 48 kHz, stereo CBR",
        };
        private const int firstAudioOnlyProfile = 3;

        private static readonly string[] rmProfiles =
        {
            "100% Quality Download (VBR)",
            "80% Quality Download (VBR)",
            "70% Quality Download (VBR)",
            "50% Quality Download (VBR)",
            "750k Download (VBR)",
            "512k DSL or Cable",
        };

        private static readonly string[] videoCompressors = { "Xvid MPEG-4 Codec", "DivX Codec", "Microsoft Video 1" };
        private static readonly string[] audioCompressors = { "MPEG Layer-3", "PCM", "IMA ADPCM" };

        private readonly Timer timer = new Timer();
        private List<string> titleSets = new List<string>();
        private List<string> loadedRmProfiles = new List<string>();
        private int title;
        private byte[] ifo;
        private double duration;
        private int step;
        private double spanStart;
        private double spanEnd;
        private bool ripping;
        private FileStream output;
        private long[] byteSpan;

        public Engine()
        {
            timer.Interval = 100;
            timer.Tick += OnTick;
        }

        public event _DdvdripperEvents_RipCompletedEventHandler RipCompleted;
        public event _DdvdripperEvents_RippingEventHandler Ripping;
        public event _DdvdripperEvents_PreviewCompletedEventHandler PreviewCompleted;
        public event _DdvdripperEvents_PlayingEventHandler Playing;

        public short Language { get; set; }
        public short SubTitle { get; set; }
        public MYOUTPUT OutputType { get; set; }
        public bool UseDeinterlace { get; set; }
        /// <summary>
        /// From here to RMProfile the settings are only stored, and none of them changes the bytes
        /// written by a rip; of the settings, only OutputType, Language and SubTitle are read, and
        /// only by the console report.
        /// </summary>
        public int FLVAudioBitrate { get; set; }
        public short FLVAudioChannels { get; set; }
        public int FLVAudioSampleRate { get; set; }
        public int FLVVideoBitrate { get; set; }
        public short FLVHeight { get; set; }
        public short FLVWidth { get; set; }
        public short FLVFrameRate { get; set; }
        public short MP4Width { get; set; }
        public short MP4Height { get; set; }
        public int MP4VideoBitrate { get; set; }
        public int MP4AudioBitrate { get; set; }
        public short MP4Framerate { get; set; }
        public short MP4AudioChannels { get; set; }
        public int MP4AudioSampleRate { get; set; }
        public short MP4Codec { get; set; }
        public string MP4Title { get; set; }
        public string MP4Author { get; set; }
        public string MP4Comment { get; set; }
        public string MP4Copyright { get; set; }
        public string MP4Album { get; set; }
        public double MPEGFrameRate { get; set; }
        public int MPEGAudioSampleRate { get; set; }
        public int MPEGAudioBitrate { get; set; }
        public short MPEGAudioChannels { get; set; }
        public int MPEGVideoBitrate { get; set; }
        public short MPEGWidth { get; set; }
        public short MPEGHeight { get; set; }
        public double AVIFrameRate { get; set; }
        public short AVIWidth { get; set; }
        public short AVIHeight { get; set; }
        public bool UseAudioCompressor { get; set; }
        public bool UseVideoCompressor { get; set; }
        public short AudioCompressor { get; set; }
        public short VideoCompressor { get; set; }
        public short Video3GPVideoCodec { get; set; }
        public short Video3GPAudioCodec { get; set; }
        public int Video3GPVideoBitrate { get; set; }
        public int Video3GPAudioSampleRate { get; set; }
        public short Video3GPHeight { get; set; }
        public short Video3GPWidth { get; set; }
        public int MP3BitRate { get; set; }
        public int MP3SampleRate { get; set; }
        public short WaveBitsPerSample { get; set; }
        public short WaveChannels { get; set; }
        public int WaveSamplesPerSec { get; set; }
        public short WMVProfile { get; set; }
        public string WMVCustomFileName { get; set; }
        public short RMProfile { get; set; }

        public void AboutBox()
        {
        }

        public string BrowseFolder(string strTitle)
        {
            using (FolderBrowserDialog dialog = new FolderBrowserDialog())
            {
                dialog.Description = strTitle;
                dialog.SelectedPath = Environment.CurrentDirectory;
                return dialog.ShowDialog() == DialogResult.OK ? dialog.SelectedPath : "";
            }
        }

        public bool SetDVDPath(string strDVDPath)
        {
            titleSets = FindTitleSets(strDVDPath);
            if (titleSets.Count == 0)
                titleSets = FindTitleSets(Path.Combine(strDVDPath ?? "", "VIDEO_TS"));
            title = 0;
            return titleSets.Count > 0;
        }

        public bool SetDVDImagePath(string strDVDImagePath)
        {
            return SetDVDPath(strDVDImagePath);
        }

        /// <summary>The title-set files VTS_nn_0.IFO of a folder, in the order of nn.</summary>
        private static List<string> FindTitleSets(string folder)
        {
            if (string.IsNullOrEmpty(folder) || !Directory.Exists(folder))
                return new List<string>();
            return Directory.GetFiles(folder)
                .Where(f => Regex.IsMatch(Path.GetFileName(f), @"^VTS_\d\d_0\.IFO$", RegexOptions.IgnoreCase))
                .OrderBy(f => Path.GetFileName(f).ToUpperInvariant())
                .ToList();
        }

        public bool ReadTitlesInfo()
        {
            return titleSets.Count > 0;
        }

        public short GetTitleCount()
        {
            return (short)titleSets.Count;
        }

        /// <summary>Selects a title and returns the playback time of its first program chain.</summary>
        public double SetTitle(short iTitle)
        {
            title = iTitle;
            ifo = File.ReadAllBytes(titleSets[iTitle - 1]);
            long table = (long)BigEndian(0xCC, 4) * 2048;
            long chain = table + BigEndian(table + 12, 4);
            duration = Bcd(ifo[chain + 4]) * 3600 + Bcd(ifo[chain + 5]) * 60 + Bcd(ifo[chain + 6]);
            return duration;
        }

        private uint BigEndian(long offset, int size)
        {
            uint value = 0;
            for (int i = 0; i < size; i++)
                value = (value << 8) | ifo[offset + i];
            return value;
        }

        private static int Bcd(byte value)
        {
            return (value >> 4) * 10 + (value & 0x0F);
        }

        public short GetLanguagesCount()
        {
            return (short)BigEndian(0x202, 2);
        }

        public string GetLanguagesName(short iLangIndex)
        {
            return LanguageName(0x204 + iLangIndex * 8 + 2);
        }

        public short GetSubTitleCount()
        {
            return (short)BigEndian(0x254, 2);
        }

        public string GetSubTitleName(short iSubTitleIndex)
        {
            return LanguageName(0x256 + iSubTitleIndex * 6 + 2);
        }

        /// <summary>The English name of the ISO 639 code at offset.</summary>
        private string LanguageName(int offset)
        {
            string code = new string(new[] { (char)ifo[offset], (char)ifo[offset + 1] });
            try
            {
                return CultureInfo.GetCultureInfo(code).EnglishName;
            }
            catch (ArgumentException)
            {
                return code;
            }
        }

        public short InitControl()
        {
            return 0;
        }

        public short Preview(double iStartTime, double iEndTime)
        {
            Stop();
            Report("preview", iStartTime, iEndTime, "");
            Run(iStartTime, iEndTime, false);
            return 0;
        }

        /// <summary>Writes the selected title's VOB bytes in proportion to the span.</summary>
        public short StartRip(double iStartTime, double iEndTime, string strOutputFile)
        {
            Stop();
            Report("rip", iStartTime, iEndTime, strOutputFile);
            long total = Vobs().Sum(f => new FileInfo(f).Length);
            double length = duration > 0 ? duration : 1;
            byteSpan = new[] { (long)(total * Math.Max(iStartTime, 0) / length), (long)(total * Math.Min(iEndTime, length) / length) };
            output = new FileStream(strOutputFile, FileMode.Create);
            Run(iStartTime, iEndTime, true);
            return 0;
        }

        /// <summary>The selected title's VOB files: VTS_nn_1.VOB to VTS_nn_9.VOB.</summary>
        private IEnumerable<string> Vobs()
        {
            string prefix = Path.GetFileName(titleSets[title - 1]).Substring(0, 7);
            return Directory.GetFiles(Path.GetDirectoryName(titleSets[title - 1]))
                .Where(f => Regex.IsMatch(Path.GetFileName(f), "^" + prefix + @"[1-9]\.VOB$", RegexOptions.IgnoreCase))
                .OrderBy(f => f.ToUpperInvariant());
        }

        private void Report(string job, double start, double end, string file)
        {
            Console.WriteLine("dvdripper: {0} title {1} from {2} to {3} file \"{4}\" output {5} language {6} subtitle {7}",
                job, title, start, end, file, OutputType, Language, SubTitle);
        }

        private void Run(double start, double end, bool rip)
        {
            spanStart = start;
            spanEnd = end;
            ripping = rip;
            step = 0;
            timer.Start();
        }

        private void OnTick(object sender, EventArgs e)
        {
            step++;
            double pos = spanStart + (spanEnd - spanStart) * step / Steps;
            if (ripping)
            {
                Ripping?.Invoke(pos);
                if (step == Steps)
                {
                    CopySpan();
                    timer.Stop();
                    RipCompleted?.Invoke();
                }
            }
            else
            {
                Playing?.Invoke(pos);
                if (step == Steps)
                {
                    timer.Stop();
                    PreviewCompleted?.Invoke();
                }
            }
        }

        private void CopySpan()
        {
            long skip = byteSpan[0];
            long left = byteSpan[1] - byteSpan[0];
            foreach (string vob in Vobs())
            {
                byte[] data = File.ReadAllBytes(vob);
                int from = (int)Math.Min(skip, data.Length);
                int count = (int)Math.Min(left, data.Length - from);
                output.Write(data, from, count);
                skip -= from;
                left -= count;
            }
            output.Close();
            output = null;
        }

        /// <summary>Ends a preview or a rip with no completion event.</summary>
        public void Stop()
        {
            timer.Stop();
            if (output != null)
            {
                output.Close();
                output = null;
            }
        }

        public void SetPos(double iPos)
        {
        }

        public short GetWMVProfileCount()
        {
            return (short)wmvProfiles.Length;
        }

        public string GetWMVProfileName(short iIndex)
        {
            return wmvProfiles[iIndex];
        }

        public bool WMVProfileIsAudioOnly(short iIndex)
        {
            return iIndex >= firstAudioOnlyProfile;
        }

        public short FindWMVProfile(string strProfileName)
        {
            return (short)Array.IndexOf(wmvProfiles, strProfileName);
        }

        public void LoadRmProfiles()
        {
            loadedRmProfiles = rmProfiles.ToList();
        }

        public short GetRMProfilesCount()
        {
            return (short)loadedRmProfiles.Count;
        }

        public string GetRMProfileName(short iIndex)
        {
            return loadedRmProfiles[iIndex];
        }

        public short GetAudioCompressorCount()
        {
            return (short)audioCompressors.Length;
        }

        public string GetAudioCompressorName(short iIndexAudioComp)
        {
            return audioCompressors[iIndexAudioComp];
        }

        public short GetVideoCompressorCount()
        {
            return (short)videoCompressors.Length;
        }

        public string GetVideoCompressorName(short iIndexVideoComp)
        {
            return videoCompressors[iIndexVideoComp];
        }

        public void SetVideoWinPopUp(bool bValue)
        {
        }

        public void SetVideoWinCaption(string strCaption)
        {
        }

        public void SetVideoWinOwner(int nOwnerWnd)
        {
        }

        public void SetVideoWndPos(int iLeft, int iTop, int iWidth, int iHeight)
        {
        }

        public void SetVideoWinStyle(short iStyle)
        {
        }
    }
}

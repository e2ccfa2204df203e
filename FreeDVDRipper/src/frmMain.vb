' Extends a ribbon-style form with its native and shared state. It imports the ANSI kernel32
' volume-information call, used to read a drive's volume label, and defines the WM_DEVICECHANGE
' event and device-type codes that identify volume arrival and removal. Its fields hold the state
' the form's members share: source and output paths, the chosen title with its new start and end,
' the chosen audio and subtitle, and the queue of rip jobs.
Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Security.Principal
Imports System.Globalization
Imports DevComponents.DotNetBar.Controls
Imports System.Xml
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain

    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' On success the call returns nonzero and writes the volume label into the first
    ''' StringBuilder, which must have room for nVolumeNameSize characters.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" _
        (ByVal lpRootPathName As String, _
         ByVal lpVolumeNameBuffer As System.Text.StringBuilder, _
         ByVal nVolumeNameSize As Int32, _
         ByVal lpVolumeSerialNumber As Int32, _
         ByVal lpMaximumComponentLength As Int32, _
         ByVal lpFileSystemFlags As Int32, _
         ByVal lpFileSystemNameBuffer As System.Text.StringBuilder, _
         ByVal nFileSystemNameSize As Int32) As Int32
    ' Define the constants for the DEVICECHANGE related WM_DEVICECHANGE
    Private Const DBTF_MEDIA As UInteger = 1
    ''' <summary>
    ''' In hex these event codes are 0x8000 and 0x8004.
    ''' </summary>
    Private Const DBT_DEVICEARRIVAL As UInteger = 32768         ' // system detected a new device
    Private Const DBT_DEVICEREMOVECOMPLETE As UInteger = 32772  ' // device is gone
    Private Const DBT_DEVTYP_VOLUME As UInteger = 2              ' // logical volume

    Public WMprofilesDir As String     'Path for user and system windows media profiles
    Public sRMDllPath As String
    Dim culture As CultureInfo
    Dim srcPathDVD As String
    Dim TitleSelectedForCrop As Integer
    Dim TitleNewStart As Double
    Dim TitleNewEnd As Double
    Dim easyModeMovieTitle As Integer
    Dim easyModeAudioTrack As Integer
    Dim easyModeSubtitle As Integer

    Dim RipperJobs As RipTaskQueue
    Dim baseOutPath As String
    Dim sDVDPath As String
    Dim iDVDPath As String
    Public xmlLang As XmlDocument
    Dim currentDVD As DVDMap

    Dim currentStat As appStatus


End Class

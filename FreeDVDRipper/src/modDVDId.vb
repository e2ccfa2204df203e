' Models a disc's titles and the metadata fetched for it. DVDMap keeps DVDTitle objects in a
' Collection keyed by the title number as a string, so adding a number again replaces the old
' entry. ReadDVDID runs dvdid.exe to obtain the disc identifier. GetDVDInformation passes an
' identifier to a background thread that queries a web service, fills a clsDVDInformation and
' hands it to the caller's delegate on that same worker thread.
Imports System.IO
Imports System.Diagnostics
Imports System.Net
Imports System.Xml
Imports System.Xml.Linq
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Text

Public Class DVDMap
    Private dvdTitles As Collection
    Public UseSubtitles As Boolean
    Public Property titleCount As Integer
    Public Property isFullMap As Boolean
    Public Property SelectedTitle As Integer
    Public titlesRead As Integer
    Public DiskTitle As String
    Public DVDId As String
    Public DVDInfo As clsDVDInformation
    Public Property MainTitleNum As Integer


    ''' <summary>
    ''' Collection.Add throws on a duplicate key, so the old entry goes first. Adding title 2 twice
    ''' leaves one entry and titlesRead = 1.
    ''' </summary>
    Public Sub Add(ByRef newTitle As DVDTitle)

        'Check for existing instance and remove it if it exists
        If dvdTitles.Contains(newTitle.Number.ToString) Then
            dvdTitles.Remove(newTitle.Number.ToString)
        End If

        dvdTitles.Add(newTitle, newTitle.Number.ToString)
        titlesRead = dvdTitles.Count

    End Sub

    Default Public Property Item(ByVal titleNumber As Integer) As DVDTitle
        Get
            ' Lookup is by key, not position. With titles 1 to 3 loaded, asking for 5 returns a
            ' blank DVDTitle, and so does asking for a title that has not been read.
            If dvdTitles.Contains(titleNumber.ToString) Then
                Return dvdTitles.Item(titleNumber.ToString)
            End If

            ' The blank title is not stored, so changes made to it don't reach the map.
            Return New DVDTitle
        End Get
        Set(ByVal value As DVDTitle)

        End Set
    End Property

    ''' <summary>
    ''' Add and Item both depend on this collection existing.
    ''' </summary>
    Public Sub New()
        dvdTitles = New Collection
    End Sub
End Class

Public Class DVDTitle
    Public Number As Integer
    Public Duration As Double
    Public AudioTracks As Collection
    Public Property CropStart As Double
    Public Property CropEnd As Double
    Public Splitted As Boolean
    Public SplitEvery As Integer
    Public Property SelectedLanguage As Integer
    Public Property SelectedSubtitle As Integer
    Public SubTitles As Collection
    Public previewPos As Double

    ''' <summary>
    ''' Both collections are created here, so they are never Nothing on a new title.
    ''' </summary>
    Public Sub New()
        AudioTracks = New Collection
        SubTitles = New Collection
    End Sub
End Class
Public Class clsDVDInformation
    Public Title As String
    Public Cover As String
    Public Year As String
    Public Length As String
    Public Rating As String
    Public DVDId As String
    Public Genre As String
    Public Studio As String
    Public Cast As String
    Public Plot As String
    Public CoverFile As PictureBox
End Class


Public Class ReadDVDID
    Dim callBackSubFunc As pubDelegates.delGetDVDInformation
    Dim sDVDId As String

    ''' <summary>
    ''' With On Error Resume Next, a failing statement is skipped and the next one runs. A failed
    ''' query therefore still reaches the callback, with the fields it could not set left as
    ''' Nothing.
    ''' </summary>
    Private Sub subGetDVDInformation()
        On Error Resume Next
        Dim oDVDInformation As New clsDVDInformation
        Dim oWebClient As New WebClient
        Dim oDVDXMLContent As New XmlDocument
        Dim intAttempts As Integer
        Dim strReturn As String
        Dim cleanDVDID As String
        ' TotalSeconds is fractional, for example 3725.5 at 01:02:05.5. The same value goes into
        ' the hash and into the user parameter.
        Dim timeStamp As Double
        Dim strHash As String
        Dim hashSecurityKey() As Byte

        oWebClient.Proxy = WebRequest.GetSystemWebProxy()

        'Create time stamp
        timeStamp = Now.TimeOfDay.TotalSeconds

        'Remove unused characters from DVDId
        cleanDVDID = sDVDId.Replace("|", "")


        'Create security key
        hashSecurityKey = Encoding.Unicode.GetBytes(cleanDVDID & "YOUR_API_SECRET" & timeStamp)
        ' Converting the UTF-16 bytes to code page 437 gives one byte per character before
        ' hashing.
        hashSecurityKey = Encoding.Convert(Encoding.Unicode, Encoding.GetEncoding(437), hashSecurityKey)
        hashSecurityKey = MD5.Create.ComputeHash(hashSecurityKey)
        ' BitConverter gives "AB-01" for bytes 0xAB and 0x01, and this step turns it into "ab01".
        ' A 16-byte MD5 becomes 32 lowercase hex characters.
        strHash = BitConverter.ToString(hashSecurityKey).Replace("-", "").ToLower

        'Perform the query
        Do
            strReturn = oWebClient.DownloadString("http://www.moviedata.example/API/query.php?" _
             & "video=" & cleanDVDID & "&apiKey=" & strHash & "&user=" & timeStamp)
            oDVDXMLContent.LoadXml(strReturn)
            ' The title is read from the path root element, then dvd, then title. An empty title
            ' triggers the single retry below.
            strReturn = oDVDXMLContent.ChildNodes.Item(1)("dvd")("title").InnerText
            oDVDInformation.Title = strReturn

            ' intAttempts starts at 0, so at most two queries run, with a 1-second pause after an
            ' empty title.
            If Len(strReturn) = 0 And intAttempts < 1 Then
                'Send notification to DVDXML server about missing DVD
                oWebClient.DownloadString("http://www.dvdxml.com/submit.php?dvdid=" & cleanDVDID)
                ' Pauses before querying again.
                Thread.Sleep(1000)
                intAttempts += 1
            Else
                Exit Do
            End If
        Loop

        oDVDInformation.Cover = oDVDXMLContent.ChildNodes.Item(1)("dvd")("dvdCover").InnerText
        oDVDInformation.Year = oDVDXMLContent.ChildNodes.Item(1)("dvd")("year").InnerText
        oDVDInformation.Length = oDVDXMLContent.ChildNodes.Item(1)("dvd")("length").InnerText
        oDVDInformation.Rating = oDVDXMLContent.ChildNodes.Item(1)("dvd")("rating").InnerText
        oDVDInformation.Genre = oDVDXMLContent.ChildNodes.Item(1)("dvd")("genre").InnerText
        oDVDInformation.Studio = oDVDXMLContent.ChildNodes.Item(1)("dvd")("studio").InnerText
        oDVDInformation.Cast = oDVDXMLContent.ChildNodes.Item(1)("dvd")("cast").InnerText
        oDVDInformation.Plot = oDVDXMLContent.ChildNodes.Item(1)("dvd")("plot").InnerText
        ' PictureBox.Load treats the Cover text as a file path or URL.
        oDVDInformation.CoverFile = New PictureBox()
        oDVDInformation.CoverFile.Load(oDVDInformation.Cover)

        ' The delegate runs on this worker thread, so any form updates in it must be marshalled to
        ' the UI thread.
        callBackSubFunc.Invoke(oDVDInformation)

    End Sub

    ''' <summary>
    ''' The identifier and delegate are stored in fields before Start, because the worker thread
    ''' reads them from there.
    ''' </summary>
    Public Function GetDVDInformation(ByRef DVDId As String, ByRef callbackSub As [Delegate]) As clsDVDInformation
        On Error Resume Next
        Dim newThread As System.Threading.Thread

        newThread = New System.Threading.Thread(AddressOf Me.subGetDVDInformation)
        callBackSubFunc = CType(callbackSub, pubDelegates.delGetDVDInformation)
        sDVDId = DVDId
        newThread.Start()
    End Function

    ''' <summary>
    ''' Runs dvdid.exe with the path as its argument and no window, reads its standard output to the
    ''' end, and returns that text as is.
    ''' </summary>
    Public Function GetDVDID(ByRef path As String) As String
        'INITIALIZE CLASS VARIABLES
        Dim PInfo As ProcessStartInfo
        Dim OSProc As Process
        Dim Res As StreamReader
        Dim ResErr As StreamReader
        Dim ResString As String

        'INITIALIZE THE PROCESS START INFORMATION
        PInfo = New ProcessStartInfo("dvdid.exe", path)

        'SET THE OPTIONS
        PInfo.UseShellExecute = False
        PInfo.CreateNoWindow = True
        PInfo.RedirectStandardOutput = True
        PInfo.RedirectStandardError = True

        'INITIALIZE THE PROCESS
        OSProc = New Process()

        'SET THE PROCESS START INFO
        OSProc.StartInfo = PInfo

        'START THE PROCESS
        OSProc.Start()

        'CREATE THE READER
        Res = OSProc.StandardOutput
        ResErr = OSProc.StandardError
        'READ THE RESULTS
        ResString = Res.ReadToEnd()

        'CLOSE THE PROCESS
        Res.Close()
        ResErr.Close()
        OSProc.Close()

        Return ResString

    End Function
End Class

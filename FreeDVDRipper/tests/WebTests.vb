Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The web stand-in on 127.0.0.1 as the proxy of the program's web calls, dvdid on PATH, and an
''' explorer on PATH that writes what it is asked to open to a file.
''' </summary>
Public Class WebServices
    Private Shared server As Process
    ''' <summary>
    ''' One log path per test run; the explorer script appends to it and Opened empties it.
    ''' </summary>
    Public Shared ReadOnly ExplorerLog As String = Path.Combine(Path.GetTempPath(), "explorer-" & Guid.NewGuid().ToString("N") & ".log")

    Public Shared Sub Start(ByVal version As String, Optional ByVal movies As String = Nothing)
        [Stop]()
        Dim here = Path.GetDirectoryName(GetType(WebServices).Assembly.Location)
        Dim bin = Path.Combine(Path.GetTempPath(), "explorer-bin")
        Directory.CreateDirectory(bin)
        Dim explorer = Path.Combine(bin, "explorer")
        ' The script appends its arguments to the log, and the chmod below makes it and dvdid.exe
        ' executable. This relies on a Unix shell and on mono.
        File.WriteAllText(explorer, "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & ExplorerLog & """" & vbLf)
        Process.Start("chmod", "+x """ & explorer & """ """ & Path.Combine(here, "dvdid.exe") & """").WaitForExit()
        ' The StartsWith check adds the script folder and the test folder to PATH only once,
        ' however often Start runs.
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(bin) Then
            Environment.SetEnvironmentVariable("PATH", bin & ":" & here & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim args = port & " " & version & If(movies Is Nothing, "", " """ & movies & """")
        server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(here, "webapi.exe") & """ " & args) With {.UseShellExecute = False})
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        WebRequest.DefaultWebProxy = WebRequest.GetSystemWebProxy()
        Dim up = False
        For i = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                    up = True
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Assert.True(up)
    End Sub

    Public Shared Sub [Stop]()
        ' Kill is used only on a process still running. Clearing the field makes a second Stop do
        ' nothing.
        If server IsNot Nothing AndAlso Not server.HasExited Then server.Kill()
        server = Nothing
    End Sub

    ''' <summary>What explorer was asked to open while action ran.</summary>
    Public Shared Function Opened(ByVal action As Action) As String
        ' The log is emptied first, so only what this action opens is returned. An empty string
        ' comes back if nothing is written within ten seconds.
        File.WriteAllText(ExplorerLog, "")
        action()
        UI.WaitFor(Function() File.ReadAllText(ExplorerLog).Length > 0, 10)
        Return File.ReadAllText(ExplorerLog).Trim()
    End Function
End Class

Public Class WebTests
    Implements IDisposable

    ''' <summary>No web stand-in outlives the test that started it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        WebServices.Stop()
    End Sub

    <Fact>
    Public Sub MovieInformationShowsWhatTheDiscsIdentifierFetched()
        Dim dvd = OpenDvdTests.ThreeTitles("INFO MOVIE")
        Dim id = New FreeDVDRipper.ReadDVDID().GetDVDID("""" & dvd.Root & """").Trim()
        WebServices.Start("2.57.0.0")
        ' The identifier must be two 8-digit hex groups joined by "|".
        Assert.Matches("^[0-9A-F]{8}\|[0-9A-F]{8}$", id)
        Dim movies = Path.Combine(Path.GetTempPath(), "movies-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(movies, "<movies><dvd id=""" & id & """><title>The Test</title><year>1999</year><length>62 min</length>" &
                          "<rating>PG</rating><genre>Drama</genre><studio>Studio</studio><cast>A, B</cast><plot>Plot.</plot></dvd></movies>")
        WebServices.Start("2.57.0.0", movies)
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenDvdTests.OpenWithButton(form, dvd)
                   ' DVDInfo is filled after the disc opens, not during it, so the test waits up
                   ' to 20 seconds for it.
                   Dim map = CType(GetPrivate(form, "currentDVD"), FreeDVDRipper.DVDMap)
                   Assert.Equal(id, map.DVDId)
                   Assert.True(UI.WaitFor(Function() map.DVDInfo IsNot Nothing, 20))
                   form.btnMovieInfo.RaiseClick()
                   ' The button shows frmMovieInfo's default instance; it is closed in Finally so
                   ' later tests find it shut.
                   Dim info = FreeDVDRipper.My.MyProject.Forms.frmMovieInfo
                   Try
                       Assert.True(info.Visible)
                       Assert.Equal("The Test", info.lnkTitle.Text)
                       Assert.Equal("1999", info.lnkYear.Text)
                       Assert.Equal("62 min", info.lnkLength.Text)
                       Assert.Equal("PG", info.lnkRating.Text)
                       Assert.Equal("Drama", info.lnkGenre.Text)
                       Assert.Equal("Studio", info.lnkStudio.Text)
                       Assert.Equal("A, B", info.lnkCasting.Text)
                       Assert.Equal("Plot.", info.textDescription.Text)
                       Assert.NotNull(info.picBox.Image)
                   Finally
                       info.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub MovieInformationWithNoDiscOpenSaysNotFound()
        UI.Run(Sub()
                   Dim programMain = UI.Main
                   Using form As New FreeDVDRipper.frmMain()
                       form.Show()
                       Dim asked = UI.Answering(Sub() form.btnMovieInfo.RaiseClick(), DialogResult.OK)
                       ' This message comes as a literal text, not from the language file.
                       Assert.Equal({"Please insert and load a DVD Movie first"}, asked)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheckAsksAboutANewerVersionOnly()
        UI.Run(Sub()
                   Dim form = UI.Main
                   WebServices.Start("9.1.0.0")
                   Dim asked As List(Of String) = Nothing
                   Dim opened = WebServices.Opened(Sub() asked = UI.Answering(Sub() form.btnCheckUpdates.RaiseClick(), DialogResult.Yes))
                   Assert.Equal({String.Format(form.getLangString("item43"), "9.1.0.0")}, asked)
                   Assert.Equal("http://www.product-site.example/download_update.php", opened)
                   Assert.True(form.btnCheckUpdates.Enabled)

                   ' The same version and an older one both give item44 and no offer, so only a
                   ' newer version asks.
                   WebServices.Start("2.57.0.0")
                   asked = UI.Answering(Sub() form.btnCheckUpdates.RaiseClick(), DialogResult.OK)
                   Assert.Equal({form.getLangString("item44")}, asked)
                   WebServices.Start("1.0.0.0")
                   asked = UI.Answering(Sub() form.btnCheckUpdates.RaiseClick(), DialogResult.OK)
                   Assert.Equal({form.getLangString("item44")}, asked)

                   ' With no answer the failure is shown.
                   WebServices.Stop()
                   asked = UI.Answering(Sub() form.btnCheckUpdates.RaiseClick(), DialogResult.OK)
                   Assert.Single(asked)
                   Assert.True(form.btnCheckUpdates.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SilentCheckAfterStartSaysNothingWhenUpToDate()
        UI.Run(Sub()
                   Dim programMain = UI.Main
                   WebServices.Start("2.57.0.0")
                   Using form As New FreeDVDRipper.frmMain()
                       form.Show()
                       Assert.True(form.tmrCheckUpdates.Enabled)
                       ' The update timer is on right after Show. Waiting for it to turn off lets
                       ' the silent check finish, and no dialog is answered.
                       Dim asked = UI.Answering(Sub() UI.WaitFor(Function() Not form.tmrCheckUpdates.Enabled, 10), DialogResult.OK)
                       Assert.False(form.tmrCheckUpdates.Enabled)
                       Assert.Empty(asked)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub WebLinksAndTheSaveToLinkOpenInExplorer()
        UI.Run(Sub()
                   Dim form = UI.Main
                   WebServices.Start("2.57.0.0")
                   ' Each link button opens its page through the explorer on PATH, which Opened
                   ' reads back from the log.
                   Assert.Equal("http://www.product-site.example/donate.html", WebServices.Opened(Sub() form.btnDonate.RaiseClick()))
                   Assert.Equal("http://www.videotool.example/help.html", WebServices.Opened(Sub() form.btnHelp.RaiseClick()))
                   Assert.Equal("http://www.videotool.example/", WebServices.Opened(Sub() form.btnWebSite.RaiseClick()))
                   form.txtOutPut.Text = Path.Combine(Path.GetTempPath(), "my videos")
                   ' Clicking the Save To link through reflection opens the output folder path in
                   ' explorer.
                   Assert.Equal(form.txtOutPut.Text, WebServices.Opened(Sub() CallPrivate(form.lblSaveTo, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.lblSaveTo.Links(0)))))
               End Sub)
    End Sub
End Class

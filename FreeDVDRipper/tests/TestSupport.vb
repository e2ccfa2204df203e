Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs test bodies on one thread with a message loop, as the program's forms live on one thread,
''' and answers the modal dialogs that they open.
''' </summary>
Public Module UI
    Private marshal As Control
    Private ReadOnly started As New ManualResetEvent(False)
    Private ReadOnly dialogTexts As New List(Of String)

    Public Sub Run(ByVal body As Action)
        SyncLock started
            If marshal Is Nothing Then
                Dim t As New Thread(Sub()
                                        marshal = New Control()
                                        marshal.CreateControl()
                                        Dim h = marshal.Handle
                                        started.Set()
                                        Application.Run()
                                    End Sub)
                t.IsBackground = True
                t.SetApartmentState(ApartmentState.STA)
                t.Start()
                started.WaitOne()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        marshal.Invoke(New Action(Sub()
                                      Try
                                          body()
                                      Catch ex As Exception
                                          failure = ex
                                      End Try
                                  End Sub))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>The status text of the main window when it opened.</summary>
    Public StartStatus As String

    ''' <summary>The main window as the program makes it: its default instance.</summary>
    Public ReadOnly Property Main As FreeDVDRipper.frmMain
        Get
            Dim form = FreeDVDRipper.My.MyProject.Forms.frmMain
            If Not form.Visible Then
                form.Show()
                WaitFor(Function() form.Visible)
                ' The silent update check of the start runs now, not inside a later test's dialog.
                WaitFor(Function() Not form.tmrCheckUpdates.Enabled)
                StartStatus = form.statusBarText.Text
            End If
            Return form
        End Get
    End Property

    ''' <summary>Pumps messages until the condition holds or the time runs out.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > limit Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Answers each modal dialog that opens while action runs with the next answer, and returns
    ''' the texts of the dialogs that were answered.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ParamArray answers() As DialogResult) As List(Of String)
        Dim pending As New Queue(Of DialogResult)(answers)
        dialogTexts.Clear()
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso pending.Count > 0 Then
                                           dialogTexts.Add(DialogText(f))
                                           f.DialogResult = pending.Dequeue()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return New List(Of String)(dialogTexts)
    End Function

    ''' <summary>A message box's text, else the dialog's caption.</summary>
    Private Function DialogText(ByVal f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If field IsNot Nothing Then Return CStr(field.GetValue(f))
        Return f.Text
    End Function

    ''' <summary>Calls a member of the form that the program keeps private.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim method = target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        Return method.Invoke(target, args)
    End Function

    Public Function GetPrivate(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function
End Module

''' <summary>
''' Writes a small DVD folder: VIDEO_TS with one title set per title, each an IFO with the play
''' time of its first program chain and its audio and subpicture languages, and a small VOB.
''' </summary>
Public Class DvdFolder
    Public ReadOnly Root As String

    Public Sub New(ByVal name As String, ParamArray titles() As (Seconds As Integer, Audio As String(), Subs As String()))
        Root = Path.Combine(Path.GetTempPath(), "dvdtest-" & Guid.NewGuid().ToString("N"), name)
        Dim videoTs = Path.Combine(Root, "VIDEO_TS")
        Directory.CreateDirectory(videoTs)
        File.WriteAllBytes(Path.Combine(videoTs, "VIDEO_TS.IFO"), New Byte(2047) {})
        For n = 1 To titles.Length
            Dim ifo(4095) As Byte
            ifo(&HCF) = 1                              ' program chain table at sector 1
            ifo(2048 + 15) = 16                        ' first chain at +16 from the table
            Dim t = titles(n - 1)
            ifo(2048 + 16 + 4) = Bcd(t.Seconds \ 3600)
            ifo(2048 + 16 + 5) = Bcd((t.Seconds Mod 3600) \ 60)
            ifo(2048 + 16 + 6) = Bcd(t.Seconds Mod 60)
            ifo(&H203) = CByte(t.Audio.Length)
            For i = 0 To t.Audio.Length - 1
                ifo(&H204 + i * 8 + 2) = AscW(t.Audio(i)(0))
                ifo(&H204 + i * 8 + 3) = AscW(t.Audio(i)(1))
            Next
            ifo(&H255) = CByte(t.Subs.Length)
            For i = 0 To t.Subs.Length - 1
                ifo(&H256 + i * 6 + 2) = AscW(t.Subs(i)(0))
                ifo(&H256 + i * 6 + 3) = AscW(t.Subs(i)(1))
            Next
            File.WriteAllBytes(Path.Combine(videoTs, String.Format("VTS_{0:00}_0.IFO", n)), ifo)
            Dim vob(t.Seconds * 10 - 1) As Byte
            For i = 0 To vob.Length - 1
                vob(i) = CByte(i Mod 251)
            Next
            File.WriteAllBytes(Path.Combine(videoTs, String.Format("VTS_{0:00}_1.VOB", n)), vob)
        Next
    End Sub

    Private Shared Function Bcd(ByVal value As Integer) As Byte
        Return CByte((value \ 10) * 16 + value Mod 10)
    End Function
End Class

' Reads profile template files from disk as XML and reports or collects them. The two routines for
' .rpf files scan the Profiles folder under the application directory and show each file's name
' element in a message box. LoadWM9Profiles reads .prx files from the main form's profile
' directory, fills the shared WMProfiles collection and the cboWMV9 combo box in matching order,
' and selects the first entry. A file that fails to load is skipped and a console line names it.
Option Strict Off
Option Explicit On

Imports System.Collections.ObjectModel
Imports System.Linq
Imports System.Xml
Imports System.Xml.Linq

Public Module ConversionProfiles
    Public WMProfiles As Collection 'Windows Media 9 profiles

    ''' <summary>
    ''' This is computed once, when the module is first used. The folder must exist, because
    ''' GetFiles throws otherwise and that call is outside the Try.
    ''' </summary>
    Private rootPath As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Profiles")
    Public Sub LoadEasyProfileSettings()
        Dim readerSettings = New XmlDocument()
        Dim xmlProfilesFiles As String() = IO.Directory.GetFiles(rootPath, "*.rpf")

        If xmlProfilesFiles.Count <> 0 Then
            Dim i As Integer
            For i = 0 To xmlProfilesFiles.Count - 1
                'Try-catch to skip errors in template files. Those files won't load
                Try
                    readerSettings.Load(xmlProfilesFiles(i))

                    ' ChildNodes.Item(1) is the second top-level node, which is the root element
                    ' when the file opens with an XML declaration. A missing "name" child yields
                    ' Nothing, and the exception this raises lands in the Catch.
                    MessageBox.Show(readerSettings.ChildNodes.Item(1)("name").InnerText)
                Catch
                    Console.WriteLine("Error trying to read template " & xmlProfilesFiles(i))
                End Try
            Next
        End If


    End Sub

    Public Sub LoadConversionProfiles()
        Dim readerSettings = New XmlDocument()
        Dim xmlProfilesFiles As String() = IO.Directory.GetFiles(rootPath, "*.rpf")

        If xmlProfilesFiles.Count <> 0 Then
            Dim i As Integer
            For i = 0 To xmlProfilesFiles.Count - 1
                'Try-catch to skip errors in template files. Those files won't load
                Try
                    readerSettings.Load(xmlProfilesFiles(i))

                    MessageBox.Show(readerSettings.ChildNodes.Item(1)("name").InnerText)
                Catch
                    Console.WriteLine("Error trying to read template " & xmlProfilesFiles(i))
                End Try
            Next
        End If


    End Sub


    Public Sub LoadWM9Profiles()
        Dim readerSettings = New XmlDocument()

        Dim xmlProfilesFiles As String()
        Dim currentProfile As WMProfile

        ' Both the collection and the combo box are emptied before refilling, so repeated calls
        ' don't duplicate entries. Combo index 0 then pairs with WMProfiles(1), because Collection
        ' is 1-based.
        If WMProfiles Is Nothing Then
            WMProfiles = New Collection
        Else
            WMProfiles.Clear()
        End If

        frmMain.cboWMV9.Items.Clear()

        xmlProfilesFiles = IO.Directory.GetFiles(frmMain.WMprofilesDir, "*.prx")

        If xmlProfilesFiles.Count <> 0 Then
            Dim i As Integer
            For i = 0 To xmlProfilesFiles.Count - 1
                'Try-catch to skip errors in template files. Those files won't load
                Try
                    readerSettings.Load(xmlProfilesFiles(i))
                    currentProfile = New WMProfile
                    ' FirstChild must be the root element carrying a name attribute. An XML
                    ' declaration or missing attribute throws here and the file is skipped.
                    currentProfile.WMProfileName = readerSettings.FirstChild.Attributes("name").Value
                    currentProfile.WMProfilePath = xmlProfilesFiles(i)
                    ' Under Option Strict Off a Length of 0 counts as False, so profiles with an
                    ' empty name are not listed.
                    If currentProfile.WMProfileName.Length Then
                        frmMain.cboWMV9.Items.Add(currentProfile.WMProfileName)
                        WMProfiles.Add(currentProfile)
                    Else
                        currentProfile = Nothing
                    End If
                Catch
                    MsgBox(i)
                    Console.WriteLine("Error trying to read Windows Media Profile " & xmlProfilesFiles(i))
                End Try
            Next
            If frmMain.cboWMV9.Items.Count > 0 Then
                frmMain.cboWMV9.SelectedIndex = 0
            End If
        End If


    End Sub


End Module

Public Class WMProfile
    ''general properties
    Public WMProfileName As String
    Public WMProfilePath As String
End Class

''' <summary>
''' Callbacks handed to worker threads.
''' </summary>
Public Class pubDelegates
    ''' <summary>
    ''' ReadDVDID calls this back with the movie information that it fetched.
    ''' </summary>
    Public Delegate Sub delGetDVDInformation(ByVal DVDInformation As clsDVDInformation)
End Class

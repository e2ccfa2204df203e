' Defines one rip job (title, start and end positions, output file, audio and subtitle choices)
' and a first-in, first-out queue of such jobs.
Imports System
Imports System.Collections.Generic
Imports System.Threading.Thread
Imports System.Windows.Forms
Imports System.Diagnostics.Process
Imports System.Security
Imports DevComponents.DotNetBar


Public Class RipTask
    Public fromPos As Double
    Public toPos As Double
    Public numTitle As Integer
    Public outFile As String
    Public subTitle As Long
    Public langTitle As Long
    Public useSubtitles As Boolean

End Class

Public Class RipTaskQueue
    Inherits Queue(Of RipTask)

End Class

Module modURLFunctions

    Public Function GetQueryStringVar(ByVal sURL As String, ByVal varName As String) As String
        '******************************************************************************
        'Purpose:   Retrieve the value of a Query String Variable from a given URL
        'Inputs:    sURL        The URL to parse
        '           varName     The name of the variable to retrieve
        'Outputs:   Returns the value of the given variable, or Vbnullstring if not present
        'Notes:     - Returns the first instance of a query variable
        '******************************************************************************
        On Error Resume Next
        Dim i As Integer
        Dim qVars() As String
        Dim qParts() As String

        GetQueryStringVar = vbNullString
        ' With no "?" in sURL, the whole string is parsed as the query.
        If sURL.IndexOf("?") >= 0 Then
            sURL = sURL.Substring(sURL.IndexOf("?") + 1)
        End If
        ' Force the varname to lowercase
        varName = varName.Trim.ToLower

        'The query string is all the characters after the question mark (?)
        'so parse the string into an array
        qVars = sURL.Split("&"c)
        ' Pairs without "=" split into one element and are skipped; names are compared trimmed and
        ' lower-cased.
        For i = 0 To qVars.GetLength(0) - 1
            ' Split the name/value pairs
            qParts = qVars(i).Split(New Char() {"="c}, 2)
            ' Make sure we've got a valid array here.
            If qParts.GetLength(0) > 1 Then
                ' Convert the 'name' piece to lowercase to avoid problems 
                ' with case-sensitivity.
                If qParts(0).Trim().ToLower() = varName Then
                    GetQueryStringVar = qParts(1)
                    Exit For
                End If
            End If
        Next i
    End Function
    Public Function GetHeader(ByRef Response As String, ByRef HeaderName As String) As String

        Dim lines() As String
        Dim x As Integer

        ' Lines are split on CRLF only; when no line matches, the result stays vbNullString.
        GetHeader = vbNullString

        lines = Split(Response, vbCrLf)

        For x = 0 To UBound(lines)
            ' Only the first Len(HeaderName) characters are compared, ignoring case.
            If LCase$(Left$(lines(x), Len(HeaderName))) = LCase$(HeaderName) Then
                If InStr(lines(x), ":") > 0 Then

                    ' The value is what follows the first ":", trimmed, so "Content-Length: 42"
                    ' gives "42".
                    GetHeader = Trim$(Mid$(lines(x), InStr(lines(x), ":") + 1))
                    Exit Function
                End If
            End If
        Next x

    End Function


End Module

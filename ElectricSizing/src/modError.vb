'Module: modError
'contains a method that is used to report error information
'in this project. This is a generic module and may
'be used in other project without modification
Module modError
    Sub report_error(ByVal addr As String, ByVal status As String, ByVal statusText As String)
        'DESC: writes error information to a text file located in temp folder
        'of current user. This file may be emailed to the developers.
        'RETURNS: None
        'PARAMETERS: addr - location of the error (subroutine/function/handler name)
        ' status - status information (if available) e.g. error code
        ' statusText - description of status information
        Dim sFile As System.IO.StreamWriter
        Dim strFilePath As String
        ' GetTempPath returns a path that ends in a separator, so the file name can be added
        ' directly. The log lives in the current user's temp folder.
        strFilePath = System.IO.Path.GetTempPath & "TolSizingLog.txt"
        If System.IO.File.Exists(strFilePath) Then
            sFile = System.IO.File.AppendText(strFilePath)
        Else
            sFile = System.IO.File.CreateText(strFilePath)
        End If
        Dim s As String
        s = "[" & addr & "]" & ControlChars.CrLf
        s = s & "date: " & CStr(Now) & ControlChars.CrLf
        s = s & "status: " & status & ControlChars.CrLf
        s = s & "statusText: " & statusText & ControlChars.CrLf
        s = s & "*****" & ControlChars.CrLf

        ' s already ends with CrLf and WriteLine adds another, so each entry is followed by a
        ' blank line after the ***** marker.
        sFile.WriteLine(s)

        sFile.Close()
    End Sub

End Module

' Each function returns False for Nothing or for a name containing any character the platform
' forbids, and they differ only in the forbidden set, so an empty string passes.
Imports System.IO

Public Module InputValidation
    Function IsValidPathName(ByVal name As String) As Boolean
        Dim invalidChars As Char() = Path.GetInvalidPathChars()
        ' InStr treats Nothing as empty, so without this check Nothing would be accepted.
        If name Is Nothing Then
            Return False
        End If
        ' does the path contain any prohibited characters
        For Each c As Char In invalidChars
            ' InStr returns 0 when the character is absent.
            If InStr(name, c) > 0 Then
                Return False
            End If
        Next
        Return True
    End Function

    Function IsValidFileName(ByVal name As String) As Boolean
        ' This set also contains the separator '/', so "a/b" passes IsValidPathName but fails
        ' here.
        Dim invalidChars As Char() = Path.GetInvalidFileNameChars()
        If name Is Nothing Then
            Return False
        End If
        ' does the file name contain any prohibited characters
        For Each c As Char In invalidChars
            If InStr(name, c) > 0 Then
                Return False
            End If
        Next
        Return True
    End Function
End Module

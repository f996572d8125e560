''' <summary>
''' Shifts each letter and digit thirteen places along a 62-character alphabet of A–Z, a–z and 0–9,
''' wrapping at the end. EnCode shifts forward and DeCode maps back, so DeCode(EnCode(s)) returns s.
''' Both methods rebuild the same alphabet on every call and share no state.
''' </summary>
Public Class crypt


    Function DeCode(ByVal pText) As String
        Dim nCount
        Dim PlainText = "", ChipherText, Position
        Dim MainString
        MainString = ""
        For nCount = 0 To 25
            MainString = MainString & Chr(65 + nCount)
        Next
        For nCount = 0 To 25
            MainString = MainString & Chr(97 + nCount)
        Next
        For nCount = 0 To 9
            MainString = MainString & nCount
        Next
        ' Characters 14–62 followed by 1–13, so each position holds the character 13 places later:
        ' 'A' becomes 'N', 'Z' becomes 'm', '9' becomes 'M'.
        ChipherText = Mid(MainString, 14, Len(MainString) - 13) & Left(MainString, 13)
        For nCount = 1 To Len(pText)
            ' The lookup is in ChipherText and the output comes from MainString, the reverse of
            ' EnCode, so 'N' gives back 'A'; with 62 characters, encoding twice does not restore
            ' text.
            Position = InStr(ChipherText, Mid(pText, nCount, 1))
            If Position = 0 Then
                PlainText = PlainText & Mid(pText, nCount, 1)
            Else
                PlainText = PlainText & Mid(MainString, Position, 1)
            End If
        Next
        DeCode = PlainText
    End Function

    Function EnCode(ByVal pText) As String
        Dim nCount
        Dim PlainText = "", ChipherText, Position
        Dim MainString
        MainString = ""
        For nCount = 0 To 25
            MainString = MainString & Chr(65 + nCount)
        Next
        For nCount = 0 To 25
            MainString = MainString & Chr(97 + nCount)
        Next
        For nCount = 0 To 9
            MainString = MainString & nCount
        Next
        ChipherText = Mid(MainString, 14, Len(MainString) - 13) & Left(MainString, 13)
        For nCount = 1 To Len(pText)
            ' Position 0 means the character is outside the alphabet, such as a space, and it is
            ' copied unchanged.
            Position = InStr(MainString, Mid(pText, nCount, 1))
            If Position = 0 Then
                PlainText = PlainText & Mid(pText, nCount, 1)
            Else
                PlainText = PlainText & Mid(ChipherText, Position, 1)
            End If
        Next
        EnCode = PlainText
    End Function

End Class

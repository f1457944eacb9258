' Holds program-wide settings with their defaults and overrides them from Ruby.ini, which it reads
' as a stream of tokens where each recognised key token is followed by its value token.
' InitSettings returns False and leaves every default in place when the file is absent. Tokens
' that match no key are skipped.
Imports System.IO
Module INI
    Const lpszFileName As String = "Ruby.ini"
    Public __Version As Integer = 15
    Public __FileName As String = "propItem.txt"
    Public __NeedStringList As Boolean = True
    ''' <summary>
    ''' Four flags indexed 0 to 3, set by ClrItemSet, ClrItemUlti, ClrItemMale and ClrItemFemale in
    ''' that order.
    ''' </summary>
    Public __Clr() As Boolean = {False, False, False, False}
    Public __ClearResources As Boolean = False

    Function InitSettings() As Boolean
        If Not File.Exists(lpszFileName) Then Return False
        Ruby.Scanner.Load(lpszFileName)
        Do Until Ruby.Scanner.Finished
            Ruby.Scanner.GetToken()
            Select Case Ruby.Scanner.Token
                Case "Version"
                    ' CInt throws if the value token is not numeric, and CBool likewise throws on
                    ' text it cannot convert, so a malformed value stops loading.
                    __Version = CInt(Ruby.Scanner.GetToken)
                    ' A Version outside 15 to 19 falls back to 15, so 20 becomes 15 while 17 is
                    ' kept.
                    If __Version < 15 Or __Version > 19 Then __Version = 15
                Case "FileName"
                    __FileName = Ruby.Scanner.GetToken
                Case "UseStringList"
                    __NeedStringList = CBool(Ruby.Scanner.GetToken)
                Case "ClearResources"
                    __ClearResources = CBool(Ruby.Scanner.GetToken)
                Case "ClrItemSet"
                    __Clr(0) = CBool(Ruby.Scanner.GetToken)
                Case "ClrItemUlti"
                    __Clr(1) = CBool(Ruby.Scanner.GetToken)
                Case "ClrItemMale"
                    __Clr(2) = CBool(Ruby.Scanner.GetToken)
                Case "ClrItemFemale"
                    __Clr(3) = CBool(Ruby.Scanner.GetToken)
            End Select
        Loop
        Return True
    End Function
End Module

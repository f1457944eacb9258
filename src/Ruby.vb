Namespace Global.Ruby
    ''' <summary>
    ''' Reads one text at a time, shared by all callers: tokens split by white space, a double-quoted
    ''' run kept whole with its quotes, and // and /* */ comments passed over.
    ''' </summary>
    Public NotInheritable Class Scanner
        Private Shared Data As String = ""
        Private Shared Pos As Integer = 0
        Public Shared Token As String = ""
        ''' <summary>
        ''' True once only white space is left. Callers may set it to stop reading.
        ''' </summary>
        Public Shared Finished As Boolean = True

        Public Shared Function Load(lpszFile As String) As Boolean
            If Not IO.File.Exists(lpszFile) Then Return False
            Return LoadText(IO.File.ReadAllText(lpszFile))
        End Function

        Public Shared Function LoadText(Text As String) As Boolean
            Data = Text
            Pos = 0
            Token = ""
            CheckFinished()
            Return True
        End Function

        Public Shared Sub Unload()
            Data = ""
            Pos = 0
            Finished = True
        End Sub

        ''' <summary>
        ''' The scanner stays right after the token, so GetLastFull still reads the rest of its line.
        ''' "" at the end of the text.
        ''' </summary>
        Public Shared Function GetToken() As String
            Do While Pos < Data.Length
                If Char.IsWhiteSpace(Data(Pos)) Then
                    Pos += 1
                ElseIf IsAt("//") Then
                    Pos = LineEnd()
                ElseIf IsAt("/*") Then
                    Pos = Data.IndexOf("*/", Pos + 2)
                    Pos = If(Pos < 0, Data.Length, Pos + 2)
                Else
                    Exit Do
                End If
            Loop

            Dim Start As Integer = Pos
            Dim Quoted As Boolean = False
            Do While Pos < Data.Length
                If Data(Pos) = """"c Then
                    Quoted = Not Quoted
                ElseIf Not Quoted AndAlso (Char.IsWhiteSpace(Data(Pos)) OrElse IsAt("//") OrElse IsAt("/*")) Then
                    Exit Do
                End If
                Pos += 1
            Loop

            Token = Data.Substring(Start, Pos - Start)
            CheckFinished()
            Return Token
        End Function

        ''' <summary>
        ''' The rest of the current line without the white space around it; the scanner then stands
        ''' on the next line.
        ''' </summary>
        Public Shared Function GetLastFull() As String
            Dim EndPos As Integer = LineEnd()
            Token = Data.Substring(Pos, EndPos - Pos).Trim()
            Pos = Math.Min(EndPos + 1, Data.Length)
            CheckFinished()
            Return Token
        End Function

        Private Shared Function IsAt(Text As String) As Boolean
            Return String.CompareOrdinal(Data, Pos, Text, 0, Text.Length) = 0
        End Function

        Private Shared Function LineEnd() As Integer
            Dim EndPos As Integer = Data.IndexOf(vbLf, Pos)
            Return If(EndPos < 0, Data.Length, EndPos)
        End Function

        Private Shared Sub CheckFinished()
            Dim i As Integer = Pos
            Do While i < Data.Length AndAlso Char.IsWhiteSpace(Data(i))
                i += 1
            Loop
            Finished = i >= Data.Length
        End Sub
    End Class

    Public NotInheritable Class xHttp
        ''' <summary>
        ''' An HTTP GET through the system's proxy setting; the body as text, or "" when the request
        ''' fails.
        ''' </summary>
        Public Shared Function GetResponse(Url As String) As String
            Try
                Using Client As New Net.WebClient()
                    Return Client.DownloadString(Url)
                End Using
            Catch
                Return ""
            End Try
        End Function
    End Class
End Namespace

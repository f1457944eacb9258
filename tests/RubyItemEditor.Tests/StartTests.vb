Public Class StartTests
    <Fact>
    Public Sub LoadersListTheExampleItemsWithTheirColours()
        OnUiThread(
            Sub()
                ' Items are added only after Scratch and LoadAll have run, and the form's
                ' ListView1 is read only after ProjectCmn.AddItems has filled it.
                Scratch()
                LoadAll()
                ProjectCmn.AddItems()
                Dim List As ListView = Global.Ruby___Item_Editor.My.MyProject.Forms.ItemEditor.ListView1
                ' Rows are keyed by their text, so a repeated item name keeps only the last row's
                ' colour and lowers the count.
                Dim Colours As New Dictionary(Of String, Color)
                For Each Row As ListViewItem In List.Items
                    Colours(Row.Text) = Row.BackColor
                Next
                Assert.Equal(8, Colours.Count)
                Assert.Equal(Color.Green, Colours("Leather Set (M)"))
                Assert.Equal(Color.DarkViolet, Colours("Hero Blade"))
                Assert.Equal(Color.DarkViolet, Colours("Shadow Dagger@"))
                Assert.Equal(Color.DeepSkyBlue, Colours("Leather Boots (M)"))
                Assert.Equal(Color.DeepPink, Colours("Silk Gloves (F)"))
                ' A plain item is expected to keep the list's own background colour, which shows
                ' that no colour was applied to it.
                Assert.Equal(List.BackColor, Colours("Wooden Sword"))
                Assert.Equal(List.BackColor, Colours("Island Ticket"))
            End Sub)
    End Sub
End Class

Public Class UpdateCheckTests
    Private Const Address As String = "http://updates.example/Ruby/?From=Ruby_Item_Editor&Info="

    <Fact>
    Public Sub AsksTheStandInThroughTheProxySettingAndGetsNothingWhenNoneAnswers()
        ' The default proxy is shared by the whole process, so it is saved here and restored in
        ' Finally even when an assert fails.
        Dim Saved As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Try
            Dim Port As Integer = FreePort()
            UpdateServer.Start(Port, "Beta 0.4", "http://updates.example/Ruby/setup.exe")
            ' Requests are sent through the proxy to the local server on Port, and the Info value
            ' chooses which configured string comes back.
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & Port)
            Assert.Equal("Beta 0.4", Ruby.xHttp.GetResponse(Address & "Version"))
            Assert.Equal("http://updates.example/Ruby/setup.exe", Ruby.xHttp.GetResponse(Address & "Download"))
            ' Nothing listens on this second free port, so GetResponse is expected to return an
            ' empty string instead of throwing.
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & FreePort())
            Assert.Equal("", Ruby.xHttp.GetResponse(Address & "Version"))
        Finally
            Net.WebRequest.DefaultWebProxy = Saved
        End Try
    End Sub

    <Fact>
    Public Sub AnotherVersionAsksWhetherToUpdateAndNoGoesOn()
        OnUiThread(
            Sub()
                Scratch()
                ' The answer is queued before ShowEditor, and WaitUntil then blocks until the
                ' update prompt has been answered.
                AnswerNextDialog("No")
                Dim Editor As ItemEditor = ShowEditor("Beta 0.4")
                WaitUntil(Function() Answered IsNot Nothing)
                Assert.Equal("Ruby - Update: There is a new update available." & vbCrLf & "Would you like to update ?", Answered)
                ' Answering No must leave the editor open with its eight items loaded.
                Assert.True(Editor.Visible)
                Assert.Equal(8, Editor.ListView1.Items.Count)
            End Sub)
    End Sub
End Class

Public Class ResourceTests
    <Fact>
    Public Sub ClearRunsAsTheResourceThreadCallsIt()
        ' The test passes as long as Clear raises no exception on the test thread.
        Resource.Clear()
    End Sub
End Class

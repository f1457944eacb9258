''' <summary>
''' Item > Remove, answered Yes, then Menu > Save, and the files loaded again.
''' </summary>
Public Class RemoveTests
    ''' <summary>
    ''' Removes the named row through the menu with Yes already queued, and saves. It then empties
    ''' the tables and loads every file again from the scratch folder, so later asserts see only
    ''' what Save wrote.
    ''' </summary>
    Private Shared Sub RemoveSaveAndReload(Editor As ItemEditor, Name As String)
        Selects(Editor, Name)
        AnswerNextDialog("Yes")
        Editor.RemoveToolStripMenuItem.PerformClick()
        Assert.Equal("Removed """ & Name & """", Editor.ToolStripStatusLabel1.Text)
        Editor.SaveToolStripMenuItem.PerformClick()
        Assert.Equal("Saved successfully!", Editor.ToolStripStatusLabel1.Text)
        Reset()
        LoadAll()
    End Sub

    ''' <summary>
    ''' Seven items must remain after the Island Ticket (II_SYS_TICKET_ISLAND) is removed. The saved
    ''' propItem.txt must equal the example's rows without that one, and no ticket may be left.
    ''' </summary>
    Private Shared Sub AssertTheOtherItemsAsTheyWere()
        Assert.Equal(7, ProjectCmn.ItemCount)
        Dim Rows As New List(Of String)
        For Each Row As String In Lines(IO.Path.Combine(ExampleFolder, "propItem.txt"))
            If Not Row.Contains("II_SYS_TICKET_ISLAND") Then Rows.Add(Row)
        Next
        Dim Saved As New List(Of String)
        ' Skip(1) passes over the header line that Save writes first. Trailing tabs are cut from
        ' the saved rows before they are compared with the example's.
        For Each Row As String In Lines("propItem.txt").Skip(1)
            Saved.Add(Row.TrimEnd(ControlChars.Tab))
        Next
        Assert.Equal(Rows, Saved)
        Assert.Equal(0, ProjectCmn.TicketCount)
    End Sub

    <Fact>
    Public Sub RemovedItemIsGoneWithItsStringsAndTicket()
        OnUiThread(
            Sub()
                Scratch()
                RemoveSaveAndReload(ShowEditor(), "Island Ticket")
                AssertTheOtherItemsAsTheyWere()
                ' The string list is flat, keys and texts in turn, so both the removed item's key
                ' and its description must be gone from it.
                Assert.Equal(28, ResData.Text.ptrStringArray.Count)
                Assert.DoesNotContain("IDS_PROPITEM_TXT_000014", ResData.Text.ptrStringArray.Cast(Of String))
                Assert.DoesNotContain("Lets you sail to the island.", ResData.Text.ptrStringArray.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub RemoveWorksWithoutAStringTable()
        OnUiThread(
            Sub()
                ' With UseStringList 0 a row shows the item's name key instead of its name, so the
                ' row to remove is IDS_PROPITEM_TXT_000014. The string file must come out
                ' unchanged.
                Scratch("UseStringList 0")
                RemoveSaveAndReload(ShowEditor(), "IDS_PROPITEM_TXT_000014")
                AssertTheOtherItemsAsTheyWere()
                Assert.Equal(IO.File.ReadAllText(IO.Path.Combine(ExampleFolder, "propItem.txt.txt")), IO.File.ReadAllText("propItem.txt.txt"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnItemWhoseStringsAreNotInTheTableIsAppliedAndRemoved()
        OnUiThread(
            Sub()
                Scratch()
                ' Only the first 14 lines of the string table are kept, so the Island Ticket's
                ' strings are missing and its row shows the bare key. Apply and Remove must still
                ' work on that row and leave the other items as they were.
                IO.File.WriteAllLines("propItem.txt.txt", Lines("propItem.txt.txt").Take(14))
                Dim Editor As ItemEditor = ShowEditor()
                Selects(Editor, "IDS_PROPITEM_TXT_000014")
                Editor.Button1.PerformClick()
                Selects(Editor, "Wooden Sword")
                Assert.Equal("21", Editor.TB_ID.Text)
                RemoveSaveAndReload(Editor, "IDS_PROPITEM_TXT_000014")
                AssertTheOtherItemsAsTheyWere()
            End Sub)
    End Sub

    <Fact>
    Public Sub AppliedNameIsTheRowThatOpensAndRemovesTheItem()
        OnUiThread(
            Sub()
                Scratch()
                Dim Editor As ItemEditor = ShowEditor()
                Selects(Editor, "Wooden Sword")
                Editor.TB_Name.Text = "Oak Sword"
                Editor.Button1.PerformClick()
                Selects(Editor, "Hero Blade")
                ' Selecting another row and coming back checks two things: the list row itself was
                ' renamed by Apply, and it still opens item 21.
                Selects(Editor, "Oak Sword")
                Assert.Equal("21", Editor.TB_ID.Text)
                RemoveSaveAndReload(Editor, "Oak Sword")
                Assert.Equal(7, ProjectCmn.ItemCount)
                Assert.DoesNotContain("II_WEA_SWD_WOODEN", IO.File.ReadAllText("propItem.txt"))
                Assert.DoesNotContain("Oak Sword", IO.File.ReadAllText("propItem.txt.txt"))
            End Sub)
    End Sub
End Class

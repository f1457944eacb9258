''' <summary>
''' The jobs of the main form, through its own handlers on a scratch copy of example/.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' Each test runs on an STA thread of its own through OnUiThread, so ShowEditor returns that
    ''' thread's own default ItemEditor. Scratch gives it a fresh copy of example/ as the current
    ''' folder, with the tables emptied.
    ''' </summary>
    <Fact>
    Public Sub SelectingAnItemFillsTheThreeTabs()
        OnUiThread(
            Sub()
                Scratch()
                Dim Editor As ItemEditor = ShowEditor()
                ' Selects marks only the row whose text equals the name, then pumps events once,
                ' so the form's selection handlers have already filled the fields when the asserts
                ' read them.
                Selects(Editor, "Wooden Sword")
                Assert.Equal("21", Editor.TB_ID.Text)
                Assert.Equal("A plain practice sword.", Editor.TB_Description.Text)
                ' NumericUpDown.Value is a Decimal, so the expected numbers carry the D suffix.
                Assert.Equal(120D, Editor.NUD_PRICE.Value)
                Assert.Equal("Mercenary", Editor.CB_JOB.Text)
                Assert.Equal("itm_wooden_sword.dds", Editor.TB_ICON.Text)
                Assert.Equal("wooden_sword", Editor.TB_MODEL.Text)
                Assert.Equal(14D, Editor.NUD_ATK_MAX.Value)
                Assert.Equal("Normal", Editor.CB_ATKSPEED.Text)
                Assert.Equal("DST_DEX", Editor.CB_DST_EFFECT2.Text)
                Assert.Equal(2D, Editor.NUD_DST_VALUE2.Value)
                ' A blinkwing and a ticket fill their own fields, not the weapon ones, so each
                ' kind is checked on the fields of its own tab.
                Selects(Editor, "Blinkwing (Harbor)")
                Assert.Equal("2", Editor.TB_BLINKWING_ID.Text)
                Assert.Equal("3400", Editor.TB_BLINKWING_Z.Text)
                Assert.Equal("harbor", Editor.TB_BLINKWING_KEYWORD.Text)
                Selects(Editor, "Island Ticket")
                Assert.Equal("3", Editor.TB_TICKET_ID.Text)
                Assert.Equal("768", Editor.TB_TICKET_Z.Text)
                Assert.Equal("60", Editor.TB_TICKET_DURABILITY.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyStoresTheChangedFieldsAndSaysSo()
        OnUiThread(
            Sub()
                Scratch()
                Dim Editor As ItemEditor = ShowEditor()
                Selects(Editor, "Wooden Sword")
                ' Button1 is Apply. The test expects the status to say there is nothing to update
                ' while every field still matches the stored item.
                Editor.Button1.PerformClick()
                Assert.Equal("Nothing to update!", Editor.ToolStripStatusLabel1.Text)
                Editor.TB_Name.Text = "Oak Sword"
                Editor.NUD_PRICE.Value = 150
                Editor.Button1.PerformClick()
                Assert.Equal("Updated ""Oak Sword""", Editor.ToolStripStatusLabel1.Text)
                ' After the rename the item is found under its new shown name. Its define stays
                ' II_WEA_SWD_WOODEN, and its cost is held as the text "150".
                Dim Index As Integer = ProjectCmn.GetItemIndex("Oak Sword")
                Assert.Equal("II_WEA_SWD_WOODEN", ResData.Item(Index).dwID)
                Assert.Equal("150", ResData.Item(Index).dwCost)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetFillsTheFieldsAgainFromTheStoredItem()
        OnUiThread(
            Sub()
                Scratch()
                Dim Editor As ItemEditor = ShowEditor()
                Selects(Editor, "Hero Blade")
                Editor.TB_Name.Text = "Zero Blade"
                Editor.CB_HANDED.SelectedIndex = 1
                ' Button2 takes the name and the handed choice back from the stored item, throwing
                ' away both edits made in the form.
                Editor.Button2.PerformClick()
                Assert.Equal("Hero Blade", Editor.TB_Name.Text)
                Assert.Equal("Two", Editor.CB_HANDED.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesOnlyTheChangedTables()
        OnUiThread(
            Sub()
                Scratch()
                Dim Editor As ItemEditor = ShowEditor()
                Selects(Editor, "Silk Gloves (F)")
                Editor.TB_Description.Text = "Gloves of fine silk."
                Editor.Button1.PerformClick()
                ' This edit changes only the description, so the test expects the new text under
                ' the item's string key in propItem.txt.txt. The other three files must stay equal
                ' to the example's, character for character.
                Editor.SaveToolStripMenuItem.PerformClick()
                Assert.Equal("Saved successfully!", Editor.ToolStripStatusLabel1.Text)
                Assert.Contains("IDS_PROPITEM_TXT_000011" & vbTab & "Gloves of fine silk.", Lines("propItem.txt.txt"))
                For Each Untouched As String In {"ticket.inc", "propItem.txt", "mdlDyna.inc"}
                    Assert.Equal(IO.File.ReadAllText(IO.Path.Combine(ExampleFolder, Untouched)), IO.File.ReadAllText(Untouched))
                Next
                ' A second save straight after finds no table marked as changed.
                Editor.SaveToolStripMenuItem.PerformClick()
                Assert.Equal("Nothing to save!", Editor.ToolStripStatusLabel1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveLeavesAnEmptyModelListAsAnEmptyFile()
        OnUiThread(
            Sub()
                Scratch()
                ' The model file is emptied before the form loads, so the model list is empty when
                ' Save runs. The file must come out as empty text, with no header line added.
                IO.File.WriteAllText("mdlDyna.inc", "")
                Dim Editor As ItemEditor = ShowEditor()
                Selects(Editor, "Wooden Sword")
                Editor.TB_MODEL.Text = "oak_sword"
                Editor.Button1.PerformClick()
                Editor.SaveToolStripMenuItem.PerformClick()
                Assert.Equal("Saved successfully!", Editor.ToolStripStatusLabel1.Text)
                Assert.Equal("", IO.File.ReadAllText("mdlDyna.inc"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseIsRefusedWhileSaving()
        OnUiThread(
            Sub()
                Scratch()
                Dim Editor As ItemEditor = ShowEditor()
                Selects(Editor, "Wooden Sword")
                Editor.TB_Description.Text = "A sword for practice."
                Editor.Button1.PerformClick()
                ' Closing records whether FormClosing fired at all. It must stay False, because
                ' the close request arrives while Save is still running.
                Dim Closing As Boolean = False
                AddHandler Editor.FormClosing, Sub() Closing = True
                ' The timer started here clicks OK on the warning that opens inside Save's loop.
                ' It also stores the warning's caption and text in Answered.
                AnswerNextDialog("OK")
                ' Save calls DoEvents while it writes a changed table, so the queued click runs
                ' inside it.
                Editor.BeginInvoke(New Action(AddressOf Editor.CloseToolStripMenuItem.PerformClick))
                ' PerformClick runs Save to its end before returning. By then the queued close and
                ' its warning have already run inside it.
                Editor.SaveToolStripMenuItem.PerformClick()
                Assert.Equal("Ruby: Please wait until all tasks have been completed. Otherwise, data loss can occur.", Answered)
                Assert.False(Closing)
                Assert.Equal("Saved successfully!", Editor.ToolStripStatusLabel1.Text)
                ' The refused close leaves the form shown, and Save still reaches its success
                ' message.
                Assert.True(Editor.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchThenFindNextWrapsToTheTop()
        OnUiThread(
            Sub()
                Scratch()
                Dim Editor As ItemEditor = ShowEditor()
                ' LEATHER is typed into the search dialog's text box before OK is clicked. The
                ' first match becomes the selected row.
                AnswerNextDialog("OK", "LEATHER")
                Editor.SearchToolStripMenuItem.PerformClick()
                Assert.Equal("Leather Boots (M)", Editor.ListView1.SelectedItems(0).Text)
                ' The test pins this sequence of Find Next presses: from Leather Boots (M) to
                ' Leather Set (M), then Leather Set (M) again, then back to Leather Boots (M) at
                ' the top.
                Editor.FindNextToolStripMenuItem.PerformClick()
                Assert.Equal("Leather Set (M)", Editor.ListView1.SelectedItems(0).Text)
                Editor.FindNextToolStripMenuItem.PerformClick()
                Assert.Equal("Leather Set (M)", Editor.ListView1.SelectedItems(0).Text)
                Editor.FindNextToolStripMenuItem.PerformClick()
                Assert.Equal("Leather Boots (M)", Editor.ListView1.SelectedItems(0).Text)
            End Sub)
    End Sub
End Class

''' <summary>
''' An item applied unchanged and saved keeps its flag, attack speed and Version 16 columns.
''' </summary>
Public Class SaveColumnsTests
    ''' <summary>
    ''' Reads each item into the form and stores it back without any edit, so the status shows
    ''' nothing to update. Then only the item table is marked changed and saved. The file past its
    ''' header must match the rows read at the start.
    ''' </summary>
    Private Shared Sub ApplyEachItemUnchangedAndSave()
        Dim Rows As String() = Lines("propItem.txt")
        Dim Editor As ItemEditor = ShowEditor()
        For i As Integer = 0 To ProjectCmn.ItemCount - 1
            ProjectCmn.GetItem(i)
            ProjectCmn.SetItem(i)
        Next
        Assert.Equal("Nothing to update!", Editor.ToolStripStatusLabel1.Text)
        ' Marking this table as changed makes Save rewrite propItem.txt, which the comparison
        ' below reads.
        ProjectCmn.IsUpdated(1) = True
        Editor.SaveToolStripMenuItem.PerformClick()
        Assert.Equal(Rows, Lines("propItem.txt").Skip(1).Select(Function(Row) Row.TrimEnd(ControlChars.Tab)))
    End Sub

    <Fact>
    Public Sub Version15RowsComeBackTheSame()
        OnUiThread(
            Sub()
                Scratch()
                ApplyEachItemUnchangedAndSave()
            End Sub)
    End Sub

    <Fact>
    Public Sub Version16RowsKeepAllElevenNewColumns()
        OnUiThread(
            Sub()
                ' Version 16 rows carry eleven more columns. c1 to c11 are appended so each one
                ' can be seen to survive the round trip, and the last one reads back as
                ' nResetBindCondition.
                Scratch("Version 16")
                Dim Rows As New List(Of String)
                For Each Row As String In Lines("propItem.txt")
                    Rows.Add(Row & vbTab & String.Join(vbTab, Enumerable.Range(1, 11).Select(Function(i) "c" & i)))
                Next
                IO.File.WriteAllLines("propItem.txt", Rows)
                ApplyEachItemUnchangedAndSave()
                Reset()
                LoadAll()
                Assert.Equal("c11", ResData.Item(0).nResetBindCondition)
            End Sub)
    End Sub

    <Fact>
    Public Sub FlagEntriesSaveAsTheirCodesAndAnUnknownFlagUnchanged()
        OnUiThread(
            Sub()
                ' The form's flag box is used without showing the form. Each code read into the
                ' box must come back as the same code, "=" included. After "=", choosing index 2
                ' must yield 4.
                Dim Box As ComboBox = Global.Ruby___Item_Editor.My.MyProject.Forms.ItemEditor.CB_FLAG
                For Each Flag As String In {"=", "1", "4", "2"}
                    CItem.GetFlag(Flag, Box)
                    Assert.Equal(Flag, CItem.SetFlag(Box))
                Next
                CItem.GetFlag("=", Box)
                Box.SelectedIndex = 2
                Assert.Equal("4", CItem.SetFlag(Box))
            End Sub)
    End Sub

    <Fact>
    Public Sub EachSpeedReadsBackAsTheSameChoiceInAnyCulture()
        ' Each of the six speed choices must read back as the same index in a second culture with
        ' other number formatting. The thread's culture is put back afterwards, even when an
        ' assert fails.
        Dim Saved As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Try
            For Each Culture As String In {"en-US", "de-DE"}
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(Culture)
                For Index As Integer = 0 To 5
                    Assert.Equal(Index, CItem.GetItemSpeed(CItem.SetItemSpeed(Index)))
                Next
            Next
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Saved
        End Try
    End Sub
End Class

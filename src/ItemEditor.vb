''' <summary>
''' Hosts the item editor: on first show it loads headers, tickets, the optional string table, the
''' item file and models, fills and sorts the list, then enables editing. Selecting a row loads that
''' item into the editor by looking up its row text; CurrentIndex holds that data index for apply,
''' reload and remove, and -1 means nothing is selected. Two threads are created with the form and
''' started from the Shown handler: a one-time update check and an endless resource-clearing loop.
''' IsSaving is shared by save, close and form closing, and search state is shared by Search and
''' Find Next.
''' </summary>
Public Class ItemEditor
    Private Const Version As String = "Beta 0.3"
    Private CurrentIndex As Integer = -1
    ''' <summary>
    ''' Both threads are created with the form but started only in the Shown handler. A Thread can
    ''' be started once, and the Shown handler runs once per form.
    ''' </summary>
    Private UpdateThread As New Threading.Thread(AddressOf CheckUpdate)
    Private ResourceThread As New Threading.Thread(AddressOf TResource)
    Private IsSaving As Boolean = False

    ''' <summary>
    ''' Runs on UpdateThread. Any answer that differs from Version triggers the prompt, whether it
    ''' is newer or older. Only an absolute http or https address is opened, through the default
    ''' handler.
    ''' </summary>
    Private Sub CheckUpdate()

        If My.Computer.Network.IsAvailable Then
            Dim NewVersion, DownloadAddress As String

            NewVersion = Ruby.xHttp.GetResponse("http://updates.example/Ruby/?From=Ruby_Item_Editor&Info=Version")
            DownloadAddress = Ruby.xHttp.GetResponse("http://updates.example/Ruby/?From=Ruby_Item_Editor&Info=Download")

            If NewVersion <> Version Then
                If MessageBox.Show("There is a new update available." + vbCrLf + "Would you like to update ?", "Ruby - Update", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    Dim DownloadUri As Uri = Nothing
                    If Uri.TryCreate(DownloadAddress, UriKind.Absolute, DownloadUri) AndAlso (DownloadUri.Scheme = Uri.UriSchemeHttp OrElse DownloadUri.Scheme = Uri.UriSchemeHttps) Then
                        Process.Start(DownloadUri.AbsoluteUri)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loops forever, clearing Resource once a second. It is started only when the ini enables
    ''' __ClearResources.
    ''' </summary>
    Private Sub TResource()

        Do
            Resource.Clear()
            Threading.Thread.Sleep(1000)
        Loop

    End Sub

    Private Sub ItemEditor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.icon

        If Not INI.InitSettings() Then
            MessageBox.Show("Could not find Ruby.ini!", "Ruby - Item Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Application.Exit raises FormClosing, whose End hangs under Mono inside Application.Exit
            ' and leaves the process alive with no window; End stops it, as after any other missing
            ' file.
            End
        End If

        ' Strips quote characters so later steps get a bare name: LoadInc and the status text.
        INI.__FileName = INI.__FileName.Replace(ControlChars.Quote, String.Empty)

        ' Title
        Me.Text = Me.Text & " " & Version

    End Sub

    Private Sub ItemEditor_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        ' Panels and toolbar stay disabled while loading so nothing can be edited or searched
        ' against partial data. Search and Find Next also check ToolStrip1.Enabled.
        Panel1.Enabled = False
        Panel2.Enabled = False
        ToolStrip1.Enabled = False

        ' Suspends list redraw while AddItems fills it; EndUpdate below resumes it. All loading
        ' runs synchronously on the UI thread, so the form does not respond until the status reads
        ' Ready.
        Me.ListView1.BeginUpdate()

        UpdateThread.Start()
        If INI.__ClearResources Then ResourceThread.Start()

        ToolStripStatusLabel1.Text = "Init Bindings"
        CFunction.InitBindings()

        ToolStripStatusLabel1.Text = "Loading defineWorld.h"
        ProjectCmn.LoadHeader("defineWorld.h", ResData.Text.ptrMapArray, "WI_")
        ToolStripStatusLabel1.Text = "Loading defineJob.h"
        ProjectCmn.LoadHeader("defineJob.h", ResData.Text.ptrJobArray, "JOB_")
        ToolStripStatusLabel1.Text = "Loading defineItem.h"
        ProjectCmn.LoadHeader("defineItem.h", ResData.Text.ptrIdArray, "II_")
        ToolStripStatusLabel1.Text = "Loading defineItemKind.h"
        ProjectCmn.LoadHeader("defineItemKind.h", ResData.Text.ptrItemKindArray, "WEAPON_")
        ToolStripStatusLabel1.Text = "Loading ticket.inc"
        ProjectCmn.LoadTicket("ticket.inc")

        ' The string table is loaded only when the ini asks for it. Removing an item touches
        ' ptrStringArray only under the same setting.
        If INI.__NeedStringList Then
            ToolStripStatusLabel1.Text = "Loading propItem.txt.txt"
            ProjectCmn.LoadString("propItem.txt.txt")
        End If

        ToolStripStatusLabel1.Text = "Loading " & INI.__FileName
        ProjectCmn.LoadInc(INI.__FileName)
        ToolStripStatusLabel1.Text = "Loading MdlDyna.inc"
        ProjectCmn.LoadModel("mdlDyna.inc")

        ToolStripStatusLabel1.Text = "Adding Items"
        ProjectCmn.AddItems()

        ' Sort List
        ListView1.Sorting = SortOrder.Ascending
        ListView1.Sort()

        ' Clear Resource Data
        Ruby.Scanner.Unload()

        ToolStripStatusLabel1.Text = "Ready"
        Me.ListView1.EndUpdate()

        ' Enable control
        ToolStrip1.Enabled = True
        Panel1.Enabled = True
        Panel2.Enabled = True

    End Sub

    ''' <summary>
    ''' End ends the whole process, including the endless resource loop. New threads are foreground
    ''' threads by default and would otherwise keep the process alive. Closing is refused while
    ''' IsSaving is set.
    ''' </summary>
    Private Sub ItemEditor_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If IsSaving Then
            MessageBox.Show("Please wait until all tasks have been completed. Otherwise, data loss can occur.", "Ruby", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        Else
            End
        End If

    End Sub

    Private Sub ListView1_ColumnWidthChanging(sender As System.Object, e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles ListView1.ColumnWidthChanging

        ' Cancelling and restoring the current width keeps every column at its designed size.
        e.Cancel = True
        e.NewWidth = Me.ListView1.Columns.Item(e.ColumnIndex).Width

    End Sub

    Private Sub ListView1_Click(sender As System.Object, e As System.EventArgs) Handles ListView1.Click

        Try
            ' SelectedItems is empty when a row is deselected, for example during a selection
            ' change. Item(0) then throws, and the empty Catch leaves CurrentIndex unchanged.
            CurrentIndex = ProjectCmn.GetItemIndex(ListView1.SelectedItems.Item(0).Text)
            ProjectCmn.GetItem(CurrentIndex)
        Catch
        End Try

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        Try
            CurrentIndex = ProjectCmn.GetItemIndex(ListView1.SelectedItems.Item(0).Text)
            ProjectCmn.GetItem(CurrentIndex)
        Catch
        End Try

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        If IsSaving Then
            MessageBox.Show("Please wait until all tasks have been completed. Otherwise, data loss can occur.", "Ruby", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.Close()
        End If

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        If IsSaving Then
            MessageBox.Show("The task is already in progress.", "Ruby", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Button1.Enabled = False
            ' IsSaving is true only while CFunction.Save runs, and Button1 is disabled for the
            ' same span.
            IsSaving = True
            CFunction.Save()
            IsSaving = False
            Button1.Enabled = True
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If CurrentIndex > -1 Then
            ' The row's text is the key by which the list finds the item, so the item's row takes
            ' the applied name.
            Dim Name As String = CItem.GetItemString(ResData.Item(CurrentIndex).szName)
            ProjectCmn.SetItem(CurrentIndex)
            For Each Row As ListViewItem In ListView1.Items
                If Row.Text = Name Then
                    Row.Text = CItem.GetItemString(ResData.Item(CurrentIndex).szName)
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        If CurrentIndex > -1 Then
            ' Reloads the stored item at CurrentIndex into the editor, so edits that were not
            ' applied are replaced.
            ProjectCmn.GetItem(CurrentIndex)
        End If

    End Sub

    ''' <summary>
    ''' Shared by Search and Find Next. SearchIndex is the row where the next scan starts.
    ''' </summary>
    Private SearchIndex As Integer = 0, SearchWord As String = Nothing

    Private Sub SearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SearchToolStripMenuItem.Click

        If ToolStrip1.Enabled = False Then Exit Sub

        Dim Word As String = InputBox("Search Item", "Search")
        ' Both the word and each row text are lowered, so matching ignores case. A cancelled
        ' InputBox gives an empty string and does nothing.
        Word = Word.ToLower()

        If Word <> String.Empty Then

            SearchWord = Word
            SearchIndex = 0

            For I = SearchIndex To ListView1.Items.Count - 1
                If ListView1.Items(I).Text.ToLower().Contains(SearchWord) = True Then
                    ListView1.Items(I).Selected = True
                    ListView1.Items(I).EnsureVisible()
                    ListView1.Items(I).Focused = True

                    SearchIndex = I + 1
                    Exit For
                End If
            Next

            ' After a match SearchIndex is the matched row plus one, so a match at row 0 gives 1.
            ' SearchIndex can therefore still be 0 only when nothing matched.
            If SearchIndex = 0 Then MessageBox.Show("No item was found.", "Ruby - Search", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub FindNextToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FindNextToolStripMenuItem.Click

        If ToolStrip1.Enabled = False Then Exit Sub

        If SearchWord <> String.Empty Then

            Dim HasChanged As Boolean = False

            For I = SearchIndex To ListView1.Items.Count - 1
                If ListView1.Items(I).Text.ToLower().Contains(SearchWord) = True Then
                    ListView1.Items(I).Selected = True
                    ListView1.Items(I).EnsureVisible()
                    ListView1.Items(I).Focused = True

                    SearchIndex = I + 1

                    HasChanged = True

                    Exit For
                End If
            Next

            ' When no further row matches, SearchIndex returns to 0, so the next Find Next starts
            ' again from the top of the list.
            If HasChanged = False Then SearchIndex = 0
        End If

    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveToolStripMenuItem.Click

        If ListView1.SelectedItems.Count > 0 Then
            ' Index is the row position in the list, while i below is the data index found by
            ' name. The two are independent because the list is sorted.
            Dim Index As Integer = ListView1.SelectedItems.Item(0).Index
            Dim Name As String = ListView1.Items(Index).Text
            Dim i, f, TicketIndex As Integer

            If MessageBox.Show("Are you sure that you want to remove " & ControlChars.Quote & Name & ControlChars.Quote & " ?", "Ruby", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                i = ProjectCmn.GetItemIndex(Name)
                Name = CItem.GetItemString(ResData.Item(i).szName)
                TicketIndex = ProjectCmn.GetTicketIndex(Name)

                ' Remove Script, only where a string table is loaded and holds the name
                If INI.__NeedStringList AndAlso ResData.Text.ptrStringArray.Contains(Name) Then
                    f = ResData.Text.ptrStringArray.IndexOf(Name)
                    ' The four removals all use f - 1 because each RemoveAt shifts the rest down. If
                    ' the name is at 10, entries 9, 10, 11 and 12 are removed.
                    ResData.Text.ptrStringArray.RemoveAt(f - 1)
                    ResData.Text.ptrStringArray.RemoveAt(f - 1)
                    ResData.Text.ptrStringArray.RemoveAt(f - 1)
                    ResData.Text.ptrStringArray.RemoveAt(f - 1)
                    ProjectCmn.IsUpdated(0) = True
                End If

                ' The slot is set to Nothing rather than removed, so the data indexes of the other
                ' items, and of rows that map to them, do not shift.
                ResData.Item(i) = Nothing
                ' IsUpdated flags 0, 1 and 3 mark which data sets this removal changed.
                ProjectCmn.IsUpdated(1) = True

                If TicketIndex > -1 Then
                    ResData.Ticket(TicketIndex) = Nothing
                    ProjectCmn.IsUpdated(3) = True
                End If

                ' Reset so Button1 and Button2 no longer act on the emptied slot.
                CurrentIndex = -1
                ListView1.Items(Index).Remove()

                ToolStripStatusLabel1.Text = "Removed " & ControlChars.Quote & Name & ControlChars.Quote
            End If
        End If

    End Sub

    Private Sub AddToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddToolStripMenuItem.Click

        ' Shows the default instance of FrmAddItem without blocking, so this form stays usable
        ' while it is open.
        FrmAddItem.Show()

    End Sub

End Class

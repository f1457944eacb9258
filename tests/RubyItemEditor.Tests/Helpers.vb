<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program keeps its tables in modules and reads its files from the current folder, so each
''' test starts from a scratch copy of example/ with the tables emptied, and runs its forms on a
''' thread of its own, which gets its own default ItemEditor.
''' </summary>
Module Helpers
    Public ReadOnly ExampleFolder As String = FindExample()
    Private ReadOnly UpdatePorts As New Dictionary(Of String, Integer)

    Private Function FindExample() As String
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(Folder, "example"))
            Folder = IO.Path.GetDirectoryName(Folder.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Return IO.Path.Combine(Folder, "example")
    End Function

    Public Function FreePort() As Integer
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Listener.Start()
        FreePort = CType(Listener.LocalEndpoint, Net.IPEndPoint).Port
        Listener.Stop()
    End Function

    ''' <summary>
    ''' A scratch copy of example/ as the current folder, Ruby.ini changed by the given lines, and
    ''' the program's tables as at its start.
    ''' </summary>
    Public Sub Scratch(ParamArray IniLines As String())
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ruby-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        For Each File As String In IO.Directory.GetFiles(ExampleFolder)
            IO.File.Copy(File, IO.Path.Combine(Folder, IO.Path.GetFileName(File)))
        Next
        If IniLines.Length > 0 Then IO.File.AppendAllLines(IO.Path.Combine(Folder, "Ruby.ini"), IniLines)
        Environment.CurrentDirectory = Folder
        Reset()
    End Sub

    ''' <summary>
    ''' The program's tables and settings as ItemEditor_Load leaves them, in the current folder.
    ''' </summary>
    Public Sub Reset()
        ProjectCmn.ItemCount = 0
        ProjectCmn.TicketCount = 0
        Array.Clear(ProjectCmn.IsUpdated, 0, 4)
        Array.Clear(ResData.Item, 0, ResData.Item.Length)
        Array.Clear(ResData.Ticket, 0, ResData.Ticket.Length)
        ResData.Text = New ResData.xText
        INI.InitSettings()
        INI.__FileName = INI.__FileName.Replace("""", "")
    End Sub

    ''' <summary>
    ''' The loaders in the order that ItemEditor_Shown calls them.
    ''' </summary>
    Public Sub LoadAll()
        ProjectCmn.LoadHeader("defineWorld.h", ResData.Text.ptrMapArray, "WI_")
        ProjectCmn.LoadHeader("defineJob.h", ResData.Text.ptrJobArray, "JOB_")
        ProjectCmn.LoadHeader("defineItem.h", ResData.Text.ptrIdArray, "II_")
        ProjectCmn.LoadHeader("defineItemKind.h", ResData.Text.ptrItemKindArray, "WEAPON_")
        ProjectCmn.LoadTicket("ticket.inc")
        If INI.__NeedStringList Then ProjectCmn.LoadString("propItem.txt.txt")
        ProjectCmn.LoadInc(INI.__FileName)
        ProjectCmn.LoadModel("mdlDyna.inc")
    End Sub

    ''' <summary>
    ''' Runs Body on a new thread, as the program's UI thread, and passes on what it throws.
    ''' </summary>
    Public Sub OnUiThread(Body As Action)
        Dim Failure As Exception = Nothing
        Dim Worker As New Threading.Thread(
            Sub()
                Try
                    Body()
                Catch ex As Exception
                    Failure = ex
                End Try
            End Sub)
        Worker.SetApartmentState(Threading.ApartmentState.STA)
        Worker.Start()
        Worker.Join()
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' The main form of this thread, shown and loaded as at the program's start, with its update
    ''' check sent through a proxy setting to an update stand-in announcing Announced, by default
    ''' this version.
    ''' </summary>
    Public Function ShowEditor(Optional Announced As String = "Beta 0.3") As ItemEditor
        If Not UpdatePorts.ContainsKey(Announced) Then
            UpdatePorts(Announced) = FreePort()
            UpdateServer.Start(UpdatePorts(Announced), Announced, "http://updates.example/download")
        End If
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & UpdatePorts(Announced))
        Dim Editor As ItemEditor = Global.Ruby___Item_Editor.My.MyProject.Forms.ItemEditor
        Editor.Show()
        WaitUntil(Function() Editor.ToolStripStatusLabel1.Text = "Ready")
        Return Editor
    End Function

    ''' <summary>
    ''' Runs the UI thread's events until Done is true, for 30 seconds at the most.
    ''' </summary>
    Public Sub WaitUntil(Done As Func(Of Boolean))
        Dim Limit As Date = Date.Now.AddSeconds(30)
        Do Until Done() OrElse Date.Now > Limit
            Application.DoEvents()
        Loop
    End Sub

    Public Sub Selects(Editor As ItemEditor, Name As String)
        For Each Row As ListViewItem In Editor.ListView1.Items
            Row.Selected = Row.Text = Name
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The caption and text of the dialog that AnswerNextDialog answered last, as "caption: text";
    ''' Mono's MessageBox keeps its text in a field of its own.
    ''' </summary>
    Public Answered As String = Nothing

    ''' <summary>
    ''' Clicks the button named Answer on the next dialog that opens over the editor, from a timer
    ''' on the UI thread while the dialog's own loop runs, after typing Typed into its text box. A
    ''' dialog shown by another thread is answered too, so the timer walks a copy of the open forms.
    ''' </summary>
    Public Sub AnswerNextDialog(Answer As String, Optional Typed As String = Nothing)
        Answered = Nothing
        Dim Clock As New Timer With {.Interval = 200}
        AddHandler Clock.Tick,
            Sub()
                For Each Dialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If TypeOf Dialog Is ItemEditor Then Continue For
                    For Each Control As Control In AllControls(Dialog)
                        If Typed IsNot Nothing AndAlso TypeOf Control Is TextBox Then Control.Text = Typed
                    Next
                    For Each Control As Control In AllControls(Dialog)
                        If TypeOf Control Is Button AndAlso Control.Text.Replace("&", "") = Answer Then
                            Clock.Stop()
                            Answered = Dialog.Text & ": " & Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Dialog)
                            CType(Control, Button).PerformClick()
                            Return
                        End If
                    Next
                Next
            End Sub
        Clock.Start()
    End Sub

    Private Iterator Function AllControls(Parent As Control) As IEnumerable(Of Control)
        For Each Child As Control In Parent.Controls
            Yield Child
            For Each Grandchild As Control In AllControls(Child)
                Yield Grandchild
            Next
        Next
    End Function

    Public Function Lines(File As String) As String()
        Return IO.File.ReadAllLines(File)
    End Function
End Module

''' <summary>
''' Ruby.Scanner, through the loaders of ProjectCmn and the model functions of CItem.
''' </summary>
Public Class ScannerTests
    ''' <summary>
    ''' Rows end in CRLF, the form Save writes. The Scanner finds line ends by LF alone and trims
    ''' what it takes, so the CR never reaches a value.
    ''' </summary>
    Private Shared Sub Write(File As String, ParamArray Rows As String())
        IO.File.WriteAllText(File, String.Join(vbCrLf, Rows) & vbCrLf)
    End Sub

    <Fact>
    Public Sub HeaderGivesNameValuePairsPastComments()
        Scratch()
        ' Only #define lines whose name has the WI_ prefix count, and both kinds of comment are
        ' passed over. A tab separates name and value just as a space does. WI_C, which comes
        ' after #endif, is not taken.
        Write("world.h", "// worlds", "#ifndef __WORLD_H__", "#define __WORLD_H__", "/* the first", "   world */", "#define WI_A" & vbTab & "7", "#define WI_B 12 // last", "#endif", "#define WI_C 13")
        Dim Header As ArrayList = Nothing
        ' Header starts as Nothing and comes back filled, so LoadHeader builds the list through
        ' its argument.
        ProjectCmn.LoadHeader("world.h", Header, "WI_")
        Assert.Equal({"WI_A", "7", "WI_B", "12"}, Header.Cast(Of String))
    End Sub

    <Fact>
    Public Sub TicketsAreReadOneRecordALine()
        Scratch()
        ResData.Text.ptrMapArray = New ArrayList From {"WI_A", "7", "WI_B", "12"}
        ' The first line is the header that Save writes. Fields split on tabs or spaces, and a
        ' trailing tab adds nothing. II_T2 comes back with 12, the value of WI_B looked up in
        ' ptrMapArray, in second place.
        Write("t.inc", "// Created with Ruby - Item List Editor", "II_T1" & vbTab & "WI_A" & vbTab & "1" & vbTab & "2" & vbTab & "3", "II_T2 WI_B 4 5 6" & vbTab)
        ProjectCmn.LoadTicket("t.inc")
        Assert.Equal(2, ProjectCmn.TicketCount)
        Assert.Equal({"II_T2", "12", "WI_B", "4", "5", "6"}, ProjectCmn.GetTicket("II_T2").Cast(Of Object).Select(Function(x) x.ToString()))
    End Sub

    <Fact>
    Public Sub StringTableKeepsEachTextWhole()
        Scratch()
        ' Each text is the rest of its line, trimmed at both ends. So a double space inside,
        ' quotes and // all stay, while a key alone on its line gets empty text.
        Write("s.txt", "// Created with Ruby - Item List Editor", "IDS_A" & vbTab & "Hello  World ", "IDS_B", "IDS_C" & vbTab & "Say ""hi"" // not a comment")
        ProjectCmn.LoadString("s.txt")
        Assert.Equal({"IDS_A", "Hello  World", "IDS_B", "", "IDS_C", "Say ""hi"" // not a comment"}, ResData.Text.ptrStringArray.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ItemFileAtVersion19ReadsEveryColumn()
        Scratch()
        ' At version 19 a row has 161 columns: 1, the define, a quoted name, then the define with
        ' each column number from 4 to 161. Each field therefore names its column: szComment must
        ' read column 124 and dwWorldID the last one, 161. dwID_Number comes from ptrIdArray, 6
        ' for II_B.
        ResData.Text.ptrIdArray = New ArrayList From {"II_A", "5", "II_B", "6"}
        INI.__Version = 19
        Dim Rows As New List(Of String)
        For Each ID As String In {"II_A", "II_B"}
            Dim Columns As New List(Of String) From {"1", ID, """Long " & ID & """"}
            For i As Integer = 4 To 161
                Columns.Add(ID & "_" & i)
            Next
            Rows.Add(String.Join(vbTab, Columns))
        Next
        Write("items.txt", "// Created with Ruby - Item List Editor", Rows(0), Rows(1))
        ProjectCmn.LoadInc("items.txt")
        Assert.Equal(2, ProjectCmn.ItemCount)
        Assert.Equal(6, ResData.Item(1).dwID_Number)
        ' The name keeps its quotes, since the Scanner takes a quoted run whole, inner space
        ' included.
        Assert.Equal("""Long II_B""", ResData.Item(1).szName)
        Assert.Equal("II_B_124", ResData.Item(1).szComment)
        Assert.Equal("II_A_161", ResData.Item(0).dwWorldID)
        Assert.Equal("II_B_161", ResData.Item(1).dwWorldID)
    End Sub

    <Fact>
    Public Sub ModelLinesAreReadWholeAndEditedInPlace()
        Scratch()
        ' Model lines are kept whole. GetItemModel splits the line whose second field is the
        ' define on tabs, so the trailing tab gives an empty last field. An unknown define gives a
        ' single empty string.
        Write("m.inc", """a""" & vbTab & "II_A" & vbTab & "1", """b""" & vbTab & "II_B" & vbTab & "2" & vbTab)
        ProjectCmn.LoadModel("m.inc")
        Assert.Equal(2, ResData.Text.ptrModelArray.Count)
        Assert.Equal({"""b""", "II_B", "2", ""}, CItem.GetItemModel("II_B").Cast(Of String))
        ' SetItemModel replaces only the first field and keeps the rest of the line, its trailing
        ' tab included.
        CItem.SetItemModel("II_B", """c""")
        Assert.Equal("""c""" & vbTab & "II_B" & vbTab & "2" & vbTab, ResData.Text.ptrModelArray(1))
        Assert.Equal({"""c""", "II_B", "2", ""}, CItem.GetItemModel("II_B").Cast(Of String))
        Assert.Equal({""}, CItem.GetItemModel("II_C").Cast(Of String))
    End Sub

    <Fact>
    Public Sub FilesThatSaveWroteLoadBackTheSame()
        OnUiThread(
            Sub()
                Scratch()
                LoadAll()
                Dim Items As ResData.xItem() = ResData.Item.Take(ProjectCmn.ItemCount).ToArray()
                Dim Tickets As ResData.xTicket() = ResData.Ticket.Take(ProjectCmn.TicketCount).ToArray()
                Dim Strings As ArrayList = ResData.Text.ptrStringArray
                Dim Models As ArrayList = ResData.Text.ptrModelArray
                ' All four tables are marked changed, so Save writes every file. Loading them
                ' again must give equal item and ticket records, and string and model lists equal
                ' to those kept before.
                For i As Integer = 0 To 3
                    ProjectCmn.IsUpdated(i) = True
                Next
                CFunction.Save()
                Assert.StartsWith("// Created with Ruby - Item List Editor", IO.File.ReadAllText("propItem.txt"))
                Reset()
                LoadAll()
                Assert.Equal(Items, ResData.Item.Take(ProjectCmn.ItemCount))
                Assert.Equal(Tickets, ResData.Ticket.Take(ProjectCmn.TicketCount))
                Assert.Equal(Strings, ResData.Text.ptrStringArray)
                Assert.Equal(Models, ResData.Text.ptrModelArray)
            End Sub)
    End Sub
End Class

''' <summary>
''' The look-ups that the jobs rest on, on the example's tables.
''' </summary>
Public Class RuleTests
    Private Shared Sub LoadExample(ParamArray IniLines As String())
        Scratch(IniLines)
        LoadAll()
    End Sub

    <Fact>
    Public Sub GetIdAndGetDefineLookUpThePairs()
        ' ptrMapArray is a flat list of define and value in turn. GetID gives -1 for an unknown
        ' name and the third argument for "=". GetDefine passes "=" through unchanged. It falls
        ' back to its default when no value matches, or when the matching define lacks the prefix,
        ' as WI_WORLD_HARBOR does for JOB_.
        LoadExample()
        Dim Map As ArrayList = ResData.Text.ptrMapArray
        Assert.Equal("3", ProjectCmn.GetID("WI_WORLD_ISLAND", Map))
        Assert.Equal("x", ProjectCmn.GetID("=", New ArrayList From {"=", "5"}, "x"))
        Assert.Equal("-1", ProjectCmn.GetID("WI_WORLD_MOON", Map))
        Assert.Equal("WI_WORLD_HARBOR", ProjectCmn.GetDefine("2", Map, "0", "WI_"))
        Assert.Equal("=", ProjectCmn.GetDefine("=", Map))
        Assert.Equal("0", ProjectCmn.GetDefine("9", Map, "0", "WI_"))
        Assert.Equal("0", ProjectCmn.GetDefine("2", Map, "0", "JOB_"))
    End Sub

    <Fact>
    Public Sub GetTicketAndSetTicketOnlyTouchLoadedTickets()
        LoadExample()
        Assert.Equal({"0", "0", "0", "0", "0", "0"}, ProjectCmn.GetTicket("II_WEA_SWD_WOODEN"))
        ' Only II_SYS_TICKET_ISLAND is a loaded ticket, so only its record changes. Setting the
        ' wooden sword adds nothing and the count stays 1. GetTicket of a define that has no
        ' ticket gives six zeros.
        ProjectCmn.SetTicket({"II_SYS_TICKET_ISLAND", "1", "WI_WORLD_MAINLAND", "7", "8", "9"})
        ProjectCmn.SetTicket({"II_WEA_SWD_WOODEN", "1", "WI_WORLD_MAINLAND", "7", "8", "9"})
        Assert.Equal({"II_SYS_TICKET_ISLAND", "1", "WI_WORLD_MAINLAND", "7", "8", "9"}, ProjectCmn.GetTicket("II_SYS_TICKET_ISLAND"))
        Assert.Equal(1, ProjectCmn.TicketCount)
        Assert.Equal({"0", "0", "0", "0", "0", "0"}, ProjectCmn.GetTicket("II_WEA_SWD_WOODEN"))
    End Sub

    <Fact>
    Public Sub GetItemIndexFindsTheItemByItsShownName()
        LoadExample()
        Assert.Equal(1, ProjectCmn.GetItemIndex("Hero Blade"))
        Assert.Equal(0, ProjectCmn.GetTicketIndex("Island Ticket"))
        ' Loading again with UseStringList 0 shows each item by its name key, so the shown name
        ' Hero Blade is no longer found.
        LoadExample("UseStringList 0")
        Assert.Equal(1, ProjectCmn.GetItemIndex("IDS_PROPITEM_TXT_000002"))
        Assert.Equal(-1, ProjectCmn.GetItemIndex("Hero Blade"))
    End Sub

    <Fact>
    Public Sub FilterDigitKeepsOnlyDigits()
        ' FilterDigit joins every digit into one Integer: a1b-2 gives 12, text with no digit gives
        ' 0, and a run past Integer range overflows.
        Assert.Equal(12, CFunction.FilterDigit("a1b-2"))
        Assert.Equal(0, CFunction.FilterDigit("none"))
        Assert.Throws(Of OverflowException)(Function() CFunction.FilterDigit("12345678901"))
    End Sub

    <Fact>
    Public Sub GenItemIdIsOneAboveTheLargestNumber()
        LoadExample()
        ' GenItemID is the largest value in the define and value pairs plus one, which is 43 for
        ' the example. The appended value too large for an Integer and the lone name without a
        ' value leave it at 43. A list holding no value gives 0.
        Assert.Equal(43, CItem.GenItemID())
        ResData.Text.ptrIdArray.AddRange({"II_HUGE", "12345678901", "II_ODD"})
        Assert.Equal(43, CItem.GenItemID())
        ResData.Text.ptrIdArray = New ArrayList From {"II_ALONE"}
        Assert.Equal(0, CItem.GenItemID())
    End Sub
End Class

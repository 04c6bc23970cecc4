''' <summary>
''' Tests for the list box page. WithEntries builds a list through repeated add postbacks, then each
''' test posts further form changes and reads back the list options and the text boxes. The class
''' shares the single running Apps fixture through the "apps" collection.
''' </summary>
<Collection("apps")>
Public Class ListBoxTests

    Private Shared Function WithEntries(ParamArray entries() As String) As WebPage
        Dim page As New WebPage(Apps.ListBoxUrl)
        For Each entry In entries
            ' Each post carries the hidden fields of the previous response, so the entries pile up
            ' in order.
            page.Post("TextBox1", entry, "Button2", "Hozzáad")
        Next
        Return page
    End Function

    <Fact>
    Public Sub AddAppendsEvenEmptyAndRepeatedText()
        Assert.Equal({"alma", "alma", ""}, WithEntries("alma", "alma", "").Options("ListBox1"))
    End Sub

    <Fact>
    Public Sub PickShowsTheEntry()
        Dim page = WithEntries("alma", "körte")
        ' A browser posts back on a pick only where the list's onchange calls __doPostBack.
        Assert.Matches("<select name=""ListBox1"" onchange=""[^""]*__doPostBack", page.Html)
        ' Setting __EVENTTARGET to ListBox1 imitates the postback that the onchange handler
        ' triggers.
        page.Post("ListBox1", "körte", "__EVENTTARGET", "ListBox1")
        Assert.Equal("Ezt választottad: körte", page.Value("TextBox1"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheEntryOrLeavesTheListWithNoMatch()
        Dim page = WithEntries("alma", "körte")
        page.Post("TextBox1", "alma", "Button1", "Töröl")
        Assert.Equal({"körte"}, page.Options("ListBox1"))
        Assert.Equal("A törölt elem: alma", page.Value("TextBox1"))
        ' A text that is not in the list leaves the list unchanged but is still reported.
        page.Post("TextBox1", "szilva", "Button1", "Töröl")
        Assert.Equal({"körte"}, page.Options("ListBox1"))
        Assert.Equal("A törölt elem: szilva", page.Value("TextBox1"))
    End Sub

    <Fact>
    Public Sub ShowChoicesListsTheSelectedEntriesOrOnlyThePrefix()
        Dim page As New WebPage(Apps.ListBoxUrl)
        page.Post("Button3", "Mit választottam?")
        Assert.Equal("Ezeket választottad: ", page.Value("TextBox2"))
        ' Two ListBox2 pairs select two entries at once.
        page.Post("ListBox2", "alma", "ListBox2", "szilva", "Button3", "Mit választottam?")
        Assert.Equal("Ezeket választottad: alma, szilva, ", page.Value("TextBox2"))
    End Sub
End Class

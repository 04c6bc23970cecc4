''' <summary>
''' Tests for the shop page's total calculation. Each test posts the model radio button, the extra
''' checkboxes and the quantity, then reads the result labels.
''' </summary>
<Collection("apps")>
Public Class OnlineShopTests

    <Fact>
    Public Sub OrderTotalAddsModelAndExtrasTimesQuantity()
        Dim page As New WebPage(Apps.ShopUrl)
        ' (45000 + extras) × 2 = 98000, so the two checked extras together come to 4000.
        page.Post("RadioButtonList1", "B modell (45000 Ft)", "CheckBox1", "on", "CheckBox3", "on", "TextBox1", "2", "Button1", "Számol")
        Assert.Equal("98000", page.Text("Label1"))
        Assert.Equal("Ft", page.Text("Label2"))
    End Sub

    <Fact>
    Public Sub EmptyQuantityAfterATotalShowsAMessageInPlaceOfTheTotal()
        Dim page As New WebPage(Apps.ShopUrl)
        page.Post("RadioButtonList1", "A modell (30000 Ft)", "TextBox1", "1", "Button1", "Számol")
        ' This post keeps the state of the first total and empties only the quantity.
        page.Post("TextBox1", "", "Button1", "Számol")
        Assert.Equal(Net.HttpStatusCode.OK, page.Status)
        Assert.Equal("Hibás darabszám", page.Text("Label1"))
        Assert.Null(page.Text("Label2"))
    End Sub
End Class

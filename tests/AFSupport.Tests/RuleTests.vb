''' <summary>
''' The rules that the fill rests on: the derived profile values and the choice of a site's definition.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub DerivedValuesThatTheFillSends()
        ' FullAddress joins the prefecture name, Address1 and Address2 with no separator.
        Dim ui As New clsUserInfo With {.Pref_Name = "東京都", .Address1 = "千代田区", .Address2 = "1-1", .Tel1 = "03",
                                        .Tel2 = "1234", .Tel3 = "5678", .Pref_No = 7, .LastKana = "ヤマダ"}
        Assert.Equal("東京都千代田区1-1", ui.GetData("FullAddress"))
        ui.Address3 = "ビル"
        ' Address3 is appended after a full-width space.
        Assert.Equal("東京都千代田区1-1　ビル", ui.GetData("FullAddress"))
        Assert.Equal("03-1234-5678", ui.GetData("FullTel"))
        ' The prefecture code is padded to two digits, so 7 becomes 07.
        Assert.Equal("07", ui.GetData("Pref_NoFix"))
        Assert.Equal("やまだ", ui.GetData("LastHiragana"))
        ' KouzaTypeReverse swaps 0 and 1.
        Assert.Equal(1, ui.GetData("KouzaTypeReverse"))
        ui.KouzaType = 1
        Assert.Equal(0, ui.GetData("KouzaTypeReverse"))
        ' An unknown member name gives Nothing instead of throwing.
        Assert.Null(ui.GetData("NoSuchMember"))
    End Sub

    <Fact>
    Public Sub GetAffiliateDefTakesTheFirstMatchOrNothing()
        Dim defs As New clsAffiliateDefList
        Dim first As clsAffiliateDef = defs.CreateNewDef()
        first.KeyString = "shop"
        defs.CreateNewDef().KeyString = "shop.example"
        ' Both keys occur in the URL, with or without a scheme, and the definition added first
        ' wins.
        Assert.Same(first, defs.GetAffiliateDef("http://shop.example/"))
        Assert.Same(first, defs.GetAffiliateDef("shop.example/"))
        Assert.Null(defs.GetAffiliateDef("http://other.example/"))
    End Sub

End Class

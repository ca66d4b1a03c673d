Imports TorbeVia.BLL

' Rules of the business layer that work without a database.
Public Class BllTests

    <Fact>
    Public Sub NextCode_FollowsTheHighestNumberWithThePrefixBefore()
        ' Only "SP0007" and "SP0012" are the prefix followed by digits alone. "SPX1", "SP12A",
        ' "KH0099" and Nothing are passed over, so 12 + 1, padded to 4 digits, gives SP0013.
        Dim codes = {"SP0007", "SP0012", "SPX1", "KH0099", "SP12A", Nothing}
        Assert.Equal("SP0013", BPublic.NextCode("SP", 0, 4, codes))
    End Sub

    <Fact>
    Public Sub NextCode_PutsTheGroupAfterTheNumberAndStartsAtOne()
        Assert.Equal("001NCC", BPublic.NextCode("NCC", 1, 3, New String() {"KH001"}))
        Assert.Equal("008NCC", BPublic.NextCode("NCC", 1, 3, New String() {"007NCC", "7KH"}))
    End Sub

    <Fact>
    Public Sub NextCode_WithoutPrefixNumbersOnlyAndGrowsPastTheLength()
        ' "A5" is passed over, and 99 + 1 gives three digits, which are kept whole rather than cut
        ' to the length of 2.
        Assert.Equal("100", BPublic.NextCode("", 0, 2, New String() {"99", "A5"}))
    End Sub
End Class

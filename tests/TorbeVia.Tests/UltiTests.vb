Imports TorbeVia.Ulti
Imports TorbeVia.DAL

' Rules of the utility library and the data layer that work without a database.
Public Class UltiTests

    <Theory>
    <InlineData("sa")>
    <InlineData("P@ssw0rd 123")>
    <InlineData("Hà Nội")>
    Public Sub Encrypt1_ThenDecrypt1_GivesTheTextBack(ByVal text As String)
        ' Each of the three inputs, including the accented one, must round-trip exactly.
        Dim u As New ClsUti
        Dim enc As String = u.Encrypt1(text)
        Assert.NotEqual(text, enc)
        ' Encrypted text is expected to begin with a minus sign.
        Assert.StartsWith("-", enc)
        Assert.Equal(text, u.Decrypt1(enc))
    End Sub

    <Fact>
    Public Sub ConvertMoney_ReadsTheAmountInVietnameseWords()
        Dim u As New ClsUti
        ' Normalize removes spacing differences, so only the words and their order are compared.
        Assert.Equal("Một ngàn năm trăm đồng", Normalize(u.convertMoney(1500D)))
        ' The second argument replaces the default currency word at the end.
        Assert.Equal("Hai mươi lăm USD", Normalize(u.convertMoney(25D, "USD")))
        ' This amount has zero tens, which the words must handle.
        Assert.Equal("Một trăm lẻ năm đồng", Normalize(u.convertMoney(105D)))
    End Sub

    <Fact>
    Public Sub Unicode2None_DropsTheAccents()
        Assert.Equal("Ha Noi", New ClsUti().Unicode2None("Hà Nội"))
        ' The class method and the module function must give the same unaccented text.
        Assert.Equal("Ha Noi", ModFunction.ConvertUniocode2None("Hà Nội"))
    End Sub

    <Fact>
    Public Sub Quidoile_SplitsAQuantityIntoUnitsLargestFirst()
        Dim tbUnit As New DataTable
        tbUnit.Columns.Add("s_Unit")
        tbUnit.Columns.Add("Ex", GetType(Double))
        tbUnit.Rows.Add("Thung", 24)
        tbUnit.Rows.Add("Loc", 6)
        tbUnit.Rows.Add("Lon", 1)
        Dim tbQD As New DataTable
        tbQD.Columns.Add("s_Unit")
        tbQD.Columns.Add("Qty", GetType(Double))
        tbQD.Columns.Add("Ex", GetType(Double))

        ' Trace for 53 with units 24, 6 and 1: 53 / 24 = 2 rem 5, 5 / 6 = 0 rem 5, 5 / 1 = 5.
        Dim s As String = New DALSQL().Quidoile(53, tbUnit, tbQD)

        ' The zero Loc is left out of the text, and the unit with exchange 1 is printed without
        ' "(1)".
        Assert.Equal("2 Thung(24), 5 Lon", s)
        ' tbQD gets one row per unit, in tbUnit's order, including the zero one.
        Assert.Equal(3, tbQD.Rows.Count)
        Assert.Equal(2.0, CDbl(tbQD.Rows(0)("Qty")))
        Assert.Equal(0.0, CDbl(tbQD.Rows(1)("Qty")))
        Assert.Equal(5.0, CDbl(tbQD.Rows(2)("Qty")))
    End Sub

    <Fact>
    Public Sub Quidoile_PutsTheRemainderInTheSmallestUnit()
        Dim tbUnit As New DataTable
        tbUnit.Columns.Add("s_Unit")
        tbUnit.Columns.Add("Ex", GetType(Double))
        tbUnit.Rows.Add("Thung", 24)
        tbUnit.Rows.Add("Loc", 6)
        Dim tbQD As New DataTable
        tbQD.Columns.Add("s_Unit")
        tbQD.Columns.Add("Qty", GetType(Double))
        tbQD.Columns.Add("Ex", GetType(Double))

        ' Trace for 27 with units 24 and 6: 27 / 24 = 1 rem 3, and the 3 goes to Loc even though
        ' it is fewer than 6.
        Dim s As String = New DALSQL().Quidoile(27, tbUnit, tbQD)

        Assert.Equal("1 Thung(24), 3 Loc(6)", s)
        ' The last row of tbQD carries the remainder of 3.
        Assert.Equal(3.0, CDbl(tbQD.Rows(tbQD.Rows.Count - 1)("Qty")))
    End Sub

    Private Shared Function Normalize(ByVal s As String) As String
        ' This splits on spaces and drops the empty pieces, which collapses runs of spaces and
        ' trims the ends.
        Return String.Join(" ", s.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function
End Class

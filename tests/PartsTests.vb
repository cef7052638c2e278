Imports ListViewExport
Imports VideoInfo

Public Class PartsTests
    <Fact>
    Public Sub BitmapsLoadThroughImageResources()
        ' Each accessor must return a loaded bitmap, not Nothing.
        Dim bitmaps = {Resources.ImageResources.BitmapResource1(), Resources.ImageResources.BitmapResource2(),
                       Resources.ImageResources.BitmapResource3(), Resources.ImageResources.BitmapResource4(),
                       Resources.ImageResources.BitmapResource5(), Resources.ImageResources.BitmapResource6(),
                       Resources.ImageResources.BitmapResource7(), Resources.ImageResources.BitmapResource8()}
        Assert.All(bitmaps, Sub(b) Assert.NotNull(b))
    End Sub

    <Fact>
    Public Sub TimesSplitOnCommaAndFullWidthSemicolon()
        ' The comma and the full-width semicolon both act as separators.
        Assert.Equal({"1", "2", "3"}, New timesMag("1,2；3").Times)
    End Sub

    <Fact>
    Public Sub TimesSpreadByCountDropFractionAndAreNotPadded()
        ' 100.25 seconds over 4 points steps by 100/5 = 20 s, with the fraction dropped. Times are
        ' written as h:m:s without zero padding, so 60 s shows as 0:1:0.
        Assert.Equal({"0:0:20", "0:0:40", "0:1:0", "0:1:20"}, New timesMag("00:01:40.25", 4).Times)
        ' The bare value 100, with no colons, gives 0:0:0 for both points.
        Assert.Equal({"0:0:0", "0:0:0"}, New timesMag("100", 2).Times)
    End Sub

    <Fact>
    Public Sub TableShownInListViewAndReadBackTrimmed()
        Dim table As New DataTable
        table.Columns.Add("Time")
        table.Columns.Add("Picture")
        table.Rows.Add("1", " a.jpg ")
        table.Rows.Add("2", "b.jpg")
        Dim lv As New ListView
        ListViewDataTableMapper.FillListView(lv, table)
        Assert.Equal({"Time", "Picture"}, lv.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        Assert.Equal(2, lv.Items.Count)
        Assert.Equal("b.jpg", lv.Items(1).SubItems(1).Text)

        ' Passing Nothing leaves the list view's existing items in place.
        ListViewDataTableMapper.FillListView(lv, Nothing)
        Assert.Equal(2, lv.Items.Count)

        Dim back As New DataTable
        ' Reading back creates string-typed columns and trims cell text, so " a.jpg " returns as
        ' "a.jpg".
        ListViewDataTableMapper.FillDataTable(lv, back)
        Assert.Equal(GetType(String), back.Columns(1).DataType)
        Assert.Equal("a.jpg", back.Rows(0)(1))
    End Sub
End Class

''' <summary>
''' Round-trips numbers and dates through a DataGridView with the DGVWrite and DGVRead helpers. The
''' tests pin down how a read is sized: the whole grid, a row and column count, or a single column
''' index. Writes grow the grid as needed but leave cells outside the written block as they were.
''' </summary>
Public Class DataProcessTests
    <Fact>
    Sub DoubleBlock_WrittenThenRead()
        Dim grid As New DataGridView()
        DGVWrite(New Double(,) {{1, 2, 3}, {4, 5, 6}}, grid)
        Assert.Equal(New Double(,) {{1, 2, 3}, {4, 5, 6}}, DGVRead(grid))
        ' The two numbers after the grid give rows, then columns: here, the first row's first two
        ' cells.
        Assert.Equal(New Double(,) {{1, 2}}, DGVRead(grid, 1, 2))
        Assert.Equal({3.0, 6.0}, DGVRead(grid, 2))
    End Sub

    <Fact>
    Sub OneColumnAndDates_WrittenThenRead()
        Dim grid As New DataGridView()
        DGVWrite({1.5, -2.5}, grid)
        Assert.Equal({1.5, -2.5}, DGVRead(grid, 0))
        Dim day = New DateTime(2020, 5, 1)
        Dim dates As New DataGridView()
        DGVWriteD({day, day.AddDays(1), day.AddDays(2)}, dates)
        Assert.Equal({day, day.AddDays(1), day.AddDays(2)}, DGVReadD(dates, 0))
        Dim table As New DataGridView()
        DGVWriteD(New DateTime(,) {{day, day.AddHours(1)}, {day, day.AddHours(2)}}, table)
        Assert.Equal({day.AddHours(1), day.AddHours(2)}, DGVReadD(table, 1))
    End Sub

    <Fact>
    Sub Write_GrowsButNeverShrinksTheGrid()
        Dim grid As New DataGridView()
        DGVWrite(New Double(,) {{1, 2}, {3, 4}, {5, 6}}, grid)
        DGVWrite(New Double(,) {{7, 8, 9}}, grid)
        ' Row 0 is overwritten and the old rows keep their values. The added third column reads 0
        ' in the rows the second write did not reach.
        Assert.Equal(New Double(,) {{7, 8, 9}, {3, 4, 0}, {5, 6, 0}}, DGVRead(grid))
    End Sub

    <Fact>
    Sub Read_StopsAtTheFirstEmptyCell_AndRejectsText()
        Dim grid As New DataGridView()
        DGVWrite(New Double(,) {{1, 2, 3}, {4, 5, 6}, {7, 8, 9}}, grid)
        grid.Rows(0).Cells(2).Value = Nothing
        grid.Rows(2).Cells(0).Value = ""
        grid.Rows(1).Cells(1).Value = Nothing
        ' Size comes from the first row and column; an unset cell inside the block reads as 0.
        Assert.Equal(New Double(,) {{1, 2}, {4, 0}}, DGVRead(grid))
        grid.Rows(1).Cells(1).Value = "x"
        Assert.Throws(Of InvalidCastException)(Function() DGVRead(grid))
    End Sub
End Class

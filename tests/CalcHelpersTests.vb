''' <summary>
''' Checks the numeric helpers: a length from a point count and step, the telo view that reads and
''' writes two coordinate arrays as a two-column table, and SPGDCalc statistics over one-, two-,
''' three-dimensional and jagged arrays.
''' </summary>
Public Class CalcHelpersTests
    <Fact>
    Sub CalcLength_IsIntervalsTimesStep()
        ' 11 points give 10 intervals of 5.0, so 10 × 5.0 = 50.0.
        Assert.Equal(50.0, mag_dp.Calc_Length(11, 5.0))
    End Sub

    <Fact>
    Sub Telo_ReadsAndWritesTheOutlineArrays()
        Dim x = {1.0, 2.0, 3.0}, z = {-1.0, -2.0, -3.0}
        Dim body As New telo(x, z)
        ' Column 0 of SetCoord reads the x array and column 1 reads the z array, row by row.
        Assert.Equal({1.0, -1.0, 3.0, -3.0}, {body.SetCoord(0, 0), body.SetCoord(0, 1), body.SetCoord(2, 0), body.SetCoord(2, 1)})
        body.SetCoord = New Double(,) {{10, 20}, {30, 40}}
        ' Writes go into the caller's arrays, rows beyond the given block stay.
        Assert.Equal({10.0, 30.0, 3.0}, x)
        Assert.Equal({20.0, 40.0, -3.0}, z)
        body.SetZ = {7.0, 8.0, 9.0}
        Assert.Equal(8.0, body.SetCoord(1, 1))
    End Sub

    <Fact>
    Sub Spgd_OneDimensional()
        Dim a = {2.0, -4.0, 9.0, 1.0}
        ' (2 − 4 + 9 + 1) / 4 = 8 / 4 = 2.
        Assert.Equal(2.0, SPGDCalc.SredArif(a))
        Assert.Equal(8.0, SPGDCalc.Summa(a))
        Assert.Equal(9.0, SPGDCalc.MaxArr(a))
        Assert.Equal(-4.0, SPGDCalc.MinArr(a))
        Assert.True(Double.IsNaN(SPGDCalc.SredArif(New Double() {})))
    End Sub

    <Fact>
    Sub Spgd_TwoDimensionalWholeAndColumn()
        Dim a = New Double(,) {{1, 8, -3}, {5, 0, 2}}
        Assert.Equal(8.0, SPGDCalc.MaxArr(a))
        Assert.Equal(-3.0, SPGDCalc.MinArr(a))
        ' A column index limits the scan to that column: column 0 holds 1 and 5, and column 2
        ' holds −3 and 2.
        Assert.Equal(5.0, SPGDCalc.MaxArr(a, 0))
        Assert.Equal(-3.0, SPGDCalc.MinArr(a, 2))
        Assert.Equal(2.0, SPGDCalc.MaxArr(a, 2))
        Assert.Equal(0.0, SPGDCalc.MinArr(a, 1))
    End Sub

    <Fact>
    Sub Spgd_JaggedAndThreeDimensional()
        ' The empty inner row is skipped without error.
        Dim jagged = New Double()() {New Double() {3, 1}, New Double() {}, New Double() {7, -2, 4}}
        Assert.Equal(7.0, SPGDCalc.MaxArr(jagged))
        Assert.Equal(-2.0, SPGDCalc.MinArr(jagged))
        ' Unset cube cells stay 0, so the extremes are the two set values.
        Dim cube(1, 1, 1) As Double
        cube(1, 0, 1) = 6
        cube(0, 1, 1) = -5
        Assert.Equal(6.0, SPGDCalc.MaxArr(cube))
        Assert.Equal(-5.0, SPGDCalc.MinArr(cube))
    End Sub
End Class

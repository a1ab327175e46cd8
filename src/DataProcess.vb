' Moves numeric and date data between DataGridView controls and arrays. The sizing readers find
' the filled block at the top-left corner: they count columns along row 0 and rows down column 0
' until the first empty cell, then convert each cell to Double or DateTime. The writers grow the
' grid to fit the array and fill it from cell (0, 0).
Imports System.Windows.Forms
Module DataProcess
    'Процедуры работ с таблицами
    'Чтение

    Public Function DGVRead(ByVal DGV As DataGridView) As Double(,)
        'Просматриваем сколько колонок
        'Считаем сколько не пустых ячеек. Пустая ячейка - начало вывода
        'Считаем сколько не пустых ячеек
        Dim NrowsDGV As Integer = DGV.RowCount, NcolumnsDGV As Integer = DGV.ColumnCount, Ncol As Integer = 0, Nrow As Integer = 0
        Dim i As Integer, j As Integer
        ' The count stops at the first blank, so for row 0 holding 1, 2, 3, "", 5 Ncol is 3 and
        ' the fifth column is ignored. A cell holding Nothing also counts as blank, since VB
        ' compares Nothing equal to "".
        For j = 0 To NcolumnsDGV - 1
            If CStr(DGV.Rows(0).Cells(j).Value) <> "" Then Ncol = Ncol + 1 Else GoTo 111
        Next
111:
        ' Only column 0 decides the row count; gaps in other columns are not checked.
        For i = 0 To NrowsDGV - 1
            If CStr(DGV.Rows(i).Cells(0).Value) <> "" Then Nrow = Nrow + 1 Else GoTo 112
        Next
112:
        'Выделяем память под нужный массив
        Dim Arr1(Nrow - 1, Ncol - 1) As Double
        For j = 0 To Ncol - 1
            For i = 0 To Nrow - 1
                ' The Object value is converted implicitly, so non-numeric text in a cell makes
                ' this line throw.
                Arr1(i, j) = DGV.Rows(i).Cells(j).Value
            Next
        Next
        Return Arr1
    End Function

    ''' <summary>
    ''' Reads a caller-given Nrows × Ncolumns block from (0, 0) without checking for blanks, so the
    ''' grid must hold at least that many rows and columns.
    ''' </summary>
    Public Function DGVRead(ByVal DGV As DataGridView, ByVal Nrows As Integer, ByVal Ncolumns As Integer) As Double(,)
        Dim Arr1(Nrows - 1, Ncolumns - 1) As Double
        Dim i As Integer, j As Integer
        For j = 0 To Ncolumns - 1
            For i = 0 To Nrows - 1
                Arr1(i, j) = DGV.Rows(i).Cells(j).Value
            Next
        Next
        Return Arr1
    End Function

    Public Function DGVRead(ByVal DGV As DataGridView, ByVal K As Integer) As Double()
        'Просматриваем сколько колонок
        'Считаем сколько не пустых ячеек. Пустая ячейка - начало вывода
        'Считаем сколько не пустых ячеек
        Dim NrowsDGV As Integer = DGV.RowCount, NcolumnsDGV As Integer = DGV.ColumnCount, Ncol As Integer = 0, Nrow As Integer = 0
        Dim i As Integer, j As Integer
        For j = 0 To NcolumnsDGV - 1
            If CStr(DGV.Rows(0).Cells(j).Value) <> "" Then Ncol = Ncol + 1 Else GoTo 112
        Next
112:
        For i = 0 To NrowsDGV - 1
            If CStr(DGV.Rows(i).Cells(0).Value) <> "" Then Nrow = Nrow + 1 Else GoTo 111
        Next
111:
        'Выделяем память под нужный массив
        Dim Arr1(Nrow - 1) As Double
        For i = 0 To Nrow - 1
            ' The length comes from column 0, not column K. If column 0 is filled in rows 0–3 and
            ' K = 2, the result is rows 0–3 of column 2.
            Arr1(i) = DGV.Rows(i).Cells(K).Value
        Next
        Return Arr1
    End Function

    ''' <summary>
    ''' Uses the same sizing as the Double column reader, but each cell of column K is converted
    ''' implicitly to DateTime.
    ''' </summary>
    Public Function DGVReadD(ByVal DGV As DataGridView, ByVal K As Integer) As DateTime()
        'Просматриваем сколько колонок
        'Считаем сколько не пустых ячеек. Пустая ячейка - начало вывода
        'Считаем сколько не пустых ячеек
        Dim NrowsDGV As Integer = DGV.RowCount, NcolumnsDGV As Integer = DGV.ColumnCount, Ncol As Integer = 0, Nrow As Integer = 0
        Dim i As Integer, j As Integer
        For j = 0 To NcolumnsDGV - 1
            If CStr(DGV.Rows(0).Cells(j).Value) <> "" Then Ncol = Ncol + 1 Else GoTo 112
        Next
112:
        For i = 0 To NrowsDGV - 1
            If CStr(DGV.Rows(i).Cells(0).Value) <> "" Then Nrow = Nrow + 1 Else GoTo 111
        Next
111:
        'Выделяем память под нужный массив
        Dim Arr1(Nrow - 1) As DateTime
        For i = 0 To Nrow - 1
            Arr1(i) = DGV.Rows(i).Cells(K).Value
        Next
        Return Arr1
    End Function
    'Запись
    Public Sub DGVWrite(ByVal Arr1 As Double(,), ByVal DGV As DataGridView)
        ' The grid only grows: missing columns and rows are added, nothing is removed, and cells
        ' outside the array keep their old values.
        Dim NrowsDGV As Integer = DGV.RowCount, NcolumnsDGV As Integer = DGV.ColumnCount
        Dim Nrows As Integer = Arr1.GetLength(0), Ncolumns As Integer = Arr1.GetLength(1)
        Dim i As Integer, j As Integer, k As Integer
        ' For example, writing a 5×3 array into a grid of 2 rows and 1 column adds 2 unnamed
        ' columns and 3 rows before the fill.
        If Ncolumns - NcolumnsDGV > 0 Then
            For k = 1 To Ncolumns - NcolumnsDGV

                DGV.Columns.Add("", "")

            Next
        End If
        If Nrows - NrowsDGV > 0 Then
            DGV.Rows.Add(Nrows - NrowsDGV)

        End If
        For j = 0 To Ncolumns - 1
            For i = 0 To Nrows - 1
                DGV.Rows(i).Cells(j).Value = Arr1(i, j)
            Next
        Next
    End Sub

    Public Sub DGVWriteD(ByVal Arr1 As DateTime(,), ByVal DGV As DataGridView)
        Dim NrowsDGV As Integer = DGV.RowCount, NcolumnsDGV As Integer = DGV.ColumnCount
        Dim Nrows As Integer = Arr1.GetLength(0), Ncolumns As Integer = Arr1.GetLength(1)
        Dim i As Integer, j As Integer, k As Integer
        If Ncolumns - NcolumnsDGV > 0 Then
            For k = 1 To Ncolumns - NcolumnsDGV

                DGV.Columns.Add("", "")

            Next
        End If
        If Nrows - NrowsDGV > 0 Then

            DGV.Rows.Add(Nrows - NrowsDGV)

        End If
        For j = 0 To Ncolumns - 1
            For i = 0 To Nrows - 1
                DGV.Rows(i).Cells(j).Value = Arr1(i, j)
            Next
        Next
    End Sub
    Public Sub DGVWrite(ByVal Arr1 As Double(), ByVal DGV As DataGridView)
        Dim NrowsDGV As Integer = DGV.RowCount, NcolumnsDGV As Integer = DGV.ColumnCount
        Dim Nrows As Integer = Arr1.GetLength(0)
        Dim i As Integer
        ' A column is added only when the grid has none. The vector always goes to column 0, and
        ' other columns are left untouched.
        If NcolumnsDGV = 0 Then DGV.Columns.Add("", "")
        If Nrows - NrowsDGV > 0 Then

            DGV.Rows.Add(Nrows - NrowsDGV)

        End If
        For i = 0 To Nrows - 1
            DGV.Rows(i).Cells(0).Value = Arr1(i)
        Next
    End Sub
    Public Sub DGVWriteD(ByVal Arr1 As DateTime(), ByVal DGV As DataGridView)
        Dim NrowsDGV As Integer = DGV.RowCount, NcolumnsDGV As Integer = DGV.ColumnCount
        Dim Nrows As Integer = Arr1.GetLength(0)
        Dim i As Integer
        If NcolumnsDGV = 0 Then DGV.Columns.Add("", "")
        If Nrows - NrowsDGV > 0 Then

            DGV.Rows.Add(Nrows - NrowsDGV)

        End If
        For i = 0 To Nrows - 1
            DGV.Rows(i).Cells(0).Value = Arr1(i)
        Next
    End Sub
End Module

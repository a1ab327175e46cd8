''' <summary>
''' Shared helpers over Double arrays give the mean and sum of a vector, and the maximum and minimum
''' of a vector, of one matrix column, of a whole matrix, of a jagged array and of a
''' three-dimensional array. Each Max/Min overload seeds the result with the first element and
''' replaces it only on a strictly greater or smaller value. So an empty input throws
''' IndexOutOfRangeException. Because comparisons with NaN are false, a NaN seed is returned
''' unchanged, while later NaNs are skipped.
''' </summary>
Public Class SPGDCalc
    'Программы обработки матриц
    'Среднее арифметическое массива
    Public Shared Function SredArif(ByVal Arr1 As Double()) As Double
        Dim Rez As Double, i As Integer
        Rez = 0
        For i = 0 To Arr1.Length - 1
            Rez = Rez + Arr1(i)
        Next
        Rez = Rez / Arr1.GetLength(0)
        Return Rez
    End Function
    ''' <summary>
    ''' Returns 0 for an empty array.
    ''' </summary>
    Public Shared Function Summa(ByVal Arr1 As Double()) As Double
        Dim Rez As Double, i As Integer
        Rez = 0
        For i = 0 To Arr1.Length - 1
            Rez = Rez + Arr1(i)
        Next
        Return Rez
    End Function

    Public Shared Function MaxArr(ByVal Arr1 As Double()) As Double
        Dim Rez As Double, i As Integer
        Rez = Arr1(0)
        ' The loop starts at 1 because element 0 is already the seed.
        For i = 1 To Arr1.Length - 1
            If Rez < Arr1(i) Then
                Rez = Arr1(i)
            End If
        Next
        Return Rez
    End Function

    Public Shared Function MinArr(ByVal Arr1 As Double()) As Double
        Dim Rez As Double, i As Integer
        Rez = Arr1(0)
        For i = 1 To Arr1.GetLength(0) - 1
            If Rez > Arr1(i) Then
                Rez = Arr1(i)
            End If
        Next
        Return Rez
    End Function

    ''' <summary>
    ''' Scans only column N, down all rows. N is zero-based and must be less than GetLength(1).
    ''' </summary>
    Public Shared Function MaxArr(ByVal Arr1 As Double(,), ByVal N As Integer) As Double
        Dim Rez As Double, i As Integer
        Rez = Arr1(0, N)
        For i = 1 To Arr1.GetLength(0) - 1
            If Rez < Arr1(i, N) Then
                Rez = Arr1(i, N)
            End If
        Next
        Return Rez
    End Function

    Public Shared Function MinArr(ByVal Arr1 As Double(,), ByVal N As Integer) As Double
        Dim Rez As Double, i As Integer
        Rez = Arr1(0, N)
        For i = 1 To Arr1.GetLength(0) - 1
            If Rez > Arr1(i, N) Then
                Rez = Arr1(i, N)
            End If
        Next
        Return Rez
    End Function

    ''' <summary>
    ''' Scans every element. Starting j and i at 0 revisits the seed Arr1(0, 0), which cannot change
    ''' the result.
    ''' </summary>
    Public Shared Function MaxArr(ByVal Arr1 As Double(,)) As Double
        Dim Rez As Double, i As Integer, j As Integer
        Rez = Arr1(0, 0)
        For j = 0 To Arr1.GetLength(1) - 1
            For i = 0 To Arr1.GetLength(0) - 1
                If Rez < Arr1(i, j) Then
                    Rez = Arr1(i, j)
                End If
            Next
        Next
        Return Rez
    End Function
    Public Shared Function MinArr(ByVal Arr1 As Double(,)) As Double
        Dim Rez As Double, i As Integer, j As Integer
        Rez = Arr1(0, 0)
        For j = 0 To Arr1.GetLength(1) - 1
            For i = 0 To Arr1.GetLength(0) - 1
                If Rez > Arr1(i, j) Then
                    Rez = Arr1(i, j)
                End If
            Next
        Next
        Return Rez
    End Function

    Public Shared Function MaxArr(ByVal Arr1 As Double()()) As Double
        Dim Rez As Double, i As Integer, j As Integer
        ' The seed is the first element of the first row, so that row must be non-empty. Later
        ' rows may have any length, including zero, and each is walked to its own length.
        Rez = Arr1(0)(0)
        For j = 0 To Arr1.GetLength(0) - 1
            For i = 0 To Arr1(j).GetLength(0) - 1
                If Rez < Arr1(j)(i) Then
                    Rez = Arr1(j)(i)
                End If
            Next
        Next
        Return Rez
    End Function

    Public Shared Function MinArr(ByVal Arr1 As Double()()) As Double
        Dim Rez As Double, i As Integer, j As Integer
        Rez = Arr1(0)(0)
        For j = 0 To Arr1.GetLength(0) - 1
            For i = 0 To Arr1(j).GetLength(0) - 1
                If Rez > Arr1(j)(i) Then
                    Rez = Arr1(j)(i)
                End If
            Next
        Next
        Return Rez
    End Function

    ''' <summary>
    ''' Walks all three dimensions with the first index varying fastest; the visiting order does not
    ''' affect the result.
    ''' </summary>
    Public Shared Function MaxArr(ByVal Arr1 As Double(,,)) As Double
        Dim Rez As Double, i As Integer, j As Integer, k As Integer
        Rez = Arr1(0, 0, 0)
        For k = 0 To Arr1.GetLength(2) - 1
            For j = 0 To Arr1.GetLength(1) - 1
                For i = 0 To Arr1.GetLength(0) - 1
                    If Rez < Arr1(i, j, k) Then
                        Rez = Arr1(i, j, k)
                    End If
                Next
            Next
        Next
        Return Rez
    End Function

    Public Shared Function MinArr(ByVal Arr1 As Double(,,)) As Double
        Dim Rez As Double, i As Integer, j As Integer, k As Integer
        Rez = Arr1(0, 0, 0)
        For k = 0 To Arr1.GetLength(2) - 1
            For j = 0 To Arr1.GetLength(1) - 1
                For i = 0 To Arr1.GetLength(0) - 1
                    If Rez > Arr1(i, j, k) Then
                        Rez = Arr1(i, j, k)
                    End If
                Next
            Next
        Next
        Return Rez
    End Function

End Class

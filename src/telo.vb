''' <summary>
''' Holds parallel x and z arrays, kept by reference from the constructor. SetCoord reads them as an
''' N×2 matrix, with x in column 0 and z in column 1, where N is the length of x. Setting it
''' overwrites the existing arrays in place, so both must be at least as long as the matrix has
''' rows.
''' </summary>
Public Class telo
    Sub New(ByVal cx As Double(), ByVal cz As Double())
        x = cx
        z = cz
    End Sub
    Dim x As Double()
    Dim z As Double()
    Property SetX() As Double()
        Get
            Return x
        End Get
        Set(ByVal value As Double())
            x = value
        End Set
    End Property
    Property SetZ() As Double()
        Get
            Return z
        End Get
        Set(ByVal value As Double())
            z = value
        End Set
    End Property
    Property SetCoord() As Double(,)
        Get
            Dim Rez(x.GetLength(0) - 1, 1) As Double
            For i As Integer = 0 To x.GetLength(0) - 1
                Rez(i, 0) = x(i)
                Rez(i, 1) = z(i)
            Next
            Return Rez
        End Get
        Set(ByVal value As Double(,))
            For i As Integer = 0 To value.GetLength(0) - 1
                x(i) = value(i, 0)
                z(i) = value(i, 1)
            Next
        End Set
    End Property
End Class

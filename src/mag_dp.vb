Imports System
Imports System.Windows.Forms

''' <summary>
''' Shared fields Npoint and Snap are hidden by the parameters of the same name, so Calc_Length
''' never reads them.
''' </summary>
Public Class mag_dp

    'Переменные для работы
    Public Shared LengthPr As Double
    Public Shared Snap As Double
    Public Shared Npoint As Double


    'Подсчет длины профиля 
    Public Shared Function Calc_Length(ByVal Npoint As Integer, ByVal Snap As Double) As Double
        'Npoint - количество точек профиля
        'Snap - шаг между точек
        'Вывод
        'Rez - длина

        Dim Rez As Double
        ' Points bound the intervals: 11 points at 5.0 spacing give 10 * 5.0 = 50.0.
        Rez = (Npoint - 1) * Snap
        Return Rez

    End Function

End Class

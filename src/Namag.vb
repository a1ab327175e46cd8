''' <summary>
''' Form that computes induced magnetization from susceptibility and the z and x components of the
''' normal field, then adds the entered remanent magnetization per component to give the total. The
''' calculate button fills empty optional inputs with "0", passes each field component through Ji,
''' and writes the four results back as text. Any conversion error only sets a message. Reset clears
''' every box and restores the prompt that Load shows.
''' </summary>
Public Class Namag

    Private Function Ji(ByVal kappa As Double, ByVal Bz As Double) As Double

        ' Kappa is scaled by 1e-5 and the field by 1e-9, then divided by the vacuum permeability;
        ' for example, kappa 1000 and Bz 50000 give 0.01·5e-5/1.2566e-6 ≈ 0.398.
        Return kappa * 0.00001 * Bz * 0.000000001 / (4.0 * Math.PI * 0.0000001)

    End Function

    Sub New()
        Text = "Namag"
        InitializeComponent()

        MaximizeBox = False
        ' Runs after InitializeComponent, so min and max both equal the designer size and the
        ' window cannot be resized.
        MaximumSize = Size
        MinimumSize = Size
    End Sub
    Private Sub Namag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBoxCmd.Text = "Введите значения магнитной восприимчивости и компонент нормального поля, и нажмите Счет."
    End Sub

    Private Sub ButtonCalc_Click(sender As Object, e As EventArgs) Handles ButtonCalc.Click
        Try
            ' Only susceptibility is required; other empty inputs become zero and stay shown as
            ' "0".
            If TextBoxKappa.Text = "" Then
                TextBoxCmd.Text = "Ошибка, введите пожалуйста значения"
                Return
            End If
            ' Присваиваем нормальным полям, коэффициенты индуктивной намагниченности.
            If TextBoxBz.Text = "" Then TextBoxBz.Text = "0" ' Получаем нормальное поле.
            If TextBoxBx.Text = "" Then TextBoxBx.Text = "0"
            If TextBoxJnz.Text = "" Then TextBoxJnz.Text = "0" ' Получаем остаточную намагниченность.
            If TextBoxJnx.Text = "" Then TextBoxJnx.Text = "0"
            ' CSng parses with the current culture's decimal separator, so a wrong separator
            ' throws and falls into the Catch below.
            Dim Jzi As Double = Ji(CSng(TextBoxKappa.Text), CSng(TextBoxBz.Text))
            Dim Jxi As Double = Ji(CSng(TextBoxKappa.Text), CSng(TextBoxBx.Text))
            Dim Jsz As Double = Jzi + CSng(TextBoxJnz.Text) 'Суммарная намагниченность
            Dim Jsx As Double = Jxi + CSng(TextBoxJnx.Text)
            TextBoxJz.Text = Jzi
            TextBoxJx.Text = Jxi
            TextBoxJsz.Text = Jsz
            TextBoxJsx.Text = Jsx
            TextBoxCmd.Text = "Спасибо, для обнуления результатов нажмите Сброс"
        Catch
            TextBoxCmd.Text = "Ошибка! Возможно неверный разделитель целой и дробной части!" & vbCrLf & "Если ввод верен обратитесь к разработчику."
        End Try
    End Sub

    Private Sub ButtonCE_Click(sender As Object, e As EventArgs) Handles ButtonCE.Click
        TextBoxKappa.Text = ""
        TextBoxBz.Text = ""
        TextBoxBx.Text = ""
        TextBoxJz.Text = ""
        TextBoxJx.Text = ""
        TextBoxJnz.Text = ""
        TextBoxJnx.Text = ""
        TextBoxJsz.Text = ""
        TextBoxJsx.Text = ""
        TextBoxCmd.Text = "Введите значения магнитной восприимчивости и компонент нормального поля, и нажмите Счет."
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance for each test, so every test gets a fresh shown form with the
''' culture pinned. Dispose then closes the form and restores the culture.
''' </summary>
Public Class NamagTests
    Implements IDisposable

    ''' <summary>
    ''' ProgramStartTests also uses this text, because the command box shows it both at startup and
    ''' after reset.
    ''' </summary>
    Friend Const Prompt As String = "Введите значения магнитной восприимчивости и компонент нормального поля, и нажмите Счет."
    ReadOnly savedCulture As CultureInfo = Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' The constructor shows the form because PerformClick raises Click only on a button that can
    ''' be selected, which needs a visible form.
    ''' </summary>
    ReadOnly form As New Namag()

    Sub New()
        ' CSng and the result boxes follow the current culture; pin it so "." is the separator.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        form.Show()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Thread.CurrentThread.CurrentCulture = savedCulture
    End Sub

    ''' <summary>
    ''' Fills the inputs in the order κ, Bz, Bx, Jnz, Jnx, clicks the calculate button and returns
    ''' the message text.
    ''' </summary>
    Private Function Calc(kappa As String, bz As String, bx As String, jnz As String, jnx As String) As String
        form.TextBoxKappa.Text = kappa
        form.TextBoxBz.Text = bz
        form.TextBoxBx.Text = bx
        form.TextBoxJnz.Text = jnz
        form.TextBoxJnx.Text = jnx
        form.ButtonCalc.PerformClick()
        Return form.TextBoxCmd.Text
    End Function

    Private Shared Function Num(box As TextBox) As Double
        Return Double.Parse(box.Text, CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Sub Calc_ShowsInducedAndTotalMagnetization()
        Dim msg = Calc("1000", "50000", "-20000", "1.5", "")
        Assert.Equal("Спасибо, для обнуления результатов нажмите Сброс", msg)
        ' κ·B/μ0 with κ = 1000·10^-5 SI and B in nT.
        Assert.Equal(0.3978873577, Num(form.TextBoxJz), 6)
        Assert.Equal(-0.1591549431, Num(form.TextBoxJx), 6)
        ' The totals add the normal components: 0.3979 + 1.5, and −0.1592 + 0 for the blank Jnx.
        Assert.Equal(1.8978873577, Num(form.TextBoxJsz), 6)
        Assert.Equal(-0.1591549431, Num(form.TextBoxJsx), 6)
    End Sub

    <Fact>
    Sub Calc_BlankFieldsBecomeZero()
        Calc("1000", "", "", "", "")
        Assert.Equal({"0", "0", "0", "0"}, {form.TextBoxBz.Text, form.TextBoxBx.Text, form.TextBoxJnz.Text, form.TextBoxJnx.Text})
        Assert.Equal(0.0, Num(form.TextBoxJsz))
    End Sub

    <Fact>
    Sub Calc_RejectsEmptyKappaAndTextThatIsNoNumber()
        Assert.Equal("Ошибка, введите пожалуйста значения", Calc("", "50000", "0", "0", "0"))
        ' The form is new for this test, so an empty Jz means no result was written.
        Assert.Equal("", form.TextBoxJz.Text)
        Assert.StartsWith("Ошибка! Возможно неверный разделитель", Calc("1000", "abc", "0", "0", "0"))
        Assert.Equal("", form.TextBoxJz.Text)
    End Sub

    <Fact>
    Sub Reset_ClearsAllNineFieldsAndShowsThePrompt()
        Calc("1000", "50000", "20000", "1", "2")
        form.ButtonCE.PerformClick()
        For Each box In {form.TextBoxKappa, form.TextBoxBz, form.TextBoxBx, form.TextBoxJz, form.TextBoxJx,
                         form.TextBoxJnz, form.TextBoxJnx, form.TextBoxJsz, form.TextBoxJsx}
            Assert.Equal("", box.Text)
        Next
        Assert.Equal(Prompt, form.TextBoxCmd.Text)
    End Sub
End Class

Public Class ProgramStartTests
    <Fact>
    Sub Start_OpensNamagAsMainForm_AndВыходEndsTheProgram()
        Dim shown As Form = Nothing, prompt As String = Nothing
        Dim onIdle As EventHandler =
            Sub(sender, e)
                ' Idle keeps firing while the loop runs, so the handler acts only once, when the
                ' first form is open.
                If shown IsNot Nothing OrElse Application.OpenForms.Count = 0 Then Return
                shown = Application.OpenForms(0)
                prompt = CType(shown, Namag).TextBoxCmd.Text
                CType(shown, Namag).Button1.PerformClick()
            End Sub
        Dim failure As Exception = Nothing
        Dim app As New Thread(Sub()
                                  ' Application.Idle belongs to the thread whose message loop
                                  ' raises it, so the handler is added on the program's own
                                  ' thread.
                                  AddHandler Application.Idle, onIdle
                                  Try
                                      GetType(Namag).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                                  Catch ex As Exception
                                      failure = ex
                                  End Try
                              End Sub)
        ' The program runs a WinForms message loop, which needs a single-threaded apartment.
        app.SetApartmentState(ApartmentState.STA)
        app.Start()
        Assert.True(app.Join(30000), "the program did not end after Выход")
        Assert.Null(failure)
        Assert.IsType(Of Namag)(shown)
        Assert.Equal(NamagTests.Prompt, prompt)
        Assert.NotNull(shown.Icon)
        Assert.Equal(FormBorderStyle.FixedSingle, shown.FormBorderStyle)
        ' Equal minimum and maximum sizes together with a fixed border keep the window from being
        ' resized.
        Assert.Equal(shown.MinimumSize, shown.MaximumSize)
        Assert.True(shown.IsDisposed)
    End Sub
End Class

''' <summary>
''' Checks which placement advice, steps, speaker counts and scheme index Form1 gives for each
''' speaker type, with and without floor reflection. Each case starts a fresh form with Start, picks
''' ComboBox1 entry 2, sets the type, sizes and reflection options, clicks BR and reads the result
''' list through Program.Lines. ИндКарт is read back to confirm which scheme picture the placement
''' chose.
''' </summary>
Public Class RuleTests
    <Fact>
    Sub CeilingWithReflectionAndHighCeiling()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        f.RadioButton7.Checked = True
        f.ComboBox3.SelectedIndex = 0
        f.BR.PerformClick()
        Dim lines = Program.Lines(f)
        ' With reflection from surface 0, the ceiling step grows to 11 m, so one chain of one
        ' speaker replaces the 2 chains and 4 speakers needed without it.
        Assert.Contains("Шаг расстановки громоговорителей с учетом отражений: " & Format(11, "0.00") & " м.", lines)
        Assert.Contains("Количество цепочек громкоговорителей: 1 шт.", lines)
        Assert.Contains("Количество громоговорителей: " & Format(1, "0.00") & " шт.", lines)

        ' RadioButton6 with TextBox8 at 5 switches the advice to the narrow high corridor and the
        ' scheme index to 0.
        f.RadioButton6.Checked = True
        f.TextBox8.Text = "5"
        f.BR.PerformClick()
        Assert.Contains("Помещение: Узкий корридор с высокими потолками", Program.Lines(f))
        Assert.Equal(0, f.ИндКарт)
    End Sub

    ''' <summary>
    ''' Each row gives TextBox7, TextBox6, the expected ИндКарт and the advice line; among the first
    ''' three rows only TextBox7 varies, so it alone moves the wall placement between schemes 3, 2
    ''' and 4.
    ''' </summary>
    <Theory>
    <InlineData(3, 10, 3, "Помещение: Узкое прямоугольное помещение.")>
    <InlineData(5, 10, 2, "Помещение: Прямоугольной формы небольшой ширины.")>
    <InlineData(10, 10, 4, "Помещение: Прямоугольной формы средней ширины")>
    <InlineData(15, 20, 5, "Помещение: Прямоугольной формы больших размеров")>
    Sub WallWidthChoosesThePlacement(b As Integer, a As Integer, scheme As Integer, advice As String)
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        f.RadioButton2.Checked = True
        f.TextBox6.Text = CStr(a)
        f.TextBox7.Text = CStr(b)
        f.BR.PerformClick()
        Assert.Contains(advice, Program.Lines(f))
        Assert.Equal(scheme, f.ИндКарт)
    End Sub

    <Fact>
    Sub WallStepsAndCountsWithoutAndWithReflection()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        f.RadioButton2.Checked = True
        f.BR.PerformClick()
        ' Skip(11) drops the leading value and advice lines, so the comparison starts at the wall
        ' steps and counts.
        Assert.Equal({
            "Шаг расстановки громк-лей вдоль одной стены без учета отражений: " & Format(19.36, "0.00") & " м.",
            "Рекомендованный Шаг расстановки громк-лей: 17 м",
            "Шаг расстановки громк-лей во встречном направлении без учета отражений: " & Format(8.66, "0.00") & " м.",
            "Колво громк-лей для расстановки вдоль одной стены: " & Format(1, "0.00") & " шт.",
            "Колво громк-лей для расстановки в шахм порядке: " & Format(1, "0.00") & " шт.",
            "Колво громк-лей для расстановки во встречном направлении: " & Format(4, "0.00") & " шт."},
            Program.Lines(f).Skip(11))

        ' With reflection, the along-wall step rises from 19.36 to 39.69 and a staggered step of
        ' 19.36 is added, yet the recommended step stays 17 m and all three counts are unchanged;
        ' the range D is recomputed as 60.43.
        f.RadioButton7.Checked = True
        f.ComboBox3.SelectedIndex = 0
        f.BR.PerformClick()
        Assert.Equal({
            "Шаг расстановки громок-лей вдоль одной стены с учетом отражений: " & Format(39.69, "0.00") & " м.",
            "Рекомендованный Шаг расстановки громкоговорителей: 17 м",
            "Шаг расстановки гром-лей в шахм порядке с учетом отражений: " & Format(19.36, "0.00") & " м.",
            "Рекомендованный Шаг расстановки громкоговорителей: 17 м",
            "Шаг расстановки громк-лей во встречном направлении с учетом отражений: " & Format(8.66, "0.00") & " м.",
            "Колво громк-лей для расстановки вдоль одной стены: " & Format(1, "0.00") & " шт.",
            "Колво громк-лей для расстановки в шахм порядке: " & Format(1, "0.00") & " шт.",
            "Колво громк-лей для расстановки во встречном направлении: " & Format(4, "0.00") & " шт.",
            "Пересчитанная Эффективная дальность звучания гр-ля",
            "с учетом отражений от пола составит, D = " & Format(60.43, "0.00") & " м"},
            Program.Lines(f).Skip(11))

        ' Raising TextBox6 to 18 lifts the counter-direction count from 4 to 6.
        f.TextBox6.Text = "18"
        f.BR.PerformClick()
        Assert.Contains("Колво громк-лей для расстановки во встречном направлении: " & Format(6, "0.00") & " шт.", Program.Lines(f))
    End Sub

    <Fact>
    Sub HornAdviceAndRangeWithReflection()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        ' Horn speakers get orientation advice that ends with a request to set the wall flag; the
        ' reflection range line appears only once reflection is on.
        f.RadioButton3.Checked = True
        f.BR.PerformClick()
        Dim lines = Program.Lines(f)
        Assert.Contains("При расстановке рупорных громк-лей необходимо ориентироваться", lines)
        Assert.Equal("В типе громкоговорителя установите флаг: 'Настенный'.", lines.Last())
        Assert.DoesNotContain("Пересчитанная Эффективная дальность звучания с учетом", lines)

        ' Unlike the ceiling and wall types, the horn case with reflection on gives a range of
        ' 60.93 with no surface chosen in ComboBox3.
        f.RadioButton7.Checked = True
        f.BR.PerformClick()
        Assert.Contains("отражений от пола (земли) составит, D = " & Format(60.93, "0.00") & " м", Program.Lines(f))
    End Sub

    <Fact>
    Sub ReflectionWithoutASurfaceAsksForOne()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        f.RadioButton7.Checked = True
        ' For RadioButton1 and RadioButton2, reflection with no surface selected ends the list
        ' with a request for one and produces no step or count lines.
        For Each type In {f.RadioButton1, f.RadioButton2}
            type.Checked = True
            f.BR.PerformClick()
            Assert.Equal("Выберите тип отражающей поверхности", Program.Lines(f).Last())
            Assert.DoesNotContain(Program.Lines(f), Function(l) l.StartsWith("Шаг") OrElse l.StartsWith("Кол"))
        Next
        ' Картинка stays disabled after these incomplete runs, so no scheme can be opened.
        Assert.False(f.Картинка.Enabled)
    End Sub

    <Fact>
    Sub RoomNoiseLeftAtZeroStopsTheCalculation()
        Dim f = Start()
        ' With all inputs untouched, the click shows one message box and writes no results.
        Assert.Equal(1, Answer(Sub() f.BR.PerformClick()))
        Assert.Empty(f.ListBox1.Items)
    End Sub
End Class

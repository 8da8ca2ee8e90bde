''' <summary>
''' Drives a freshly started Form1 through its controls and checks the lists, text boxes, result
''' lines, scheme image and saved report it produces. Each test begins with Start, so no form state
''' carries over from an earlier test. Result lines are read back through Lines, and message boxes
''' are counted and closed by Answer. Expected decimals are built with Format or CStr, so they carry
''' the same decimal separator as the form's own output under the current culture.
''' </summary>
Public Class JobTests
    <Fact>
    Sub StartOffersTheModelsAndSurfaces()
        Dim f = Start()
        Assert.Equal(22, f.ComboBox2.Items.Count)
        Assert.Equal(34, f.ComboBox3.Items.Count)
    End Sub

    <Fact>
    Sub SchemesShowThePictureOfTheLatestPlacement()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        f.RadioButton2.Checked = True
        f.TextBox7.Text = "5"
        f.BR.PerformClick()
        f.Картинка.PerformClick()
        ' Assert.Same requires the very image object held in МассивКарт, not an equal copy; for
        ' these inputs the placement selects scheme 2.
        Assert.Same(f.МассивКарт(2), MyProject.Forms.Form2.PictureBox1.BackgroundImage)

        f.TextBox6.Text = "20"
        f.TextBox7.Text = "15"
        f.BR.PerformClick()
        ' Form2 stays open after a new calculation, so the second click must replace the image in
        ' the window already shown; with 20 and 15 the scheme becomes 5.
        Assert.True(MyProject.Forms.Form2.Visible)
        f.Картинка.PerformClick()
        Assert.Same(f.МассивКарт(5), MyProject.Forms.Form2.PictureBox1.BackgroundImage)
    End Sub

    <Fact>
    Sub StartLoadsTheGeneralRoomTypesOnce()
        Dim f = Start()
        ' Ten entries means the general list was added once; adding it a second time would double
        ' the count.
        Assert.Equal(10, f.ComboBox1.Items.Count)
        f.ComboBox1.SelectedIndex = 9
        Assert.Equal("90", f.TextBox4.Text)
    End Sub

    <Fact>
    Sub ChoosingAModelChecksItsTypeAndFillsItsData()
        Dim f = Start()
        f.ComboBox2.SelectedIndex = 9
        ' Picking a model checks the type radio button that matches it and copies its three values
        ' into TextBox1 to TextBox3; index 9 is a RadioButton2 model, index 17 a RadioButton3 one.
        Assert.True(f.RadioButton2.Checked)
        Assert.Equal({"90", "6", "90"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text})
        f.ComboBox2.SelectedIndex = 17
        Assert.True(f.RadioButton3.Checked)
        Assert.Equal({"105", "30", "40"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text})
    End Sub

    <Fact>
    Sub EditingAnInputClearsTheResults()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        f.BR.PerformClick()
        Assert.NotEmpty(f.ListBox1.Items)
        ' Changing TextBox9 after a calculation empties the result list, so the results shown do
        ' not outlast the inputs they came from.
        f.TextBox9.Text = "6"
        Assert.Empty(f.ListBox1.Items)
    End Sub

    <Fact>
    Sub NoiseListsPutTheChosenLevel()
        Dim f = Start()
        ' RadioButton5 and RadioButton4 each refill ComboBox1 with their own list of 25 and 11
        ' entries, and a choice then puts that entry's level into TextBox4.
        f.RadioButton5.Checked = True
        Assert.Equal(25, f.ComboBox1.Items.Count)
        f.ComboBox1.SelectedIndex = 0
        Assert.Equal("60", f.TextBox4.Text)
        f.RadioButton4.Checked = True
        Assert.Equal(11, f.ComboBox1.Items.Count)
        f.ComboBox1.SelectedIndex = 1
        Assert.Equal("25", f.TextBox4.Text)
    End Sub

    <Fact>
    Sub ReflectingSurfacePutsItsAbsorption()
        Dim f = Start()
        f.RadioButton7.Checked = True
        f.ComboBox3.SelectedIndex = 0
        ' CStr renders the expected value with the current culture's decimal separator, as the
        ' form's text does.
        Assert.Equal(CStr(0.035), f.TextBox10.Text)
        f.ComboBox3.SelectedIndex = 22
        Assert.Equal(CStr(0.72), f.TextBox10.Text)
    End Sub

    <Fact>
    Sub CalculationForACeilingLoudspeaker()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        f.BR.PerformClick()
        ' The first five lines are computed values, followed by a separator and the placement
        ' advice; with ComboBox1 at 2 and the other inputs at their defaults, the plan is 2 chains
        ' and 4 speakers at a 5 m step.
        Assert.Equal({
            "Звуковое давление громкоговорителя Pдб: " & Format(97.78, "0.00") & " дБ",
            "Эффективная дальность звучания, D = " & Format(44.56, "0.00") & " м",
            "Звуковое давление в РТ, L = " & Format(82.8, "0.00") & " дБ",
            "Эффективная площадь, озвуч. одним громк-м, S = " & Format(19.63, "0.00") & " м.кв",
            "Примерное количество громк-лей относительно площади, К = 6 шт.",
            "________________________________________________________",
            "РЕКОМЕНДАЦИИ ПО РАССТАНОВКЕ ГРОМКОГОВОРИТЕЛЕЙ:",
            "Помещение: Прямоугольной формы с низкими потолками",
            "Расстановку громкоговорителей в данном помещении",
            "рекомендуется осуществлять с учетом отражений от пола",
            "Шаг расстановки громкоговорителей без учета отражений: " & Format(5, "0.00") & " м.",
            "Количество цепочек громкоговорителей: 2 шт.",
            "Количество громоговорителей: " & Format(4, "0.00") & " шт."}, Lines(f))
        Assert.Equal(1, f.ИндКарт)

        ' Changing only TextBox8 to 4.5 raises S from 19.63 to 28.27 and the step from 5 to 6.
        f.TextBox8.Text = "4.5"
        f.BR.PerformClick()
        Assert.Contains("Эффективная площадь, озвуч. одним громк-м, S = " & Format(28.27, "0.00") & " м.кв", Lines(f))
        Assert.Contains("Шаг расстановки громкоговорителей без учета отражений: " & Format(6, "0.00") & " м.", Lines(f))

        ' With TextBox8 back at 4 and TextBox3 at 85, the step drops to 4.58, which needs 3 chains
        ' and 9 speakers instead of 2 and 4.
        f.TextBox8.Text = "4"
        f.TextBox3.Text = "85"
        f.BR.PerformClick()
        Assert.Contains("Шаг расстановки громкоговорителей без учета отражений: " & Format(4.58, "0.00") & " м.", Lines(f))
        Assert.Contains("Количество цепочек громкоговорителей: 3 шт.", Lines(f))
        Assert.Contains("Количество громоговорителей: " & Format(9, "0.00") & " шт.", Lines(f))

        ' Reflection from surface 0 with TextBox4 at 67 lengthens the step to 11 m, and the
        ' insufficient-power warning must not appear for these inputs.
        f.TextBox3.Text = "90"
        f.TextBox4.Text = "67"
        f.RadioButton7.Checked = True
        f.ComboBox3.SelectedIndex = 0
        f.BR.PerformClick()
        Assert.Contains("Шаг расстановки громоговорителей с учетом отражений: " & Format(11, "0.00") & " м.", Lines(f))
        Assert.DoesNotContain("Мощности выбранного громкоговорителя не достаточно.", Lines(f))
    End Sub

    <Fact>
    Sub ReportHoldsTheInputsResultsAndScheme()
        Dim f = Start()
        f.ComboBox1.SelectedIndex = 2
        f.BR.PerformClick()
        ' The report file is named without a folder, so it lands in the working directory;
        ' deleting it before and after keeps earlier runs out of the check and leaves nothing
        ' behind.
        IO.File.Delete("Результаты расчета")
        ' Saving shows exactly one message box, which Answer closes so the click can return.
        Assert.Equal(1, Answer(Sub() f.Button1.PerformClick()))
        Dim report = IO.File.ReadAllLines("Результаты расчета")
        IO.File.Delete("Результаты расчета")
        Assert.Contains("Тип громкоговорителя: Потолочный", report)
        Assert.Contains("Уровень шума (УШ) в помещении, УШ = 50 дБ", report)
        Assert.Contains("Высота установки громкоговорителя, H = 4 м", report)
        Assert.Contains("Расстояние от громкоговорителя до РТ, r = 5 м", report)
        ' Every result line must also be written to the report, along with the inputs and the
        ' scheme reference.
        For Each line In Lines(f)
            Assert.Contains(line, report)
        Next
        Assert.Contains("Схема расстановки: Рис 2 см. Описание Калькулятора", report)
    End Sub
End Class

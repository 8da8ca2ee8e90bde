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
        Assert.Same(f.МассивКарт(2), MyProject.Forms.Form2.PictureBox1.BackgroundImage)

        f.TextBox6.Text = "20"
        f.TextBox7.Text = "15"
        f.BR.PerformClick()
        Assert.True(MyProject.Forms.Form2.Visible)
        f.Картинка.PerformClick()
        Assert.Same(f.МассивКарт(5), MyProject.Forms.Form2.PictureBox1.BackgroundImage)
    End Sub

    <Fact>
    Sub StartLoadsTheGeneralRoomTypesOnce()
        Dim f = Start()
        Assert.Equal(10, f.ComboBox1.Items.Count)
        f.ComboBox1.SelectedIndex = 9
        Assert.Equal("90", f.TextBox4.Text)
    End Sub

    <Fact>
    Sub ChoosingAModelChecksItsTypeAndFillsItsData()
        Dim f = Start()
        f.ComboBox2.SelectedIndex = 9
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
        f.TextBox9.Text = "6"
        Assert.Empty(f.ListBox1.Items)
    End Sub
End Class

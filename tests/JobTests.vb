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
End Class

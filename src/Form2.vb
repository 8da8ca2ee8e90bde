''' <summary>
''' The Схемы window: Form1.Картинка_Click puts the scheme of the latest placement into PictureBox1.
''' </summary>
Public Class Form2

End Class

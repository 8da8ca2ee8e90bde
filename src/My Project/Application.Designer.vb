Namespace My
    ''' <summary>
    ''' The program's start: the compiler's WindowsForms application model opens Form1 as the main form.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication2.Form1
        End Sub
    End Class
End Namespace

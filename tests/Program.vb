<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's Form1 as the program shows it and answers its message boxes.
''' </summary>
Module Program
    ''' <summary>
    ''' A fresh Form1, shown (Show raises Load), with no Form2 left from an earlier test.
    ''' </summary>
    Function Start() As Form1
        MyProject.Forms.Form2 = Nothing
        MyProject.Forms.Form1 = Nothing
        MyProject.Forms.Form1.Show()
        Return MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' The lines of the results list.
    ''' </summary>
    Function Lines(f As Form1) As String()
        Return f.ListBox1.Items.Cast(Of String).ToArray()
    End Function

    ''' <summary>
    ''' Runs a click that may open a message box, closes each box, and returns how many there were.
    ''' </summary>
    Function Answer(click As Action) As Integer
        Dim boxes As Integer = 0
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not TypeOf f Is Form1 AndAlso Not TypeOf f Is Form2 Then f.Close() : boxes += 1
                               Next
                           End Sub
        t.Start()
        click()
        t.Dispose()
        Return boxes
    End Function
End Module

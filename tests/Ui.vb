<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Opens each part's real Form1 on the shipped data and reads the message boxes its buttons show.
Module Ui
    Function Open(Of T As {Form, New})() As T
        ' directory.txt and SampleData sit at the root, four folders above tests/bin/Debug/net48.
        Directory.SetCurrentDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Dim form As New T()
        form.Show()
        Return form
    End Function

    ' Clicks the button and returns the text of the message box it shows, closing it; "" if none.
    Function Click(form As Form, button As String) As String
        Dim text As String = ""
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If box IsNot form Then
                        text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                        box.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            CType(form.Controls(button), Button).PerformClick()
        Finally
            timer.Dispose()
        End Try
        Return text
    End Function

    Function Choices(form As Form) As ListBox
        Return CType(form.Controls("ChoiceList"), ListBox)
    End Function

    Sub Type(form As Form, ParamArray boxesAndTexts() As String)
        For i = 0 To boxesAndTexts.Length - 1 Step 2
            form.Controls(boxesAndTexts(i)).Text = boxesAndTexts(i + 1)
        Next
    End Sub
End Module

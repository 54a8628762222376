' The start and About jobs, which both parts' Form1 do the same way.
Public MustInherit Class FormTests(Of T As {Form, New})
    <Fact>
    Public Sub StartListsEveryChoice()
        Using form = Open(Of T)()
            Assert.Equal(File.ReadAllLines(Path.Combine("SampleData", "master.txt")), Choices(form).Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsCopyright()
        Using form = Open(Of T)()
            Assert.Contains("copyright 2000-2006", Click(form, "AboutButton"))
        End Using
    End Sub
End Class

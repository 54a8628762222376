Imports System.Text.RegularExpressions
Imports Star_Army_Item_generator

Public Class GeneratorTests
    Inherits FormTests(Of Form1)

    ''' <summary>
    ''' Groups 1 to 7 capture the item name, the place, the two typecodes and the three item codes
    ''' of one written line.
    ''' </summary>
    Private Shared ReadOnly Written As New Regex("^(.+) \((.+), TC: (\d+)-(\d+), IC: (\d+)-(\d+)-(\d+)\)$")

    ''' <summary>
    ''' Selects the choice, typing the count into Ibox and the output name into Output1; the tests
    ''' then read SampleData/Output/&lt;name&gt;.txt.
    ''' </summary>
    Private Shared Function Generate(form As Form, count As String, name As String, Optional choice As String = "Harbor") As String
        Choices(form).SelectedItem = choice
        Type(form, "Ibox", count, "Output1", name)
        Return Click(form, "OKButton")
    End Function

    <Fact>
    Public Sub GenerateWritesEachItemWithItsCodes()
        Dim output = Path.Combine("SampleData", "Output", "TestGenerate.txt")
        Dim longPlace = Path.Combine("SampleData", "Place", "TestLong.txt")
        Using form = Open(Of Form1)()
            Try
                Assert.Equal("", Generate(form, "3", "TestGenerate"))
                Dim lines = File.ReadAllLines(output)
                Assert.Equal(3, lines.Length)
                ' Paste1 ends up holding the last line that was written to the file.
                Assert.Equal(lines(2), form.Controls("Paste1").Text)
                Dim races = File.ReadAllLines(Path.Combine("SampleData", "Place", "Harbor.txt"))
                For c = 1 To 3
                    Dim g = Written.Match(lines(c - 1)).Groups
                    Dim t1 = CInt(g(3).Value), t2 = CInt(g(4).Value)
                    ' This reverses the third item code: for T1=10, T2=20, IC3=29 the race index
                    ' is 10 + 20 - 29 = 1, counting from zero in the place file.
                    Dim race = races(t1 + t2 - CInt(g(7).Value))
                    Dim items = File.ReadAllLines(Path.Combine("SampleData", "Race", race & ".txt"))
                    Assert.Equal("Harbor", g(2).Value)
                    ' The item index uses integer division, for example (67 - 57) \ 10 = 1, and
                    ' indexes the race file from zero.
                    Assert.Equal(items((CInt(g(5).Value) - 57) \ t1), g(1).Value)
                    ' Line c carries IC2 = T2*c + 57, so the uses value decoded from that line
                    ' equals its 1-based line number.
                    Assert.Equal(t2 * c + 57, CInt(g(6).Value))
                Next
                Assert.Equal(Written.Match(lines(2)).Groups(1).Value, form.Controls("ItemBox").Text)
                ' Only the first 13 races of a longer place file are kept; the 14th has no race file.
                File.WriteAllLines(longPlace, Enumerable.Repeat("Fishers", 13).Concat({"Nobody"}))
                ' TestLong is not in master.txt, so it is added to the list before it can be
                ' selected.
                Choices(form).Items.Add("TestLong")
                Assert.Equal("", Generate(form, "30", "TestGenerate", "TestLong"))
                Assert.Equal(30, File.ReadAllLines(output).Length)
            Finally
                ' Both files are removed even when an assertion fails, so the next run starts
                ' without leftovers.
                File.Delete(output)
                File.Delete(longPlace)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub GenerateChecksCountAndChoice()
        Dim output = Path.Combine("SampleData", "Output", "TestChecks.txt")
        Using form = Open(Of Form1)()
            Assert.Equal("Please Select an Integer for Item Count", Generate(form, "x", "TestChecks"))
            ' Generate had selected Harbor, so the selection is cleared here to reach the
            ' missing-choice check.
            Choices(form).SelectedIndex = -1
            Type(form, "Ibox", "2")
            Assert.Equal("Please Select a Choice", Click(form, "OKButton"))
            ' Neither rejected attempt may create the output file.
            Assert.False(File.Exists(output))
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesItemBox()
        Using form = Open(Of Form1)()
            Type(form, "ItemBox", "Rope")
            Click(form, "ClearButton")
            Assert.Equal("", form.Controls("ItemBox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WrittenLineDecodesToSameItemAndUses()
        Dim output = Path.Combine("SampleData", "Output", "TestBoth.txt")
        ' Both programs' forms are open together, and each Open call resets the current directory
        ' to the shared root.
        Using form = Open(Of Form1)(), decoder = Open(Of Star_Army_Item_Decoder.Form1)()
            Try
                Generate(form, "2", "TestBoth")
                ' The second line is used, so the decoder must report 2 uses.
                Dim g = Written.Match(File.ReadAllLines(output)(1)).Groups
                Type(decoder, "TCBox1", g(3).Value, "TCBox2", g(4).Value, "ICBox1", g(5).Value, "ICBox2", g(6).Value, "ICBox3", g(7).Value)
                ' The place captured from the written line selects the same choice in the
                ' decoder's list.
                Choices(decoder).SelectedItem = g(2).Value
                Click(decoder, "OkButton")
                Assert.Equal(g(1).Value, decoder.Controls("ItemBox").Text)
                Assert.Equal("2", decoder.Controls("UsesBox").Text)
            Finally
                File.Delete(output)
            End Try
        End Using
    End Sub
End Class

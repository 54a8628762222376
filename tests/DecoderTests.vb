Imports Star_Army_Item_Decoder

Public Class DecoderTests
    Inherits FormTests(Of Form1)

    ' Mountain's races are Miners, Fishers: race 1 is Fishers, whose item 1 is Hook.
    ' T1=10, T2=20, I=1, C=4, V=1 give IC1=10*1+57=67, IC2=20*4+57=137, IC3=10+20-1=29.
    Private ReadOnly Codes() As String = {"TCBox1", "10", "TCBox2", "20", "ICBox1", "67", "ICBox2", "137", "ICBox3", "29"}

    <Fact>
    Public Sub DecodeGivesItemAndUses()
        ' Click returns the text of any message box the button raised, so an empty string means
        ' decoding finished without an error prompt.
        Using form = Open(Of Form1)()
            Type(form, Codes)
            Choices(form).SelectedItem = "Mountain"
            Assert.Equal("", Click(form, "OkButton"))
            Assert.Equal("Hook", form.Controls("ItemBox").Text)
            ' Uses is recovered from the second item code and the second typecode: (137 - 57) / 20
            ' = 4, the C value in the codes above.
            Assert.Equal("4", form.Controls("UsesBox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DecodeChecksCodesAndChoice()
        Using form = Open(Of Form1)()
            ' The second typecode is tried at zero, at 100 and as a non-number; all three must get
            ' the same 1-to-99 message and leave Uses empty.
            For Each bad In {"0", "100", "x"}
                ' Codes is retyped on each pass so that only the one bad box differs from a valid
                ' set.
                Type(form, Codes)
                Type(form, "TCBox2", bad)
                Assert.Equal("All Typecode inputs must be in the range of 1 to 99", Click(form, "OkButton"))
                Assert.Equal("", form.Controls("UsesBox").Text)
            Next
            Type(form, Codes)
            Type(form, "ICBox3", "x")
            Assert.Equal("All Item Codes must be Numbers", Click(form, "OkButton"))
            Assert.Equal("", form.Controls("UsesBox").Text)
            Type(form, "ICBox3", "29")
            ' With valid codes but no choice selected, Uses is still filled while Item stays
            ' empty, so Uses is worked out before the choice is checked.
            Assert.Equal("Please Select a Choice", Click(form, "OkButton"))
            Assert.Equal("4", form.Controls("UsesBox").Text)
            Assert.Equal("", form.Controls("ItemBox").Text)
            ' Mountain has 2 races and Fishers 3 items: IC3=28 gives race 2 and IC1=47 item -1.
            Choices(form).SelectedItem = "Mountain"
            ' Each pair is wrapped in parentheses so that it becomes a single string array, which
            ' Type then takes as its ParamArray.
            For Each bad In {({"ICBox3", "28"}), ({"ICBox1", "47"})}
                Type(form, Codes)
                Type(form, bad)
                Assert.Equal("Item Codes do not match the Choice", Click(form, "OkButton"))
                Assert.Equal("", form.Controls("ItemBox").Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesBoxesAndKeepsChoice()
        Using form = Open(Of Form1)()
            Dim list = Choices(form)
            ' Index 1 is selected by position rather than by name, so the test can later confirm
            ' that Clear leaves that position alone.
            list.SelectedIndex = 1
            Type(form, Codes)
            Click(form, "OkButton")
            Click(form, "ClearButton")
            For Each box In {"TCBox1", "TCBox2", "ICBox1", "ICBox2", "ICBox3", "ItemBox", "UsesBox"}
                Assert.Equal("", form.Controls(box).Text)
            Next
            Assert.Equal(1, list.SelectedIndex)
        End Using
    End Sub
End Class

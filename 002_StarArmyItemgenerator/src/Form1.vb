Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Global Vars
    Dim Cntr As Integer
    Dim Choice As String
    Dim CountedLine As String
    Dim Offs As Integer
    Dim Item As Integer
    Dim Item1 As Integer
    Dim Item2 As Integer
    Dim Item3 As Integer
    Dim Type1 As Integer
    Dim Type2 As Integer
    Dim Var As Integer
    Dim Fin As String
    Dim w As Integer
    Dim x As Integer
    Dim y1 As Integer
    Dim y2 As Integer
    Dim z1 As Integer
    Dim z2 As Integer
    Dim Dir As String
    Dim Race As String
    Dim Paste As String
    Dim Masterlist(100) As String
    Dim Racelist(12) As String
    Dim Itemlist(99) As String
    Dim DirRead As System.IO.StreamReader
    Dim RaceRead As System.IO.StreamReader
    Dim ItemRead As System.IO.StreamReader
    Dim MasterRead As System.IO.StreamReader
    Dim randomtrip As New System.Random()
    Dim randomgen As New System.Random(randomtrip.Next())
    Dim randomgen2 As New System.Random()
    Dim Log As Integer
    Dim Logref As Integer
    Dim Writeref As Integer
    Dim Logwrite As System.IO.StreamWriter
    Dim OutDir As String





    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sets Location of Directory.txt
        DirRead = System.IO.File.OpenText("directory.txt")
        w = 0
        'Loop starts 
        Do While DirRead.Peek <> -1
            ' Only the last line of directory.txt is kept as the base folder.
            Dir = DirRead.ReadLine
        Loop
        DirRead.Close()
        ' Sets what file Master.txt is in
        MasterRead = System.IO.File.OpenText(Dir & "\master.txt")
        x = 0
        ' Reads the list of Races
        Do While MasterRead.Peek <> -1
            ' Masterlist starts with 101 slots and grows when master.txt holds more lines.
            If x > UBound(Masterlist) Then ReDim Preserve Masterlist(x)
            Masterlist(x) = MasterRead.ReadLine
            ChoiceList.Items.Add(Masterlist(x))
            x = x + 1
        Loop
        MasterRead.Close()
        Cntr = 0
        Randomize()

    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        'Clears the Text in Item Box
        ItemBox.Text = ""
        ' Makes Focus on the List
        ChoiceList.Focus()

    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        'Shows a Message Box with the Dialog
        MessageBox.Show("Star Army is copyright 2000-2006 Jordan Reeve", "About", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        'Checks if The count on Items IS a int from 0 up if not bad 
        If IsNumeric(Ibox.Text) AndAlso CDbl(Ibox.Text) >= 0 AndAlso CDbl(Ibox.Text) <= Integer.MaxValue Then
            ' Then it does the giving of items
            Log = CInt(Ibox.Text)
            Logref = 0
            Writeref = 0
            ' Loglist gets Log + 1 slots; the last one is never filled or written.
            Dim Loglist(Log) As String
            OutDir = Dir & "\Output\" & Output1.Text & ".txt"
            Choice = ChoiceList.SelectedItem
            ' An unselected list gives Nothing, which VB treats as equal to "", so this catches no
            ' selection too.
            If ChoiceList.SelectedItem = "" Then
                MessageBox.Show("Please Select a Choice", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If


            Do While Logref <> Log
                Randomize()
                ' Gives the dice Rolls
                Type1 = randomtrip.Next(1, 100)
                Randomize()
                Type2 = randomtrip.Next(1, 100)
                'Sets where place.txt is
                RaceRead = System.IO.File.OpenText(Dir & "\Place\" & Choice & ".txt")
                ' The place file is counted first, up to the 13 slots of Racelist, then read again
                ' into Racelist.
                y1 = 0
                Do While RaceRead.Peek <> -1 AndAlso y1 < Racelist.Length
                    CountedLine = RaceRead.ReadLine
                    y1 = y1 + 1
                Loop
                RaceRead.Close()
                RaceRead = System.IO.File.OpenText(Dir & "\Place\" & Choice & ".txt")
                y2 = 0
                Do Until y2 = y1
                    Racelist(y2) = RaceRead.ReadLine
                    Race = Racelist(y2)
                    y2 = y2 + 1
                Loop
                RaceRead.Close()
                Randomize()
                'Sets the Type by rolling for it 
                Var = randomgen.Next(0, y1)
                Race = Racelist(Var)
                ItemRead = System.IO.File.OpenText(Dir & "\Race\" & Race & ".txt")
                z1 = 0
                Do While ItemRead.Peek <> -1 AndAlso z1 < Itemlist.Length
                    CountedLine = ItemRead.ReadLine
                    z1 = z1 + 1
                Loop
                ItemRead.Close()
                'Gives a Random number for Items
                Randomize()
                Item = randomgen.Next(0, z1)
                ItemRead = System.IO.File.OpenText(Dir & "\Race\" & Race & ".txt")
                z2 = 0
                ' Itemlist has 100 slots, so only the first 100 lines of a race file are counted.
                Do Until z2 = z1
                    Itemlist(z2) = ItemRead.ReadLine
                    z2 = z2 + 1
                Loop
                ItemRead.Close()
                Offs = 57
                ' Cntr is never reset, so it keeps growing across clicks and raises Item2 each
                ' time.
                Cntr = Cntr + 1
                'Gives the Numbers to be used 
                Item1 = (Type1 * Item) + Offs
                Item2 = (Type2 * Cntr) + Offs
                Item3 = (Type1 + Type2) - Var
                'Assigns everything to the correct places
                Fin = Itemlist(Item)
                Paste = Fin & " (" & Choice & ", TC: " & Type1 & "-" & Type2 & ", IC: " & Item1 & "-" & _
                Item2 & "-" & Item3 & ")"
                ' After the loop only the last item stays shown.
                ItemBox.Text = Fin
                'The Item Box is shown to have only the Item 
                Paste1.Text = Paste
                'The whole item is copied to the buffer
                Loglist(Logref) = Paste
                Logref = Logref + 1

            Loop

            ' The file is written only after every roll succeeds and replaces any file with the
            ' same name.
            Logwrite = System.IO.File.CreateText(OutDir)
            Writeref = 0
            While (Writeref <> Log)
                Logwrite.WriteLine(Loglist(Writeref))
                Writeref = Writeref + 1
            End While
            Logwrite.Close()
        Else
            MessageBox.Show("Please Select an Integer for Item Count", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class

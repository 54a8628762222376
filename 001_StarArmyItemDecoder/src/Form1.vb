' Decodes two type codes and three item codes into an item name by looking it up in plain text
' tables under a data folder. On load, the form reads directory.txt to get the folder and fills
' the choice list from master.txt. Pressing OK checks the codes and derives a uses count. It then
' picks a line of the chosen place file, which names a race file, and shows one line of that race
' file. Dir is set at load and every later path is built from it, so Load must run before OK.
Option Explicit On
Imports System.Windows.Forms
Imports System.IO
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim Cntr As Integer
    Dim CountedLine As String
    Dim Choice As String
    Dim Offs As Integer
    Dim Item As Integer
    Dim Item1 As Integer
    Dim Item2 As Integer
    Dim Item3 As Integer
    Dim Type1 As Integer
    Dim Type2 As Integer
    Dim Var As Integer
    Dim Fin As String
    Dim ValidTypeCodes As Integer
    Dim w As Integer
    Dim x As Integer
    Dim x2 As Integer
    Dim y As Integer
    Dim y2 As Integer
    Dim z As Integer
    Dim z2 As Integer
    Dim Dir As String
    Dim Race As String
    Dim DirRead As StreamReader
    Dim RaceRead As StreamReader
    Dim ItemRead As StreamReader
    Dim MasterRead As StreamReader

    Dim randomgen As New Random()
    Dim randomgen2 As New Random()
    Dim ValidItemCodes As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the last line of directory.txt is kept after the loop, so that line must hold the
        ' data folder.
        DirRead = File.OpenText("directory.txt")
        w = 0

        While (DirRead.Peek <> -1) 'Loop until the end of the file
            Dir = DirRead.ReadLine
        End While

        DirRead.Close()

        MasterRead = File.OpenText(Dir & "\master.txt")
        x = 0

        ' The first pass only counts lines, so the array can be sized before the file is reopened
        ' and read for real.
        While (MasterRead.Peek <> -1) 'Loop until the end of the file
            CountedLine = MasterRead.ReadLine
            x = x + 1
        End While

        MasterRead.Close()

        ' VB array bounds are inclusive, so Master has x+1 slots; only the first x are filled and
        ' listed, and the last stays Nothing.
        Dim Master(x) As String

        MasterRead = File.OpenText(Dir & "\master.txt")
        x2 = 0
        While x2 <> x
            Master(x2) = MasterRead.ReadLine
            ChoiceList.Items.Add(Master(x2))
            x2 = x2 + 1
        End While

        MasterRead.Close()
        Cntr = 0
        Randomize()
    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        MessageBox.Show("Star Army is copyright 2000-2006 LorvoTec", "About", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        TCBox1.Text = ""
        TCBox2.Text = ""
        ICBox1.Text = ""
        ICBox2.Text = ""
        ICBox3.Text = ""
        ItemBox.Text = ""
        UsesBox.Text = ""
        ChoiceList.Focus()
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ValidTypeCodes = 0
        ValidItemCodes = 0
        ' The text is compared as a number, so a fraction such as 5.5 passes and is rounded when
        ' stored in the Integer.
        If IsNumeric(TCBox1.Text) = False Then

        ElseIf TCBox1.Text > 0 AndAlso TCBox1.Text < 100 Then
            Type1 = TCBox1.Text
            ValidTypeCodes = ValidTypeCodes + 1
        Else

        End If
        If IsNumeric(TCBox2.Text) = False Then

        ElseIf TCBox2.Text > 0 AndAlso TCBox2.Text < 100 Then
            Type2 = TCBox2.Text
            ValidTypeCodes = ValidTypeCodes + 1
        Else

        End If

        ' Both type codes must pass before the item codes are looked at, because they are the
        ' divisors below.
        If ValidTypeCodes <> 2 Then
            MessageBox.Show("All Typecode inputs must be in the range of 1 to 99", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TCBox1.Focus()
        Else
            ' The magnitude check keeps the later conversion to Integer from overflowing;
            ' fractional text still passes and is rounded.
            If IsNumeric(ICBox1.Text) = False OrElse Math.Abs(CDbl(ICBox1.Text)) > Integer.MaxValue Then

            Else
                Item1 = ICBox1.Text
                ValidItemCodes = ValidItemCodes + 1
            End If
            If IsNumeric(ICBox2.Text) = False OrElse Math.Abs(CDbl(ICBox2.Text)) > Integer.MaxValue Then

            Else
                Item2 = ICBox2.Text
                ValidItemCodes = ValidItemCodes + 1
            End If
            If IsNumeric(ICBox3.Text) = False OrElse Math.Abs(CDbl(ICBox3.Text)) > Integer.MaxValue Then

            Else
                Item3 = ICBox3.Text
                ValidItemCodes = ValidItemCodes + 1
            End If
            If ValidItemCodes <> 3 Then
                MessageBox.Show("All Item Codes must be Numbers", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TCBox1.Focus()
            Else
                ' The offset is taken off each item code before dividing by its type code, and the
                ' quotient is rounded to the nearest Integer: Item2=157, Type2=10 gives Cntr=10,
                ' and Item1=87, Type1=10 gives Item=3.
                Offs = 57
                Cntr = (Item2 - Offs) / Type2
                ' The uses count is shown before the choice is checked, so it appears even when
                ' the lookup later fails.
                UsesBox.Text = Cntr
                Item = (Item1 - Offs) / Type1
                ' Var picks the place line: Type1=10, Type2=10, Item3=18 gives 2, the third line.
                Var = (Type1 + Type2) - Item3
                Choice = ChoiceList.SelectedItem
                ' With nothing selected, SelectedItem is Nothing, which VB's loose comparison
                ' treats as equal to "".
                If ChoiceList.SelectedItem = "" Then
                    MessageBox.Show("Please Select a Choice", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TCBox1.Focus()
                Else
                    ' The place file is read with the same count-then-read passes as master.txt,
                    ' and it is named after the selected choice.
                    RaceRead = File.OpenText(Dir & "\Place\" & Choice & ".txt")
                    y = 0

                    While (RaceRead.Peek <> -1) 'Loop until the end of the file
                        CountedLine = RaceRead.ReadLine
                        y = y + 1
                    End While

                    RaceRead.Close()

                    Dim Place(y) As String

                    RaceRead = File.OpenText(Dir & "\Place\" & Choice & ".txt")
                    y2 = 0
                    While y2 <> y
                        Place(y2) = RaceRead.ReadLine
                        Race = Place(y2)
                        y2 = y2 + 1
                    End While

                    RaceRead.Close()

                    ' Var must pick a line of the place file.
                    If Var < 0 OrElse Var >= y Then
                        MessageBox.Show("Item Codes do not match the Choice", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TCBox1.Focus()
                        Exit Sub
                    End If
                    Race = Place(Var)

                    ' The selected place line is used verbatim as the file name under the Race
                    ' folder.
                    ItemRead = File.OpenText(Dir & "\Race\" & Race & ".txt")
                    z = 0

                    While (ItemRead.Peek <> -1) 'Loop until the end of the file
                        CountedLine = ItemRead.ReadLine
                        z = z + 1
                    End While

                    ItemRead.Close()

                    Dim ItemArray(z) As String

                    ItemRead = File.OpenText(Dir & "\Race\" & Race & ".txt")
                    z2 = 0
                    While z2 <> z
                        ItemArray(z2) = ItemRead.ReadLine
                        z2 = z2 + 1
                    End While

                    ItemRead.Close()
                    ' Item must pick a line of the race file, not the spare slot after it.
                    If Item < 0 OrElse Item >= z Then
                        MessageBox.Show("Item Codes do not match the Choice", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TCBox1.Focus()
                        Exit Sub
                    End If
                    ' Item is zero based, so Item=3 shows the fourth line of the race file.
                    Fin = ItemArray(Item)
                    ItemBox.Text = Fin
                End If
            End If
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TCBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ICBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ICBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ChoiceList As System.Windows.Forms.ListBox
    Friend WithEvents UsesBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TCBox2 As System.Windows.Forms.TextBox
    Friend WithEvents AboutButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ItemBox As System.Windows.Forms.TextBox
    Friend WithEvents ICBox2 As System.Windows.Forms.TextBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.TCBox1 = New System.Windows.Forms.TextBox
        Me.TCBox2 = New System.Windows.Forms.TextBox
        Me.ICBox2 = New System.Windows.Forms.TextBox
        Me.ICBox1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ItemBox = New System.Windows.Forms.TextBox
        Me.OkButton = New System.Windows.Forms.Button
        Me.ClearButton = New System.Windows.Forms.Button
        Me.AboutButton = New System.Windows.Forms.Button
        Me.UsesBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ChoiceList = New System.Windows.Forms.ListBox
        Me.ICBox3 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'TCBox1
        '
        Me.TCBox1.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.TCBox1.Location = New System.Drawing.Point(288, 32)
        Me.TCBox1.Name = "TCBox1"
        Me.TCBox1.Size = New System.Drawing.Size(32, 20)
        Me.TCBox1.TabIndex = 0
        Me.TCBox1.Text = ""
        '
        'TCBox2
        '
        Me.TCBox2.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.TCBox2.Location = New System.Drawing.Point(328, 32)
        Me.TCBox2.Name = "TCBox2"
        Me.TCBox2.Size = New System.Drawing.Size(32, 20)
        Me.TCBox2.TabIndex = 1
        Me.TCBox2.Text = ""
        '
        'ICBox2
        '
        Me.ICBox2.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.ICBox2.Location = New System.Drawing.Point(312, 80)
        Me.ICBox2.Name = "ICBox2"
        Me.ICBox2.Size = New System.Drawing.Size(56, 20)
        Me.ICBox2.TabIndex = 5
        Me.ICBox2.Text = ""
        '
        'ICBox1
        '
        Me.ICBox1.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.ICBox1.Location = New System.Drawing.Point(248, 80)
        Me.ICBox1.Name = "ICBox1"
        Me.ICBox1.Size = New System.Drawing.Size(56, 20)
        Me.ICBox1.TabIndex = 4
        Me.ICBox1.Text = ""
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.Location = New System.Drawing.Point(184, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Item Code:"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.Location = New System.Drawing.Point(208, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Type Code:"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.Location = New System.Drawing.Point(0, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "They got a"
        '
        'ItemBox
        '
        Me.ItemBox.BackColor = System.Drawing.Color.Navy
        Me.ItemBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemBox.ForeColor = System.Drawing.Color.White
        Me.ItemBox.Location = New System.Drawing.Point(64, 128)
        Me.ItemBox.Name = "ItemBox"
        Me.ItemBox.ReadOnly = True
        Me.ItemBox.Size = New System.Drawing.Size(376, 20)
        Me.ItemBox.TabIndex = 14
        Me.ItemBox.Text = ""
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.OkButton.Location = New System.Drawing.Point(360, 184)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.TabIndex = 15
        Me.OkButton.Text = "OK"
        '
        'ClearButton
        '
        Me.ClearButton.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.ClearButton.Location = New System.Drawing.Point(280, 184)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.TabIndex = 16
        Me.ClearButton.Text = "Clear"
        '
        'AboutButton
        '
        Me.AboutButton.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.AboutButton.Location = New System.Drawing.Point(8, 184)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.TabIndex = 17
        Me.AboutButton.Text = "About"
        '
        'UsesBox
        '
        Me.UsesBox.BackColor = System.Drawing.Color.Navy
        Me.UsesBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsesBox.ForeColor = System.Drawing.Color.White
        Me.UsesBox.Location = New System.Drawing.Point(208, 152)
        Me.UsesBox.Name = "UsesBox"
        Me.UsesBox.ReadOnly = True
        Me.UsesBox.Size = New System.Drawing.Size(48, 20)
        Me.UsesBox.TabIndex = 19
        Me.UsesBox.Text = ""
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.Location = New System.Drawing.Point(176, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 23)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "after"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.Location = New System.Drawing.Point(256, 154)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 23)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "uses."
        '
        'ChoiceList
        '
        Me.ChoiceList.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.ChoiceList.Location = New System.Drawing.Point(8, 8)
        Me.ChoiceList.Name = "ChoiceList"
        Me.ChoiceList.Size = New System.Drawing.Size(136, 108)
        Me.ChoiceList.TabIndex = 21
        '
        'ICBox3
        '
        Me.ICBox3.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
        Me.ICBox3.Location = New System.Drawing.Point(376, 80)
        Me.ICBox3.Name = "ICBox3"
        Me.ICBox3.Size = New System.Drawing.Size(32, 20)
        Me.ICBox3.TabIndex = 6
        Me.ICBox3.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, -16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(448, 232)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(442, 213)
        Me.Controls.Add(Me.ICBox3)
        Me.Controls.Add(Me.ChoiceList)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.UsesBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.AboutButton)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ItemBox)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ICBox2)
        Me.Controls.Add(Me.ICBox1)
        Me.Controls.Add(Me.TCBox2)
        Me.Controls.Add(Me.TCBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Form1"
        Me.Text = "Star Army Item Decoder (For Mods Only!)"
        Me.ResumeLayout(False)

    End Sub

End Class

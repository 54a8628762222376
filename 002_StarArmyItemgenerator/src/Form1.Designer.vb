Partial Class Form1
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ItemBox As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents AboutButton As System.Windows.Forms.Button
    Friend WithEvents ChoiceList As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Paste1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ibox As System.Windows.Forms.TextBox
    Friend WithEvents Output1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ItemBox = New System.Windows.Forms.TextBox()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.AboutButton = New System.Windows.Forms.Button()
        Me.ChoiceList = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Paste1 = New System.Windows.Forms.TextBox()
        Me.Ibox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Output1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.Location = New System.Drawing.Point(16, 130)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "You got a..."
        '
        'ItemBox
        '
        Me.ItemBox.BackColor = System.Drawing.Color.Navy
        Me.ItemBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemBox.ForeColor = System.Drawing.Color.White
        Me.ItemBox.Location = New System.Drawing.Point(80, 128)
        Me.ItemBox.Name = "ItemBox"
        Me.ItemBox.ReadOnly = True
        Me.ItemBox.Size = New System.Drawing.Size(352, 20)
        Me.ItemBox.TabIndex = 16
        Me.ItemBox.Text = ""
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OKButton.Location = New System.Drawing.Point(360, 184)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.TabIndex = 17
        Me.OKButton.Text = "OK"
        '
        'ClearButton
        '
        Me.ClearButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClearButton.Location = New System.Drawing.Point(280, 184)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.TabIndex = 19
        Me.ClearButton.Text = "Clear"
        '
        'AboutButton
        '
        Me.AboutButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AboutButton.Location = New System.Drawing.Point(16, 184)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.TabIndex = 20
        Me.AboutButton.Text = "About"
        '
        'ChoiceList
        '
        Me.ChoiceList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChoiceList.Location = New System.Drawing.Point(8, 8)
        Me.ChoiceList.Name = "ChoiceList"
        Me.ChoiceList.Size = New System.Drawing.Size(136, 108)
        Me.ChoiceList.TabIndex = 21
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, -24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(448, 240)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(8, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Paste on SA:"
        '
        'Paste1
        '
        Me.Paste1.BackColor = System.Drawing.Color.Navy
        Me.Paste1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Paste1.ForeColor = System.Drawing.Color.White
        Me.Paste1.Location = New System.Drawing.Point(80, 152)
        Me.Paste1.Name = "Paste1"
        Me.Paste1.ReadOnly = True
        Me.Paste1.Size = New System.Drawing.Size(352, 20)
        Me.Paste1.TabIndex = 26
        Me.Paste1.Text = ""
        '
        'Ibox
        '
        Me.Ibox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ibox.Location = New System.Drawing.Point(216, 96)
        Me.Ibox.Name = "Ibox"
        Me.Ibox.Size = New System.Drawing.Size(48, 20)
        Me.Ibox.TabIndex = 27
        Me.Ibox.Text = "0"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(160, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Items:"
        '
        'Output1
        '
        Me.Output1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Output1.Location = New System.Drawing.Point(160, 48)
        Me.Output1.Name = "Output1"
        Me.Output1.Size = New System.Drawing.Size(104, 20)
        Me.Output1.TabIndex = 29
        Me.Output1.Text = "Out001"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(168, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Output File:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(442, 213)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Output1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ibox)
        Me.Controls.Add(Me.Paste1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ChoiceList)
        Me.Controls.Add(Me.AboutButton)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.ItemBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Form1"
        Me.Text = "Star Army Item Generator"
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8254
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form8254))
        Me.Image_LED = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnRegister = New System.Windows.Forms.Button
        Me.ComboModel = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.BtnQuit = New System.Windows.Forms.Button
        Me.BtnInstruct = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LabGate2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LabelPins2 = New System.Windows.Forms.Label
        Me.ComboPins2 = New System.Windows.Forms.ComboBox
        Me.LabCount2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LabNull2 = New System.Windows.Forms.Label
        Me.LabOut2 = New System.Windows.Forms.Label
        Me.LabClock2 = New System.Windows.Forms.Label
        Me.LabMode2 = New System.Windows.Forms.Label
        Me.BtnWC2 = New System.Windows.Forms.Button
        Me.Edit2 = New System.Windows.Forms.TextBox
        Me.ComboGate2 = New System.Windows.Forms.ComboBox
        Me.ComboClock2 = New System.Windows.Forms.ComboBox
        Me.ComboMode2 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LabelPins1 = New System.Windows.Forms.Label
        Me.ComboPins1 = New System.Windows.Forms.ComboBox
        Me.LabCount1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LabNull1 = New System.Windows.Forms.Label
        Me.LabOut1 = New System.Windows.Forms.Label
        Me.LabGate1 = New System.Windows.Forms.Label
        Me.LabClock1 = New System.Windows.Forms.Label
        Me.LabMode1 = New System.Windows.Forms.Label
        Me.BtnWC1 = New System.Windows.Forms.Button
        Me.Edit1 = New System.Windows.Forms.TextBox
        Me.ComboGate1 = New System.Windows.Forms.ComboBox
        Me.ComboClock1 = New System.Windows.Forms.ComboBox
        Me.ComboMode1 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelPins0 = New System.Windows.Forms.Label
        Me.ComboPins0 = New System.Windows.Forms.ComboBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.LabCount0 = New System.Windows.Forms.Label
        Me.BtnWC0 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabNull0 = New System.Windows.Forms.Label
        Me.LabOut0 = New System.Windows.Forms.Label
        Me.LabGate = New System.Windows.Forms.Label
        Me.LabClock = New System.Windows.Forms.Label
        Me.LabMode = New System.Windows.Forms.Label
        Me.Edit0 = New System.Windows.Forms.TextBox
        Me.ComboGate0 = New System.Windows.Forms.ComboBox
        Me.ComboClock0 = New System.Windows.Forms.ComboBox
        Me.ComboMode0 = New System.Windows.Forms.ComboBox
        Me.ComboChip = New System.Windows.Forms.ComboBox
        Me.LabTab = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Image_LED
        '
        Me.Image_LED.ImageStream = CType(resources.GetObject("Image_LED.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Image_LED.TransparentColor = System.Drawing.Color.Transparent
        Me.Image_LED.Images.SetKeyName(0, "LED_GRAY.png")
        Me.Image_LED.Images.SetKeyName(1, "LED_ON.png")
        Me.Image_LED.Images.SetKeyName(2, "LED_ON_GREEN.png")
        '
        'BtnRegister
        '
        Me.BtnRegister.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegister.Location = New System.Drawing.Point(373, 82)
        Me.BtnRegister.Name = "BtnRegister"
        Me.BtnRegister.Size = New System.Drawing.Size(75, 23)
        Me.BtnRegister.TabIndex = 5
        Me.BtnRegister.Text = "Use"
        Me.BtnRegister.UseVisualStyleBackColor = True
        '
        'ComboModel
        '
        Me.ComboModel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboModel.FormattingEnabled = True
        Me.ComboModel.Location = New System.Drawing.Point(84, 84)
        Me.ComboModel.Name = "ComboModel"
        Me.ComboModel.Size = New System.Drawing.Size(280, 24)
        Me.ComboModel.TabIndex = 6
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(25, 87)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 16)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "Card"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(470, 72)
        Me.Panel1.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(278, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(170, 58)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(16, 11)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(211, 41)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Example showing low level configuration of 8254 counters on Norrabex cards"
        '
        'BtnQuit
        '
        Me.BtnQuit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.Location = New System.Drawing.Point(373, 551)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(75, 23)
        Me.BtnQuit.TabIndex = 9
        Me.BtnQuit.Text = "Quit"
        Me.BtnQuit.UseVisualStyleBackColor = True
        '
        'BtnInstruct
        '
        Me.BtnInstruct.Location = New System.Drawing.Point(292, 551)
        Me.BtnInstruct.Name = "BtnInstruct"
        Me.BtnInstruct.Size = New System.Drawing.Size(75, 23)
        Me.BtnInstruct.TabIndex = 10
        Me.BtnInstruct.Text = "Instructions"
        Me.BtnInstruct.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'LabGate2
        '
        Me.LabGate2.AutoSize = True
        Me.LabGate2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabGate2.Location = New System.Drawing.Point(5, 76)
        Me.LabGate2.Name = "LabGate2"
        Me.LabGate2.Size = New System.Drawing.Size(36, 16)
        Me.LabGate2.TabIndex = 7
        Me.LabGate2.Tag = "2"
        Me.LabGate2.Text = "Gate"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelPins2)
        Me.GroupBox3.Controls.Add(Me.ComboPins2)
        Me.GroupBox3.Controls.Add(Me.LabCount2)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.LabNull2)
        Me.GroupBox3.Controls.Add(Me.LabOut2)
        Me.GroupBox3.Controls.Add(Me.LabGate2)
        Me.GroupBox3.Controls.Add(Me.LabClock2)
        Me.GroupBox3.Controls.Add(Me.LabMode2)
        Me.GroupBox3.Controls.Add(Me.BtnWC2)
        Me.GroupBox3.Controls.Add(Me.Edit2)
        Me.GroupBox3.Controls.Add(Me.ComboGate2)
        Me.GroupBox3.Controls.Add(Me.ComboClock2)
        Me.GroupBox3.Controls.Add(Me.ComboMode2)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(19, 405)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(432, 134)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "2"
        Me.GroupBox3.Text = "Counter 2"
        '
        'LabelPins2
        '
        Me.LabelPins2.AutoSize = True
        Me.LabelPins2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPins2.Location = New System.Drawing.Point(6, 106)
        Me.LabelPins2.Name = "LabelPins2"
        Me.LabelPins2.Size = New System.Drawing.Size(27, 16)
        Me.LabelPins2.TabIndex = 13
        Me.LabelPins2.Tag = "2"
        Me.LabelPins2.Text = "Pin"
        '
        'ComboPins2
        '
        Me.ComboPins2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPins2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPins2.FormattingEnabled = True
        Me.ComboPins2.Items.AddRange(New Object() {"VCC", "GND", "GAT0", "/OUT (n-2)", "Reserved 4", "Reserved 5", "Reserved 6", "Reserved 7"})
        Me.ComboPins2.Location = New System.Drawing.Point(65, 100)
        Me.ComboPins2.Name = "ComboPins2"
        Me.ComboPins2.Size = New System.Drawing.Size(196, 24)
        Me.ComboPins2.TabIndex = 12
        Me.ComboPins2.Tag = "2"
        '
        'LabCount2
        '
        Me.LabCount2.AutoSize = True
        Me.LabCount2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabCount2.Location = New System.Drawing.Point(278, 76)
        Me.LabCount2.Name = "LabCount2"
        Me.LabCount2.Size = New System.Drawing.Size(31, 14)
        Me.LabCount2.TabIndex = 11
        Me.LabCount2.Tag = "2"
        Me.LabCount2.Text = "0000"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(278, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 14)
        Me.Label16.TabIndex = 10
        Me.Label16.Tag = "2"
        Me.Label16.Text = "Read Count:"
        '
        'LabNull2
        '
        Me.LabNull2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabNull2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabNull2.ImageIndex = 1
        Me.LabNull2.ImageList = Me.Image_LED
        Me.LabNull2.Location = New System.Drawing.Point(351, 72)
        Me.LabNull2.Name = "LabNull2"
        Me.LabNull2.Size = New System.Drawing.Size(75, 20)
        Me.LabNull2.TabIndex = 9
        Me.LabNull2.Tag = "2"
        Me.LabNull2.Text = "Null Count"
        Me.LabNull2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabOut2
        '
        Me.LabOut2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOut2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabOut2.ImageIndex = 2
        Me.LabOut2.ImageList = Me.Image_LED
        Me.LabOut2.Location = New System.Drawing.Point(351, 52)
        Me.LabOut2.Name = "LabOut2"
        Me.LabOut2.Size = New System.Drawing.Size(50, 20)
        Me.LabOut2.TabIndex = 8
        Me.LabOut2.Tag = "2"
        Me.LabOut2.Text = "OUT"
        Me.LabOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabClock2
        '
        Me.LabClock2.AutoSize = True
        Me.LabClock2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabClock2.Location = New System.Drawing.Point(6, 49)
        Me.LabClock2.Name = "LabClock2"
        Me.LabClock2.Size = New System.Drawing.Size(41, 16)
        Me.LabClock2.TabIndex = 6
        Me.LabClock2.Tag = "2"
        Me.LabClock2.Text = "Clock"
        '
        'LabMode2
        '
        Me.LabMode2.AutoSize = True
        Me.LabMode2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMode2.Location = New System.Drawing.Point(6, 22)
        Me.LabMode2.Name = "LabMode2"
        Me.LabMode2.Size = New System.Drawing.Size(40, 16)
        Me.LabMode2.TabIndex = 5
        Me.LabMode2.Tag = "2"
        Me.LabMode2.Text = "Mode"
        '
        'BtnWC2
        '
        Me.BtnWC2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnWC2.Location = New System.Drawing.Point(354, 16)
        Me.BtnWC2.Name = "BtnWC2"
        Me.BtnWC2.Size = New System.Drawing.Size(75, 23)
        Me.BtnWC2.TabIndex = 4
        Me.BtnWC2.Tag = "2"
        Me.BtnWC2.Text = "Write Count"
        Me.BtnWC2.UseVisualStyleBackColor = True
        '
        'Edit2
        '
        Me.Edit2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit2.Location = New System.Drawing.Point(281, 18)
        Me.Edit2.Name = "Edit2"
        Me.Edit2.Size = New System.Drawing.Size(64, 22)
        Me.Edit2.TabIndex = 3
        Me.Edit2.Tag = "2"
        '
        'ComboGate2
        '
        Me.ComboGate2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGate2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboGate2.FormattingEnabled = True
        Me.ComboGate2.Items.AddRange(New Object() {"VCC", "GND", "GAT0", "/OUT (n-2)", "Reserved 4", "Reserved 5", "Reserved 6", "Reserved 7"})
        Me.ComboGate2.Location = New System.Drawing.Point(65, 73)
        Me.ComboGate2.Name = "ComboGate2"
        Me.ComboGate2.Size = New System.Drawing.Size(196, 24)
        Me.ComboGate2.TabIndex = 2
        Me.ComboGate2.Tag = "2"
        '
        'ComboClock2
        '
        Me.ComboClock2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboClock2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboClock2.FormattingEnabled = True
        Me.ComboClock2.Items.AddRange(New Object() {"CLK0", "10 MHz", "1 MHz", "100 kHz", "10 kHz", "1 kHz", "OUT (n-1)", "Ext Clk"})
        Me.ComboClock2.Location = New System.Drawing.Point(65, 46)
        Me.ComboClock2.Name = "ComboClock2"
        Me.ComboClock2.Size = New System.Drawing.Size(196, 24)
        Me.ComboClock2.TabIndex = 1
        Me.ComboClock2.Tag = "2"
        '
        'ComboMode2
        '
        Me.ComboMode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMode2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMode2.FormattingEnabled = True
        Me.ComboMode2.Items.AddRange(New Object() {"Mode 0 - Terminal Count", "Mode 1 - Prog. One-shot", "Mode 2 - Rate Generator", "Mode 3 - Square Wave Gen.", "Mode 4 - S/W Trig. Strobe", "Mode 5 - H/W Trig. Strobe"})
        Me.ComboMode2.Location = New System.Drawing.Point(65, 19)
        Me.ComboMode2.Name = "ComboMode2"
        Me.ComboMode2.Size = New System.Drawing.Size(196, 24)
        Me.ComboMode2.TabIndex = 0
        Me.ComboMode2.Tag = "2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelPins1)
        Me.GroupBox2.Controls.Add(Me.ComboPins1)
        Me.GroupBox2.Controls.Add(Me.LabCount1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.LabNull1)
        Me.GroupBox2.Controls.Add(Me.LabOut1)
        Me.GroupBox2.Controls.Add(Me.LabGate1)
        Me.GroupBox2.Controls.Add(Me.LabClock1)
        Me.GroupBox2.Controls.Add(Me.LabMode1)
        Me.GroupBox2.Controls.Add(Me.BtnWC1)
        Me.GroupBox2.Controls.Add(Me.Edit1)
        Me.GroupBox2.Controls.Add(Me.ComboGate1)
        Me.GroupBox2.Controls.Add(Me.ComboClock1)
        Me.GroupBox2.Controls.Add(Me.ComboMode1)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(19, 265)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 134)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "1"
        Me.GroupBox2.Text = "Counter 1"
        '
        'LabelPins1
        '
        Me.LabelPins1.AutoSize = True
        Me.LabelPins1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPins1.Location = New System.Drawing.Point(6, 107)
        Me.LabelPins1.Name = "LabelPins1"
        Me.LabelPins1.Size = New System.Drawing.Size(27, 16)
        Me.LabelPins1.TabIndex = 15
        Me.LabelPins1.Tag = "2"
        Me.LabelPins1.Text = "Pin"
        '
        'ComboPins1
        '
        Me.ComboPins1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPins1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPins1.FormattingEnabled = True
        Me.ComboPins1.Items.AddRange(New Object() {"VCC", "GND", "GAT0", "/OUT (n-2)", "Reserved 4", "Reserved 5", "Reserved 6", "Reserved 7"})
        Me.ComboPins1.Location = New System.Drawing.Point(65, 100)
        Me.ComboPins1.Name = "ComboPins1"
        Me.ComboPins1.Size = New System.Drawing.Size(196, 24)
        Me.ComboPins1.TabIndex = 14
        Me.ComboPins1.Tag = "1"
        '
        'LabCount1
        '
        Me.LabCount1.AutoSize = True
        Me.LabCount1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabCount1.Location = New System.Drawing.Point(278, 76)
        Me.LabCount1.Name = "LabCount1"
        Me.LabCount1.Size = New System.Drawing.Size(31, 14)
        Me.LabCount1.TabIndex = 11
        Me.LabCount1.Tag = "1"
        Me.LabCount1.Text = "0000"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(278, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 14)
        Me.Label9.TabIndex = 10
        Me.Label9.Tag = "1"
        Me.Label9.Text = "Read Count:"
        '
        'LabNull1
        '
        Me.LabNull1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabNull1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabNull1.ImageIndex = 1
        Me.LabNull1.ImageList = Me.Image_LED
        Me.LabNull1.Location = New System.Drawing.Point(351, 72)
        Me.LabNull1.Name = "LabNull1"
        Me.LabNull1.Size = New System.Drawing.Size(75, 20)
        Me.LabNull1.TabIndex = 9
        Me.LabNull1.Tag = "1"
        Me.LabNull1.Text = "Null Count"
        Me.LabNull1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabOut1
        '
        Me.LabOut1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOut1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabOut1.ImageIndex = 2
        Me.LabOut1.ImageList = Me.Image_LED
        Me.LabOut1.Location = New System.Drawing.Point(351, 52)
        Me.LabOut1.Name = "LabOut1"
        Me.LabOut1.Size = New System.Drawing.Size(50, 20)
        Me.LabOut1.TabIndex = 8
        Me.LabOut1.Tag = "1"
        Me.LabOut1.Text = "OUT"
        Me.LabOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabGate1
        '
        Me.LabGate1.AutoSize = True
        Me.LabGate1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabGate1.Location = New System.Drawing.Point(6, 76)
        Me.LabGate1.Name = "LabGate1"
        Me.LabGate1.Size = New System.Drawing.Size(36, 16)
        Me.LabGate1.TabIndex = 7
        Me.LabGate1.Tag = "1"
        Me.LabGate1.Text = "Gate"
        '
        'LabClock1
        '
        Me.LabClock1.AutoSize = True
        Me.LabClock1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabClock1.Location = New System.Drawing.Point(6, 49)
        Me.LabClock1.Name = "LabClock1"
        Me.LabClock1.Size = New System.Drawing.Size(41, 16)
        Me.LabClock1.TabIndex = 6
        Me.LabClock1.Tag = "1"
        Me.LabClock1.Text = "Clock"
        '
        'LabMode1
        '
        Me.LabMode1.AutoSize = True
        Me.LabMode1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMode1.Location = New System.Drawing.Point(6, 22)
        Me.LabMode1.Name = "LabMode1"
        Me.LabMode1.Size = New System.Drawing.Size(40, 16)
        Me.LabMode1.TabIndex = 5
        Me.LabMode1.Tag = "1"
        Me.LabMode1.Text = "Mode"
        '
        'BtnWC1
        '
        Me.BtnWC1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnWC1.Location = New System.Drawing.Point(354, 16)
        Me.BtnWC1.Name = "BtnWC1"
        Me.BtnWC1.Size = New System.Drawing.Size(75, 23)
        Me.BtnWC1.TabIndex = 4
        Me.BtnWC1.Tag = "1"
        Me.BtnWC1.Text = "Write Count"
        Me.BtnWC1.UseVisualStyleBackColor = True
        '
        'Edit1
        '
        Me.Edit1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit1.Location = New System.Drawing.Point(281, 18)
        Me.Edit1.Name = "Edit1"
        Me.Edit1.Size = New System.Drawing.Size(64, 22)
        Me.Edit1.TabIndex = 3
        Me.Edit1.Tag = "1"
        '
        'ComboGate1
        '
        Me.ComboGate1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGate1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboGate1.FormattingEnabled = True
        Me.ComboGate1.Items.AddRange(New Object() {"VCC", "GND", "GAT0", "/OUT (n-2)", "Reserved 4", "Reserved 5", "Reserved 6", "Reserved 7"})
        Me.ComboGate1.Location = New System.Drawing.Point(65, 73)
        Me.ComboGate1.Name = "ComboGate1"
        Me.ComboGate1.Size = New System.Drawing.Size(196, 24)
        Me.ComboGate1.TabIndex = 2
        Me.ComboGate1.Tag = "1"
        '
        'ComboClock1
        '
        Me.ComboClock1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboClock1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboClock1.FormattingEnabled = True
        Me.ComboClock1.Items.AddRange(New Object() {"CLK0", "10 MHz", "1 MHz", "100 kHz", "10 kHz", "1 kHz", "OUT (n-1)", "Ext Clk"})
        Me.ComboClock1.Location = New System.Drawing.Point(65, 46)
        Me.ComboClock1.Name = "ComboClock1"
        Me.ComboClock1.Size = New System.Drawing.Size(196, 24)
        Me.ComboClock1.TabIndex = 1
        Me.ComboClock1.Tag = "1"
        '
        'ComboMode1
        '
        Me.ComboMode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMode1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMode1.FormattingEnabled = True
        Me.ComboMode1.Items.AddRange(New Object() {"Mode 0 - Terminal Count", "Mode 1 - Prog. One-shot", "Mode 2 - Rate Generator", "Mode 3 - Square Wave Gen.", "Mode 4 - S/W Trig. Strobe", "Mode 5 - H/W Trig. Strobe"})
        Me.ComboMode1.Location = New System.Drawing.Point(65, 19)
        Me.ComboMode1.Name = "ComboMode1"
        Me.ComboMode1.Size = New System.Drawing.Size(196, 24)
        Me.ComboMode1.TabIndex = 0
        Me.ComboMode1.Tag = "1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelPins0)
        Me.GroupBox1.Controls.Add(Me.ComboPins0)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.LabCount0)
        Me.GroupBox1.Controls.Add(Me.BtnWC0)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.LabNull0)
        Me.GroupBox1.Controls.Add(Me.LabOut0)
        Me.GroupBox1.Controls.Add(Me.LabGate)
        Me.GroupBox1.Controls.Add(Me.LabClock)
        Me.GroupBox1.Controls.Add(Me.LabMode)
        Me.GroupBox1.Controls.Add(Me.Edit0)
        Me.GroupBox1.Controls.Add(Me.ComboGate0)
        Me.GroupBox1.Controls.Add(Me.ComboClock0)
        Me.GroupBox1.Controls.Add(Me.ComboMode0)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 134)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "0"
        Me.GroupBox1.Text = "Counter 0"
        '
        'LabelPins0
        '
        Me.LabelPins0.AutoSize = True
        Me.LabelPins0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPins0.Location = New System.Drawing.Point(6, 106)
        Me.LabelPins0.Name = "LabelPins0"
        Me.LabelPins0.Size = New System.Drawing.Size(27, 16)
        Me.LabelPins0.TabIndex = 15
        Me.LabelPins0.Tag = "2"
        Me.LabelPins0.Text = "Pin"
        '
        'ComboPins0
        '
        Me.ComboPins0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPins0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPins0.FormattingEnabled = True
        Me.ComboPins0.Items.AddRange(New Object() {"VCC", "GND", "GAT0", "/OUT (n-2)", "Reserved 4", "Reserved 5", "Reserved 6", "Reserved 7"})
        Me.ComboPins0.Location = New System.Drawing.Point(65, 100)
        Me.ComboPins0.Name = "ComboPins0"
        Me.ComboPins0.Size = New System.Drawing.Size(196, 24)
        Me.ComboPins0.TabIndex = 14
        Me.ComboPins0.Tag = "0"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(352, -95)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(74, 22)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'LabCount0
        '
        Me.LabCount0.AutoSize = True
        Me.LabCount0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabCount0.Location = New System.Drawing.Point(278, 76)
        Me.LabCount0.Name = "LabCount0"
        Me.LabCount0.Size = New System.Drawing.Size(31, 14)
        Me.LabCount0.TabIndex = 11
        Me.LabCount0.Tag = "0"
        Me.LabCount0.Text = "0000"
        '
        'BtnWC0
        '
        Me.BtnWC0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnWC0.Location = New System.Drawing.Point(354, 15)
        Me.BtnWC0.Name = "BtnWC0"
        Me.BtnWC0.Size = New System.Drawing.Size(75, 23)
        Me.BtnWC0.TabIndex = 4
        Me.BtnWC0.Tag = "0"
        Me.BtnWC0.Text = "Write Count"
        Me.BtnWC0.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(278, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 14)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = "0"
        Me.Label6.Text = "Read Count:"
        '
        'LabNull0
        '
        Me.LabNull0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabNull0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabNull0.ImageIndex = 1
        Me.LabNull0.ImageList = Me.Image_LED
        Me.LabNull0.Location = New System.Drawing.Point(351, 72)
        Me.LabNull0.Name = "LabNull0"
        Me.LabNull0.Size = New System.Drawing.Size(75, 20)
        Me.LabNull0.TabIndex = 9
        Me.LabNull0.Tag = "0"
        Me.LabNull0.Text = "Null Count"
        Me.LabNull0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabOut0
        '
        Me.LabOut0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOut0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabOut0.ImageIndex = 2
        Me.LabOut0.ImageList = Me.Image_LED
        Me.LabOut0.Location = New System.Drawing.Point(351, 52)
        Me.LabOut0.Name = "LabOut0"
        Me.LabOut0.Size = New System.Drawing.Size(50, 20)
        Me.LabOut0.TabIndex = 8
        Me.LabOut0.Tag = "0"
        Me.LabOut0.Text = "OUT"
        Me.LabOut0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabGate
        '
        Me.LabGate.AutoSize = True
        Me.LabGate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabGate.Location = New System.Drawing.Point(6, 76)
        Me.LabGate.Name = "LabGate"
        Me.LabGate.Size = New System.Drawing.Size(36, 16)
        Me.LabGate.TabIndex = 7
        Me.LabGate.Tag = "0"
        Me.LabGate.Text = "Gate"
        '
        'LabClock
        '
        Me.LabClock.AutoSize = True
        Me.LabClock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabClock.Location = New System.Drawing.Point(6, 49)
        Me.LabClock.Name = "LabClock"
        Me.LabClock.Size = New System.Drawing.Size(41, 16)
        Me.LabClock.TabIndex = 6
        Me.LabClock.Tag = "0"
        Me.LabClock.Text = "Clock"
        '
        'LabMode
        '
        Me.LabMode.AutoSize = True
        Me.LabMode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMode.Location = New System.Drawing.Point(6, 22)
        Me.LabMode.Name = "LabMode"
        Me.LabMode.Size = New System.Drawing.Size(40, 16)
        Me.LabMode.TabIndex = 5
        Me.LabMode.Tag = "0"
        Me.LabMode.Text = "Mode"
        '
        'Edit0
        '
        Me.Edit0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit0.Location = New System.Drawing.Point(281, 18)
        Me.Edit0.Name = "Edit0"
        Me.Edit0.Size = New System.Drawing.Size(64, 22)
        Me.Edit0.TabIndex = 3
        Me.Edit0.Tag = "0"
        '
        'ComboGate0
        '
        Me.ComboGate0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGate0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboGate0.FormattingEnabled = True
        Me.ComboGate0.Items.AddRange(New Object() {"VCC", "GND", "GAT0", "/OUT (n-2)", "Reserved 4", "Reserved 5", "Reserved 6", "Reserved 7"})
        Me.ComboGate0.Location = New System.Drawing.Point(65, 73)
        Me.ComboGate0.Name = "ComboGate0"
        Me.ComboGate0.Size = New System.Drawing.Size(196, 24)
        Me.ComboGate0.TabIndex = 2
        Me.ComboGate0.Tag = "0"
        '
        'ComboClock0
        '
        Me.ComboClock0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboClock0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboClock0.FormattingEnabled = True
        Me.ComboClock0.Items.AddRange(New Object() {"CLK0", "10 MHz", "1 MHz", "100 kHz", "10 kHz", "1 kHz", "OUT (n-1)", "Ext Clk"})
        Me.ComboClock0.Location = New System.Drawing.Point(65, 46)
        Me.ComboClock0.Name = "ComboClock0"
        Me.ComboClock0.Size = New System.Drawing.Size(196, 24)
        Me.ComboClock0.TabIndex = 1
        Me.ComboClock0.Tag = "0"
        '
        'ComboMode0
        '
        Me.ComboMode0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMode0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMode0.FormattingEnabled = True
        Me.ComboMode0.Items.AddRange(New Object() {"Mode 0 - Terminal Count", "Mode 1 - Prog. One-shot", "Mode 2 - Rate Generator", "Mode 3 - Square Wave Gen.", "Mode 4 - S/W Trig. Strobe", "Mode 5 - H/W Trig. Strobe"})
        Me.ComboMode0.Location = New System.Drawing.Point(65, 19)
        Me.ComboMode0.Name = "ComboMode0"
        Me.ComboMode0.Size = New System.Drawing.Size(196, 24)
        Me.ComboMode0.TabIndex = 0
        Me.ComboMode0.Tag = "0"
        '
        'ComboChip
        '
        Me.ComboChip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboChip.Enabled = False
        Me.ComboChip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboChip.FormattingEnabled = True
        Me.ComboChip.Location = New System.Drawing.Point(84, 551)
        Me.ComboChip.Name = "ComboChip"
        Me.ComboChip.Size = New System.Drawing.Size(196, 24)
        Me.ComboChip.TabIndex = 16
        '
        'LabTab
        '
        Me.LabTab.AutoSize = True
        Me.LabTab.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabTab.Location = New System.Drawing.Point(25, 554)
        Me.LabTab.Name = "LabTab"
        Me.LabTab.Size = New System.Drawing.Size(38, 16)
        Me.LabTab.TabIndex = 17
        Me.LabTab.Text = "Chip:"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'Form8254
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 586)
        Me.Controls.Add(Me.LabTab)
        Me.Controls.Add(Me.ComboChip)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnInstruct)
        Me.Controls.Add(Me.BtnQuit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.ComboModel)
        Me.Controls.Add(Me.BtnRegister)
        Me.Name = "Form8254"
        Me.Text = "8254 Counter Timer"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Image_LED As System.Windows.Forms.ImageList
    Friend WithEvents BtnRegister As System.Windows.Forms.Button
    Friend WithEvents ComboModel As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents BtnQuit As System.Windows.Forms.Button
    Friend WithEvents BtnInstruct As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LabGate2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabCount2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LabNull2 As System.Windows.Forms.Label
    Friend WithEvents LabOut2 As System.Windows.Forms.Label
    Friend WithEvents LabClock2 As System.Windows.Forms.Label
    Friend WithEvents LabMode2 As System.Windows.Forms.Label
    Friend WithEvents BtnWC2 As System.Windows.Forms.Button
    Friend WithEvents Edit2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboGate2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboClock2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboMode2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabCount1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabNull1 As System.Windows.Forms.Label
    Friend WithEvents LabOut1 As System.Windows.Forms.Label
    Friend WithEvents LabGate1 As System.Windows.Forms.Label
    Friend WithEvents LabClock1 As System.Windows.Forms.Label
    Friend WithEvents LabMode1 As System.Windows.Forms.Label
    Friend WithEvents BtnWC1 As System.Windows.Forms.Button
    Friend WithEvents Edit1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboGate1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboClock1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboMode1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents LabCount0 As System.Windows.Forms.Label
    Friend WithEvents BtnWC0 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabNull0 As System.Windows.Forms.Label
    Friend WithEvents LabOut0 As System.Windows.Forms.Label
    Friend WithEvents LabGate As System.Windows.Forms.Label
    Friend WithEvents LabClock As System.Windows.Forms.Label
    Friend WithEvents LabMode As System.Windows.Forms.Label
    Friend WithEvents Edit0 As System.Windows.Forms.TextBox
    Friend WithEvents ComboGate0 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboClock0 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboMode0 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboChip As System.Windows.Forms.ComboBox
    Friend WithEvents LabTab As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ComboPins2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPins2 As System.Windows.Forms.Label
    Friend WithEvents LabelPins1 As System.Windows.Forms.Label
    Friend WithEvents ComboPins1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPins0 As System.Windows.Forms.Label
    Friend WithEvents ComboPins0 As System.Windows.Forms.ComboBox
End Class

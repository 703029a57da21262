<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDIO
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDIO))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.labLED15 = New System.Windows.Forms.Label()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.labLED14 = New System.Windows.Forms.Label()
        Me.labLED13 = New System.Windows.Forms.Label()
        Me.labLED12 = New System.Windows.Forms.Label()
        Me.labLED11 = New System.Windows.Forms.Label()
        Me.labLED10 = New System.Windows.Forms.Label()
        Me.labLED09 = New System.Windows.Forms.Label()
        Me.labLED08 = New System.Windows.Forms.Label()
        Me.OptOut1 = New System.Windows.Forms.RadioButton()
        Me.OptIn1 = New System.Windows.Forms.RadioButton()
        Me.CB15 = New System.Windows.Forms.CheckBox()
        Me.CB14 = New System.Windows.Forms.CheckBox()
        Me.CB13 = New System.Windows.Forms.CheckBox()
        Me.CB12 = New System.Windows.Forms.CheckBox()
        Me.CB11 = New System.Windows.Forms.CheckBox()
        Me.CB10 = New System.Windows.Forms.CheckBox()
        Me.CB09 = New System.Windows.Forms.CheckBox()
        Me.CB08 = New System.Windows.Forms.CheckBox()
        Me.labLED07 = New System.Windows.Forms.Label()
        Me.labLED06 = New System.Windows.Forms.Label()
        Me.labLED05 = New System.Windows.Forms.Label()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.labLED04 = New System.Windows.Forms.Label()
        Me.labLED03 = New System.Windows.Forms.Label()
        Me.labLED02 = New System.Windows.Forms.Label()
        Me.labLED01 = New System.Windows.Forms.Label()
        Me.OptIn2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.labLED00 = New System.Windows.Forms.Label()
        Me.OptOut0 = New System.Windows.Forms.RadioButton()
        Me.OptIn0 = New System.Windows.Forms.RadioButton()
        Me.CB07 = New System.Windows.Forms.CheckBox()
        Me.CB06 = New System.Windows.Forms.CheckBox()
        Me.CB05 = New System.Windows.Forms.CheckBox()
        Me.CB04 = New System.Windows.Forms.CheckBox()
        Me.CB03 = New System.Windows.Forms.CheckBox()
        Me.CB02 = New System.Windows.Forms.CheckBox()
        Me.CB01 = New System.Windows.Forms.CheckBox()
        Me.CB00 = New System.Windows.Forms.CheckBox()
        Me.CB19 = New System.Windows.Forms.CheckBox()
        Me.CB18 = New System.Windows.Forms.CheckBox()
        Me.CB17 = New System.Windows.Forms.CheckBox()
        Me.CB16 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Timer250ms = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.comboModel = New System.Windows.Forms.ComboBox()
        Me.OptOut2 = New System.Windows.Forms.RadioButton()
        Me.labLED16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.labLED17 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.labLED23 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.labLED22 = New System.Windows.Forms.Label()
        Me.labLED21 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.labLED20 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.OptOut3 = New System.Windows.Forms.RadioButton()
        Me.OptIn3 = New System.Windows.Forms.RadioButton()
        Me.CB23 = New System.Windows.Forms.CheckBox()
        Me.CB22 = New System.Windows.Forms.CheckBox()
        Me.CB21 = New System.Windows.Forms.CheckBox()
        Me.CB20 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.labLED19 = New System.Windows.Forms.Label()
        Me.labLED18 = New System.Windows.Forms.Label()
        Me.TabPageX2 = New System.Windows.Forms.TabPage()
        Me.TabPageX1 = New System.Windows.Forms.TabPage()
        Me.SSTabPPISelect = New System.Windows.Forms.TabControl()
        Me.TabPageY1 = New System.Windows.Forms.TabPage()
        Me.TabPageY2 = New System.Windows.Forms.TabPage()
        Me.TabPageZ1 = New System.Windows.Forms.TabPage()
        Me.TabPageZ2 = New System.Windows.Forms.TabPage()
        Me.BtnQuit = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SSTabPPISelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.labLED15)
        Me.GroupBox2.Controls.Add(Me.labLED14)
        Me.GroupBox2.Controls.Add(Me.labLED13)
        Me.GroupBox2.Controls.Add(Me.labLED12)
        Me.GroupBox2.Controls.Add(Me.labLED11)
        Me.GroupBox2.Controls.Add(Me.labLED10)
        Me.GroupBox2.Controls.Add(Me.labLED09)
        Me.GroupBox2.Controls.Add(Me.labLED08)
        Me.GroupBox2.Controls.Add(Me.OptOut1)
        Me.GroupBox2.Controls.Add(Me.OptIn1)
        Me.GroupBox2.Controls.Add(Me.CB15)
        Me.GroupBox2.Controls.Add(Me.CB14)
        Me.GroupBox2.Controls.Add(Me.CB13)
        Me.GroupBox2.Controls.Add(Me.CB12)
        Me.GroupBox2.Controls.Add(Me.CB11)
        Me.GroupBox2.Controls.Add(Me.CB10)
        Me.GroupBox2.Controls.Add(Me.CB09)
        Me.GroupBox2.Controls.Add(Me.CB08)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(168, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(112, 257)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Port B"
        '
        'labLED15
        '
        Me.labLED15.ImageIndex = 0
        Me.labLED15.ImageList = Me.imageList1
        Me.labLED15.Location = New System.Drawing.Point(6, 227)
        Me.labLED15.Name = "labLED15"
        Me.labLED15.Size = New System.Drawing.Size(23, 19)
        Me.labLED15.TabIndex = 33
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "LED_OFF.png")
        Me.imageList1.Images.SetKeyName(1, "LED_ON.png")
        '
        'labLED14
        '
        Me.labLED14.ImageIndex = 0
        Me.labLED14.ImageList = Me.imageList1
        Me.labLED14.Location = New System.Drawing.Point(6, 203)
        Me.labLED14.Name = "labLED14"
        Me.labLED14.Size = New System.Drawing.Size(23, 19)
        Me.labLED14.TabIndex = 32
        '
        'labLED13
        '
        Me.labLED13.ImageIndex = 0
        Me.labLED13.ImageList = Me.imageList1
        Me.labLED13.Location = New System.Drawing.Point(6, 179)
        Me.labLED13.Name = "labLED13"
        Me.labLED13.Size = New System.Drawing.Size(23, 19)
        Me.labLED13.TabIndex = 31
        '
        'labLED12
        '
        Me.labLED12.ImageIndex = 0
        Me.labLED12.ImageList = Me.imageList1
        Me.labLED12.Location = New System.Drawing.Point(6, 155)
        Me.labLED12.Name = "labLED12"
        Me.labLED12.Size = New System.Drawing.Size(23, 19)
        Me.labLED12.TabIndex = 30
        '
        'labLED11
        '
        Me.labLED11.ImageIndex = 0
        Me.labLED11.ImageList = Me.imageList1
        Me.labLED11.Location = New System.Drawing.Point(6, 99)
        Me.labLED11.Name = "labLED11"
        Me.labLED11.Size = New System.Drawing.Size(23, 19)
        Me.labLED11.TabIndex = 29
        '
        'labLED10
        '
        Me.labLED10.ImageIndex = 0
        Me.labLED10.ImageList = Me.imageList1
        Me.labLED10.Location = New System.Drawing.Point(6, 75)
        Me.labLED10.Name = "labLED10"
        Me.labLED10.Size = New System.Drawing.Size(23, 19)
        Me.labLED10.TabIndex = 28
        '
        'labLED09
        '
        Me.labLED09.ImageIndex = 0
        Me.labLED09.ImageList = Me.imageList1
        Me.labLED09.Location = New System.Drawing.Point(6, 53)
        Me.labLED09.Name = "labLED09"
        Me.labLED09.Size = New System.Drawing.Size(23, 19)
        Me.labLED09.TabIndex = 27
        '
        'labLED08
        '
        Me.labLED08.ImageIndex = 0
        Me.labLED08.ImageList = Me.imageList1
        Me.labLED08.Location = New System.Drawing.Point(6, 27)
        Me.labLED08.Name = "labLED08"
        Me.labLED08.Size = New System.Drawing.Size(23, 19)
        Me.labLED08.TabIndex = 26
        '
        'OptOut1
        '
        Me.OptOut1.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OptOut1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptOut1.Location = New System.Drawing.Point(59, 145)
        Me.OptOut1.Name = "OptOut1"
        Me.OptOut1.Size = New System.Drawing.Size(40, 40)
        Me.OptOut1.TabIndex = 9
        Me.OptOut1.Tag = "1"
        Me.OptOut1.Text = "Out"
        '
        'OptIn1
        '
        Me.OptIn1.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OptIn1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptIn1.Location = New System.Drawing.Point(67, 97)
        Me.OptIn1.Name = "OptIn1"
        Me.OptIn1.Size = New System.Drawing.Size(24, 40)
        Me.OptIn1.TabIndex = 8
        Me.OptIn1.Tag = "1"
        Me.OptIn1.Text = "In"
        '
        'CB15
        '
        Me.CB15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB15.Location = New System.Drawing.Point(32, 227)
        Me.CB15.Name = "CB15"
        Me.CB15.Size = New System.Drawing.Size(16, 24)
        Me.CB15.TabIndex = 7
        Me.CB15.Tag = "15"
        '
        'CB14
        '
        Me.CB14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB14.Location = New System.Drawing.Point(32, 203)
        Me.CB14.Name = "CB14"
        Me.CB14.Size = New System.Drawing.Size(16, 24)
        Me.CB14.TabIndex = 6
        Me.CB14.Tag = "14"
        '
        'CB13
        '
        Me.CB13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB13.Location = New System.Drawing.Point(32, 179)
        Me.CB13.Name = "CB13"
        Me.CB13.Size = New System.Drawing.Size(16, 24)
        Me.CB13.TabIndex = 5
        Me.CB13.Tag = "13"
        '
        'CB12
        '
        Me.CB12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB12.Location = New System.Drawing.Point(32, 155)
        Me.CB12.Name = "CB12"
        Me.CB12.Size = New System.Drawing.Size(16, 24)
        Me.CB12.TabIndex = 4
        Me.CB12.Tag = "12"
        '
        'CB11
        '
        Me.CB11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB11.Location = New System.Drawing.Point(32, 96)
        Me.CB11.Name = "CB11"
        Me.CB11.Size = New System.Drawing.Size(16, 24)
        Me.CB11.TabIndex = 3
        Me.CB11.Tag = "11"
        '
        'CB10
        '
        Me.CB10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB10.Location = New System.Drawing.Point(32, 72)
        Me.CB10.Name = "CB10"
        Me.CB10.Size = New System.Drawing.Size(16, 24)
        Me.CB10.TabIndex = 2
        Me.CB10.Tag = "10"
        '
        'CB09
        '
        Me.CB09.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB09.Location = New System.Drawing.Point(32, 48)
        Me.CB09.Name = "CB09"
        Me.CB09.Size = New System.Drawing.Size(16, 24)
        Me.CB09.TabIndex = 1
        Me.CB09.Tag = "9"
        '
        'CB08
        '
        Me.CB08.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB08.Location = New System.Drawing.Point(32, 24)
        Me.CB08.Name = "CB08"
        Me.CB08.Size = New System.Drawing.Size(16, 24)
        Me.CB08.TabIndex = 0
        Me.CB08.Tag = "8"
        '
        'labLED07
        '
        Me.labLED07.ImageIndex = 0
        Me.labLED07.ImageList = Me.imageList1
        Me.labLED07.Location = New System.Drawing.Point(6, 224)
        Me.labLED07.Name = "labLED07"
        Me.labLED07.Size = New System.Drawing.Size(23, 19)
        Me.labLED07.TabIndex = 25
        '
        'labLED06
        '
        Me.labLED06.ImageIndex = 0
        Me.labLED06.ImageList = Me.imageList1
        Me.labLED06.Location = New System.Drawing.Point(6, 200)
        Me.labLED06.Name = "labLED06"
        Me.labLED06.Size = New System.Drawing.Size(23, 19)
        Me.labLED06.TabIndex = 24
        '
        'labLED05
        '
        Me.labLED05.ImageIndex = 0
        Me.labLED05.ImageList = Me.imageList1
        Me.labLED05.Location = New System.Drawing.Point(6, 176)
        Me.labLED05.Name = "labLED05"
        Me.labLED05.Size = New System.Drawing.Size(23, 19)
        Me.labLED05.TabIndex = 23
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.Enabled = False
        Me.btnRegister.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(342, 76)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(75, 23)
        Me.btnRegister.TabIndex = 33
        Me.btnRegister.Text = "Use"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'labLED04
        '
        Me.labLED04.ImageIndex = 0
        Me.labLED04.ImageList = Me.imageList1
        Me.labLED04.Location = New System.Drawing.Point(6, 152)
        Me.labLED04.Name = "labLED04"
        Me.labLED04.Size = New System.Drawing.Size(23, 19)
        Me.labLED04.TabIndex = 22
        '
        'labLED03
        '
        Me.labLED03.ImageIndex = 0
        Me.labLED03.ImageList = Me.imageList1
        Me.labLED03.Location = New System.Drawing.Point(6, 96)
        Me.labLED03.Name = "labLED03"
        Me.labLED03.Size = New System.Drawing.Size(23, 19)
        Me.labLED03.TabIndex = 21
        '
        'labLED02
        '
        Me.labLED02.ImageIndex = 0
        Me.labLED02.ImageList = Me.imageList1
        Me.labLED02.Location = New System.Drawing.Point(6, 72)
        Me.labLED02.Name = "labLED02"
        Me.labLED02.Size = New System.Drawing.Size(23, 19)
        Me.labLED02.TabIndex = 20
        '
        'labLED01
        '
        Me.labLED01.ImageIndex = 0
        Me.labLED01.ImageList = Me.imageList1
        Me.labLED01.Location = New System.Drawing.Point(6, 50)
        Me.labLED01.Name = "labLED01"
        Me.labLED01.Size = New System.Drawing.Size(23, 19)
        Me.labLED01.TabIndex = 19
        '
        'OptIn2
        '
        Me.OptIn2.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OptIn2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptIn2.Location = New System.Drawing.Point(72, 24)
        Me.OptIn2.Name = "OptIn2"
        Me.OptIn2.Size = New System.Drawing.Size(24, 40)
        Me.OptIn2.TabIndex = 8
        Me.OptIn2.Tag = "2"
        Me.OptIn2.Text = "In"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labLED07)
        Me.GroupBox1.Controls.Add(Me.labLED06)
        Me.GroupBox1.Controls.Add(Me.labLED05)
        Me.GroupBox1.Controls.Add(Me.labLED04)
        Me.GroupBox1.Controls.Add(Me.labLED03)
        Me.GroupBox1.Controls.Add(Me.labLED02)
        Me.GroupBox1.Controls.Add(Me.labLED01)
        Me.GroupBox1.Controls.Add(Me.labLED00)
        Me.GroupBox1.Controls.Add(Me.OptOut0)
        Me.GroupBox1.Controls.Add(Me.OptIn0)
        Me.GroupBox1.Controls.Add(Me.CB07)
        Me.GroupBox1.Controls.Add(Me.CB06)
        Me.GroupBox1.Controls.Add(Me.CB05)
        Me.GroupBox1.Controls.Add(Me.CB04)
        Me.GroupBox1.Controls.Add(Me.CB03)
        Me.GroupBox1.Controls.Add(Me.CB02)
        Me.GroupBox1.Controls.Add(Me.CB01)
        Me.GroupBox1.Controls.Add(Me.CB00)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(48, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(112, 256)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Port A"
        '
        'labLED00
        '
        Me.labLED00.ImageIndex = 0
        Me.labLED00.ImageList = Me.imageList1
        Me.labLED00.Location = New System.Drawing.Point(6, 24)
        Me.labLED00.Name = "labLED00"
        Me.labLED00.Size = New System.Drawing.Size(23, 19)
        Me.labLED00.TabIndex = 18
        '
        'OptOut0
        '
        Me.OptOut0.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OptOut0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptOut0.Location = New System.Drawing.Point(57, 146)
        Me.OptOut0.Name = "OptOut0"
        Me.OptOut0.Size = New System.Drawing.Size(40, 40)
        Me.OptOut0.TabIndex = 9
        Me.OptOut0.Tag = "0"
        Me.OptOut0.Text = "Out"
        '
        'OptIn0
        '
        Me.OptIn0.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OptIn0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptIn0.Location = New System.Drawing.Point(65, 98)
        Me.OptIn0.Name = "OptIn0"
        Me.OptIn0.Size = New System.Drawing.Size(24, 40)
        Me.OptIn0.TabIndex = 8
        Me.OptIn0.Tag = "0"
        Me.OptIn0.Text = "In"
        '
        'CB07
        '
        Me.CB07.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB07.Location = New System.Drawing.Point(32, 221)
        Me.CB07.Name = "CB07"
        Me.CB07.Size = New System.Drawing.Size(16, 24)
        Me.CB07.TabIndex = 7
        Me.CB07.Tag = "7"
        '
        'CB06
        '
        Me.CB06.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB06.Location = New System.Drawing.Point(32, 197)
        Me.CB06.Name = "CB06"
        Me.CB06.Size = New System.Drawing.Size(16, 24)
        Me.CB06.TabIndex = 6
        Me.CB06.Tag = "6"
        '
        'CB05
        '
        Me.CB05.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB05.Location = New System.Drawing.Point(32, 173)
        Me.CB05.Name = "CB05"
        Me.CB05.Size = New System.Drawing.Size(16, 24)
        Me.CB05.TabIndex = 5
        Me.CB05.Tag = "5"
        '
        'CB04
        '
        Me.CB04.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB04.Location = New System.Drawing.Point(32, 149)
        Me.CB04.Name = "CB04"
        Me.CB04.Size = New System.Drawing.Size(16, 24)
        Me.CB04.TabIndex = 4
        Me.CB04.Tag = "4"
        '
        'CB03
        '
        Me.CB03.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB03.Location = New System.Drawing.Point(32, 96)
        Me.CB03.Name = "CB03"
        Me.CB03.Size = New System.Drawing.Size(16, 24)
        Me.CB03.TabIndex = 3
        Me.CB03.Tag = "3"
        '
        'CB02
        '
        Me.CB02.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB02.Location = New System.Drawing.Point(32, 72)
        Me.CB02.Name = "CB02"
        Me.CB02.Size = New System.Drawing.Size(16, 24)
        Me.CB02.TabIndex = 2
        Me.CB02.Tag = "2"
        '
        'CB01
        '
        Me.CB01.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB01.Location = New System.Drawing.Point(32, 48)
        Me.CB01.Name = "CB01"
        Me.CB01.Size = New System.Drawing.Size(16, 24)
        Me.CB01.TabIndex = 1
        Me.CB01.Tag = "1"
        '
        'CB00
        '
        Me.CB00.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB00.Location = New System.Drawing.Point(32, 24)
        Me.CB00.Name = "CB00"
        Me.CB00.Size = New System.Drawing.Size(16, 24)
        Me.CB00.TabIndex = 0
        Me.CB00.Tag = "0"
        '
        'CB19
        '
        Me.CB19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB19.Location = New System.Drawing.Point(32, 96)
        Me.CB19.Name = "CB19"
        Me.CB19.Size = New System.Drawing.Size(16, 24)
        Me.CB19.TabIndex = 3
        Me.CB19.Tag = "19"
        '
        'CB18
        '
        Me.CB18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB18.Location = New System.Drawing.Point(32, 72)
        Me.CB18.Name = "CB18"
        Me.CB18.Size = New System.Drawing.Size(16, 24)
        Me.CB18.TabIndex = 2
        Me.CB18.Tag = "18"
        '
        'CB17
        '
        Me.CB17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB17.Location = New System.Drawing.Point(32, 48)
        Me.CB17.Name = "CB17"
        Me.CB17.Size = New System.Drawing.Size(16, 24)
        Me.CB17.TabIndex = 1
        Me.CB17.Tag = "17"
        '
        'CB16
        '
        Me.CB16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB16.Location = New System.Drawing.Point(32, 24)
        Me.CB16.Name = "CB16"
        Me.CB16.Size = New System.Drawing.Size(16, 24)
        Me.CB16.TabIndex = 0
        Me.CB16.Tag = "16"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 16)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Card"
        '
        'Timer250ms
        '
        Me.Timer250ms.Interval = 250
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Menu
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(6, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(523, 65)
        Me.Panel2.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(188, 54)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Example showing basic digital IO functions on Norrabex 8255 PPI chips"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(277, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(167, 53)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'comboModel
        '
        Me.comboModel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboModel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModel.Location = New System.Drawing.Point(78, 75)
        Me.comboModel.Name = "comboModel"
        Me.comboModel.Size = New System.Drawing.Size(244, 24)
        Me.comboModel.TabIndex = 34
        '
        'OptOut2
        '
        Me.OptOut2.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OptOut2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptOut2.Location = New System.Drawing.Point(64, 72)
        Me.OptOut2.Name = "OptOut2"
        Me.OptOut2.Size = New System.Drawing.Size(40, 40)
        Me.OptOut2.TabIndex = 9
        Me.OptOut2.Tag = "2"
        Me.OptOut2.Text = "Out"
        '
        'labLED16
        '
        Me.labLED16.ImageIndex = 0
        Me.labLED16.ImageList = Me.imageList1
        Me.labLED16.Location = New System.Drawing.Point(6, 23)
        Me.labLED16.Name = "labLED16"
        Me.labLED16.Size = New System.Drawing.Size(23, 19)
        Me.labLED16.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 24)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "6"
        '
        'labLED17
        '
        Me.labLED17.ImageIndex = 0
        Me.labLED17.ImageList = Me.imageList1
        Me.labLED17.Location = New System.Drawing.Point(6, 49)
        Me.labLED17.Name = "labLED17"
        Me.labLED17.Size = New System.Drawing.Size(23, 19)
        Me.labLED17.TabIndex = 31
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 23)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "5"
        '
        'labLED23
        '
        Me.labLED23.ImageIndex = 0
        Me.labLED23.ImageList = Me.imageList1
        Me.labLED23.Location = New System.Drawing.Point(3, 98)
        Me.labLED23.Name = "labLED23"
        Me.labLED23.Size = New System.Drawing.Size(23, 19)
        Me.labLED23.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 23)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "4"
        '
        'labLED22
        '
        Me.labLED22.ImageIndex = 0
        Me.labLED22.ImageList = Me.imageList1
        Me.labLED22.Location = New System.Drawing.Point(3, 74)
        Me.labLED22.Name = "labLED22"
        Me.labLED22.Size = New System.Drawing.Size(23, 19)
        Me.labLED22.TabIndex = 32
        '
        'labLED21
        '
        Me.labLED21.ImageIndex = 0
        Me.labLED21.ImageList = Me.imageList1
        Me.labLED21.Location = New System.Drawing.Point(3, 52)
        Me.labLED21.Name = "labLED21"
        Me.labLED21.Size = New System.Drawing.Size(23, 19)
        Me.labLED21.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 24)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "7"
        '
        'labLED20
        '
        Me.labLED20.ImageIndex = 0
        Me.labLED20.ImageList = Me.imageList1
        Me.labLED20.Location = New System.Drawing.Point(3, 26)
        Me.labLED20.Name = "labLED20"
        Me.labLED20.Size = New System.Drawing.Size(23, 19)
        Me.labLED20.TabIndex = 30
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 24)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "2"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Enabled = False
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(34, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 291)
        Me.Panel1.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 24)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "3"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "0"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Bit"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.labLED23)
        Me.GroupBox4.Controls.Add(Me.labLED22)
        Me.GroupBox4.Controls.Add(Me.labLED21)
        Me.GroupBox4.Controls.Add(Me.labLED20)
        Me.GroupBox4.Controls.Add(Me.OptOut3)
        Me.GroupBox4.Controls.Add(Me.OptIn3)
        Me.GroupBox4.Controls.Add(Me.CB23)
        Me.GroupBox4.Controls.Add(Me.CB22)
        Me.GroupBox4.Controls.Add(Me.CB21)
        Me.GroupBox4.Controls.Add(Me.CB20)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(288, 144)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(112, 128)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Port C high"
        '
        'OptOut3
        '
        Me.OptOut3.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OptOut3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptOut3.Location = New System.Drawing.Point(64, 72)
        Me.OptOut3.Name = "OptOut3"
        Me.OptOut3.Size = New System.Drawing.Size(40, 40)
        Me.OptOut3.TabIndex = 9
        Me.OptOut3.Tag = "3"
        Me.OptOut3.Text = "Out"
        '
        'OptIn3
        '
        Me.OptIn3.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OptIn3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptIn3.Location = New System.Drawing.Point(72, 24)
        Me.OptIn3.Name = "OptIn3"
        Me.OptIn3.Size = New System.Drawing.Size(24, 40)
        Me.OptIn3.TabIndex = 8
        Me.OptIn3.Tag = "3"
        Me.OptIn3.Text = "In"
        '
        'CB23
        '
        Me.CB23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB23.Location = New System.Drawing.Point(32, 96)
        Me.CB23.Name = "CB23"
        Me.CB23.Size = New System.Drawing.Size(16, 24)
        Me.CB23.TabIndex = 3
        Me.CB23.Tag = "23"
        '
        'CB22
        '
        Me.CB22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB22.Location = New System.Drawing.Point(32, 72)
        Me.CB22.Name = "CB22"
        Me.CB22.Size = New System.Drawing.Size(16, 24)
        Me.CB22.TabIndex = 2
        Me.CB22.Tag = "22"
        '
        'CB21
        '
        Me.CB21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB21.Location = New System.Drawing.Point(32, 48)
        Me.CB21.Name = "CB21"
        Me.CB21.Size = New System.Drawing.Size(16, 24)
        Me.CB21.TabIndex = 1
        Me.CB21.Tag = "21"
        '
        'CB20
        '
        Me.CB20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB20.Location = New System.Drawing.Point(32, 24)
        Me.CB20.Name = "CB20"
        Me.CB20.Size = New System.Drawing.Size(16, 24)
        Me.CB20.TabIndex = 0
        Me.CB20.Tag = "20"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.labLED19)
        Me.GroupBox3.Controls.Add(Me.labLED18)
        Me.GroupBox3.Controls.Add(Me.labLED17)
        Me.GroupBox3.Controls.Add(Me.labLED16)
        Me.GroupBox3.Controls.Add(Me.OptOut2)
        Me.GroupBox3.Controls.Add(Me.OptIn2)
        Me.GroupBox3.Controls.Add(Me.CB19)
        Me.GroupBox3.Controls.Add(Me.CB18)
        Me.GroupBox3.Controls.Add(Me.CB17)
        Me.GroupBox3.Controls.Add(Me.CB16)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(288, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(112, 128)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Port C low"
        '
        'labLED19
        '
        Me.labLED19.ImageIndex = 0
        Me.labLED19.ImageList = Me.imageList1
        Me.labLED19.Location = New System.Drawing.Point(6, 95)
        Me.labLED19.Name = "labLED19"
        Me.labLED19.Size = New System.Drawing.Size(23, 19)
        Me.labLED19.TabIndex = 33
        '
        'labLED18
        '
        Me.labLED18.ImageIndex = 0
        Me.labLED18.ImageList = Me.imageList1
        Me.labLED18.Location = New System.Drawing.Point(6, 71)
        Me.labLED18.Name = "labLED18"
        Me.labLED18.Size = New System.Drawing.Size(23, 19)
        Me.labLED18.TabIndex = 32
        '
        'TabPageX2
        '
        Me.TabPageX2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageX2.Location = New System.Drawing.Point(4, 25)
        Me.TabPageX2.Name = "TabPageX2"
        Me.TabPageX2.Size = New System.Drawing.Size(408, 11)
        Me.TabPageX2.TabIndex = 1
        Me.TabPageX2.Tag = "1"
        Me.TabPageX2.Text = "PPIX2"
        Me.TabPageX2.UseVisualStyleBackColor = True
        '
        'TabPageX1
        '
        Me.TabPageX1.AllowDrop = True
        Me.TabPageX1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageX1.Location = New System.Drawing.Point(4, 25)
        Me.TabPageX1.Name = "TabPageX1"
        Me.TabPageX1.Size = New System.Drawing.Size(408, 11)
        Me.TabPageX1.TabIndex = 0
        Me.TabPageX1.Tag = "0"
        Me.TabPageX1.Text = "PPIX"
        Me.TabPageX1.UseVisualStyleBackColor = True
        '
        'SSTabPPISelect
        '
        Me.SSTabPPISelect.Controls.Add(Me.TabPageX1)
        Me.SSTabPPISelect.Controls.Add(Me.TabPageX2)
        Me.SSTabPPISelect.Controls.Add(Me.TabPageY1)
        Me.SSTabPPISelect.Controls.Add(Me.TabPageY2)
        Me.SSTabPPISelect.Controls.Add(Me.TabPageZ1)
        Me.SSTabPPISelect.Controls.Add(Me.TabPageZ2)
        Me.SSTabPPISelect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTabPPISelect.Location = New System.Drawing.Point(34, 125)
        Me.SSTabPPISelect.Name = "SSTabPPISelect"
        Me.SSTabPPISelect.SelectedIndex = 0
        Me.SSTabPPISelect.Size = New System.Drawing.Size(416, 40)
        Me.SSTabPPISelect.TabIndex = 30
        '
        'TabPageY1
        '
        Me.TabPageY1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageY1.Location = New System.Drawing.Point(4, 25)
        Me.TabPageY1.Name = "TabPageY1"
        Me.TabPageY1.Size = New System.Drawing.Size(408, 11)
        Me.TabPageY1.TabIndex = 2
        Me.TabPageY1.Tag = "2"
        Me.TabPageY1.Text = "PPIY"
        Me.TabPageY1.UseVisualStyleBackColor = True
        '
        'TabPageY2
        '
        Me.TabPageY2.Location = New System.Drawing.Point(4, 25)
        Me.TabPageY2.Name = "TabPageY2"
        Me.TabPageY2.Size = New System.Drawing.Size(408, 11)
        Me.TabPageY2.TabIndex = 3
        Me.TabPageY2.Tag = "3"
        Me.TabPageY2.Text = "PPIY2"
        Me.TabPageY2.UseVisualStyleBackColor = True
        '
        'TabPageZ1
        '
        Me.TabPageZ1.Location = New System.Drawing.Point(4, 25)
        Me.TabPageZ1.Name = "TabPageZ1"
        Me.TabPageZ1.Size = New System.Drawing.Size(408, 11)
        Me.TabPageZ1.TabIndex = 4
        Me.TabPageZ1.Tag = "4"
        Me.TabPageZ1.Text = "PPIZ"
        Me.TabPageZ1.UseVisualStyleBackColor = True
        '
        'TabPageZ2
        '
        Me.TabPageZ2.Location = New System.Drawing.Point(4, 25)
        Me.TabPageZ2.Name = "TabPageZ2"
        Me.TabPageZ2.Size = New System.Drawing.Size(408, 11)
        Me.TabPageZ2.TabIndex = 5
        Me.TabPageZ2.Tag = "5"
        Me.TabPageZ2.Text = "PPIZ2"
        Me.TabPageZ2.UseVisualStyleBackColor = True
        '
        'BtnQuit
        '
        Me.BtnQuit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnQuit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.Location = New System.Drawing.Point(348, 479)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(75, 23)
        Me.BtnQuit.TabIndex = 36
        Me.BtnQuit.Text = "Quit"
        Me.BtnQuit.UseVisualStyleBackColor = True
        '
        'FormDIO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 506)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.comboModel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SSTabPPISelect)
        Me.Controls.Add(Me.BtnQuit)
        Me.Name = "FormDIO"
        Me.Text = "Digital IN/OUT"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.SSTabPPISelect.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents labLED15 As System.Windows.Forms.Label
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Private WithEvents labLED14 As System.Windows.Forms.Label
    Private WithEvents labLED13 As System.Windows.Forms.Label
    Private WithEvents labLED12 As System.Windows.Forms.Label
    Private WithEvents labLED11 As System.Windows.Forms.Label
    Private WithEvents labLED10 As System.Windows.Forms.Label
    Private WithEvents labLED09 As System.Windows.Forms.Label
    Private WithEvents labLED08 As System.Windows.Forms.Label
    Friend WithEvents OptOut1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptIn1 As System.Windows.Forms.RadioButton
    Friend WithEvents CB15 As System.Windows.Forms.CheckBox
    Friend WithEvents CB14 As System.Windows.Forms.CheckBox
    Friend WithEvents CB13 As System.Windows.Forms.CheckBox
    Friend WithEvents CB12 As System.Windows.Forms.CheckBox
    Friend WithEvents CB11 As System.Windows.Forms.CheckBox
    Friend WithEvents CB10 As System.Windows.Forms.CheckBox
    Friend WithEvents CB09 As System.Windows.Forms.CheckBox
    Friend WithEvents CB08 As System.Windows.Forms.CheckBox
    Private WithEvents labLED07 As System.Windows.Forms.Label
    Private WithEvents labLED06 As System.Windows.Forms.Label
    Private WithEvents labLED05 As System.Windows.Forms.Label
    Private WithEvents btnRegister As System.Windows.Forms.Button
    Private WithEvents labLED04 As System.Windows.Forms.Label
    Private WithEvents labLED03 As System.Windows.Forms.Label
    Private WithEvents labLED02 As System.Windows.Forms.Label
    Private WithEvents labLED01 As System.Windows.Forms.Label
    Friend WithEvents OptIn2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents labLED00 As System.Windows.Forms.Label
    Friend WithEvents OptOut0 As System.Windows.Forms.RadioButton
    Friend WithEvents OptIn0 As System.Windows.Forms.RadioButton
    Friend WithEvents CB07 As System.Windows.Forms.CheckBox
    Friend WithEvents CB06 As System.Windows.Forms.CheckBox
    Friend WithEvents CB05 As System.Windows.Forms.CheckBox
    Friend WithEvents CB04 As System.Windows.Forms.CheckBox
    Friend WithEvents CB03 As System.Windows.Forms.CheckBox
    Friend WithEvents CB02 As System.Windows.Forms.CheckBox
    Friend WithEvents CB01 As System.Windows.Forms.CheckBox
    Friend WithEvents CB00 As System.Windows.Forms.CheckBox
    Friend WithEvents CB19 As System.Windows.Forms.CheckBox
    Friend WithEvents CB18 As System.Windows.Forms.CheckBox
    Friend WithEvents CB17 As System.Windows.Forms.CheckBox
    Friend WithEvents CB16 As System.Windows.Forms.CheckBox
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Timer250ms As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents comboModel As System.Windows.Forms.ComboBox
    Friend WithEvents OptOut2 As System.Windows.Forms.RadioButton
    Private WithEvents labLED16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents labLED17 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents labLED23 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents labLED22 As System.Windows.Forms.Label
    Private WithEvents labLED21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents labLED20 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OptOut3 As System.Windows.Forms.RadioButton
    Friend WithEvents OptIn3 As System.Windows.Forms.RadioButton
    Friend WithEvents CB23 As System.Windows.Forms.CheckBox
    Friend WithEvents CB22 As System.Windows.Forms.CheckBox
    Friend WithEvents CB21 As System.Windows.Forms.CheckBox
    Friend WithEvents CB20 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents labLED19 As System.Windows.Forms.Label
    Private WithEvents labLED18 As System.Windows.Forms.Label
    Friend WithEvents TabPageX2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPageX1 As System.Windows.Forms.TabPage
    Friend WithEvents SSTabPPISelect As System.Windows.Forms.TabControl
    Friend WithEvents TabPageY1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPageY2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPageZ1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPageZ2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnQuit As System.Windows.Forms.Button

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDIOIRQ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDIOIRQ))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboModel = New System.Windows.Forms.ComboBox()
        Me.ImageLED = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnQuit = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.buttonFreeCard = New System.Windows.Forms.Button()
        Me.buttonRegisterNonCallback = New System.Windows.Forms.Button()
        Me.ButtonGo = New System.Windows.Forms.Button()
        Me.buttonRegisterCallBack = New System.Windows.Forms.Button()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.LED15 = New System.Windows.Forms.Label()
        Me.LED14 = New System.Windows.Forms.Label()
        Me.LED13 = New System.Windows.Forms.Label()
        Me.LED12 = New System.Windows.Forms.Label()
        Me.LED11 = New System.Windows.Forms.Label()
        Me.LED10 = New System.Windows.Forms.Label()
        Me.LED9 = New System.Windows.Forms.Label()
        Me.LED8 = New System.Windows.Forms.Label()
        Me.LED7 = New System.Windows.Forms.Label()
        Me.LED6 = New System.Windows.Forms.Label()
        Me.LED5 = New System.Windows.Forms.Label()
        Me.LED4 = New System.Windows.Forms.Label()
        Me.LED3 = New System.Windows.Forms.Label()
        Me.LED2 = New System.Windows.Forms.Label()
        Me.LED1 = New System.Windows.Forms.Label()
        Me.LED0 = New System.Windows.Forms.Label()
        Me.RadioButtonBounce = New System.Windows.Forms.RadioButton()
        Me.RadioButtonStraight = New System.Windows.Forms.RadioButton()
        Me.CardLabel = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(-2, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 72)
        Me.Panel1.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(410, 3)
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
        Me.Label44.Size = New System.Drawing.Size(326, 50)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Example showing interrupt handling on Norrabex Counter Timer cards with callback " & _
            "or non callback methods"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(23, 87)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 16)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "Card"
        '
        'ComboModel
        '
        Me.ComboModel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboModel.FormattingEnabled = True
        Me.ComboModel.Location = New System.Drawing.Point(82, 84)
        Me.ComboModel.Name = "ComboModel"
        Me.ComboModel.Size = New System.Drawing.Size(328, 24)
        Me.ComboModel.TabIndex = 10
        '
        'ImageLED
        '
        Me.ImageLED.ImageStream = CType(resources.GetObject("ImageLED.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageLED.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageLED.Images.SetKeyName(0, "LED_GRAY.png")
        Me.ImageLED.Images.SetKeyName(1, "LED_ON.png")
        Me.ImageLED.Images.SetKeyName(2, "LED_OFF.png")
        Me.ImageLED.Images.SetKeyName(3, "LED_ON_GREEN.png")
        Me.ImageLED.Images.SetKeyName(4, "LED_OFF_GREEN.png")
        '
        'BtnQuit
        '
        Me.BtnQuit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.Location = New System.Drawing.Point(484, 377)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(75, 29)
        Me.BtnQuit.TabIndex = 29
        Me.BtnQuit.Text = "Quit"
        Me.BtnQuit.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'buttonFreeCard
        '
        Me.buttonFreeCard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonFreeCard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonFreeCard.Location = New System.Drawing.Point(416, 328)
        Me.buttonFreeCard.Name = "buttonFreeCard"
        Me.buttonFreeCard.Size = New System.Drawing.Size(143, 29)
        Me.buttonFreeCard.TabIndex = 35
        Me.buttonFreeCard.Text = "Free Card"
        Me.buttonFreeCard.UseVisualStyleBackColor = True
        '
        'buttonRegisterNonCallback
        '
        Me.buttonRegisterNonCallback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonRegisterNonCallback.Enabled = False
        Me.buttonRegisterNonCallback.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonRegisterNonCallback.Location = New System.Drawing.Point(416, 114)
        Me.buttonRegisterNonCallback.Name = "buttonRegisterNonCallback"
        Me.buttonRegisterNonCallback.Size = New System.Drawing.Size(143, 29)
        Me.buttonRegisterNonCallback.TabIndex = 34
        Me.buttonRegisterNonCallback.Text = "Use Non Callback"
        Me.buttonRegisterNonCallback.UseVisualStyleBackColor = True
        '
        'ButtonGo
        '
        Me.ButtonGo.Enabled = False
        Me.ButtonGo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGo.Location = New System.Drawing.Point(34, 273)
        Me.ButtonGo.Name = "ButtonGo"
        Me.ButtonGo.Size = New System.Drawing.Size(87, 29)
        Me.ButtonGo.TabIndex = 33
        Me.ButtonGo.Text = "Go"
        '
        'buttonRegisterCallBack
        '
        Me.buttonRegisterCallBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonRegisterCallBack.Enabled = False
        Me.buttonRegisterCallBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonRegisterCallBack.Location = New System.Drawing.Point(416, 79)
        Me.buttonRegisterCallBack.Name = "buttonRegisterCallBack"
        Me.buttonRegisterCallBack.Size = New System.Drawing.Size(143, 29)
        Me.buttonRegisterCallBack.TabIndex = 32
        Me.buttonRegisterCallBack.Text = "Use Callback"
        Me.buttonRegisterCallBack.UseVisualStyleBackColor = True
        '
        'ButtonStop
        '
        Me.ButtonStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonStop.Enabled = False
        Me.ButtonStop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStop.Location = New System.Drawing.Point(416, 273)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(87, 29)
        Me.ButtonStop.TabIndex = 31
        Me.ButtonStop.Text = "Stop"
        '
        'groupBox1
        '
        Me.groupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.groupBox1.AutoSize = True
        Me.groupBox1.Controls.Add(Me.LED15)
        Me.groupBox1.Controls.Add(Me.LED14)
        Me.groupBox1.Controls.Add(Me.LED13)
        Me.groupBox1.Controls.Add(Me.LED12)
        Me.groupBox1.Controls.Add(Me.LED11)
        Me.groupBox1.Controls.Add(Me.LED10)
        Me.groupBox1.Controls.Add(Me.LED9)
        Me.groupBox1.Controls.Add(Me.LED8)
        Me.groupBox1.Controls.Add(Me.LED7)
        Me.groupBox1.Controls.Add(Me.LED6)
        Me.groupBox1.Controls.Add(Me.LED5)
        Me.groupBox1.Controls.Add(Me.LED4)
        Me.groupBox1.Controls.Add(Me.LED3)
        Me.groupBox1.Controls.Add(Me.LED2)
        Me.groupBox1.Controls.Add(Me.LED1)
        Me.groupBox1.Controls.Add(Me.LED0)
        Me.groupBox1.Controls.Add(Me.RadioButtonBounce)
        Me.groupBox1.Controls.Add(Me.RadioButtonStraight)
        Me.groupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(73, 156)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(395, 111)
        Me.groupBox1.TabIndex = 30
        Me.groupBox1.TabStop = False
        '
        'LED15
        '
        Me.LED15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED15.ImageIndex = 0
        Me.LED15.ImageList = Me.ImageLED
        Me.LED15.Location = New System.Drawing.Point(365, 18)
        Me.LED15.Name = "LED15"
        Me.LED15.Size = New System.Drawing.Size(21, 24)
        Me.LED15.TabIndex = 21
        '
        'LED14
        '
        Me.LED14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED14.ImageIndex = 0
        Me.LED14.ImageList = Me.ImageLED
        Me.LED14.Location = New System.Drawing.Point(341, 18)
        Me.LED14.Name = "LED14"
        Me.LED14.Size = New System.Drawing.Size(21, 24)
        Me.LED14.TabIndex = 20
        '
        'LED13
        '
        Me.LED13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED13.ImageIndex = 0
        Me.LED13.ImageList = Me.ImageLED
        Me.LED13.Location = New System.Drawing.Point(317, 18)
        Me.LED13.Name = "LED13"
        Me.LED13.Size = New System.Drawing.Size(21, 24)
        Me.LED13.TabIndex = 19
        '
        'LED12
        '
        Me.LED12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED12.ImageIndex = 0
        Me.LED12.ImageList = Me.ImageLED
        Me.LED12.Location = New System.Drawing.Point(293, 18)
        Me.LED12.Name = "LED12"
        Me.LED12.Size = New System.Drawing.Size(21, 24)
        Me.LED12.TabIndex = 18
        '
        'LED11
        '
        Me.LED11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED11.ImageIndex = 0
        Me.LED11.ImageList = Me.ImageLED
        Me.LED11.Location = New System.Drawing.Point(270, 18)
        Me.LED11.Name = "LED11"
        Me.LED11.Size = New System.Drawing.Size(21, 24)
        Me.LED11.TabIndex = 17
        '
        'LED10
        '
        Me.LED10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED10.ImageIndex = 0
        Me.LED10.ImageList = Me.ImageLED
        Me.LED10.Location = New System.Drawing.Point(246, 18)
        Me.LED10.Name = "LED10"
        Me.LED10.Size = New System.Drawing.Size(21, 24)
        Me.LED10.TabIndex = 16
        '
        'LED9
        '
        Me.LED9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED9.ImageIndex = 0
        Me.LED9.ImageList = Me.ImageLED
        Me.LED9.Location = New System.Drawing.Point(222, 18)
        Me.LED9.Name = "LED9"
        Me.LED9.Size = New System.Drawing.Size(21, 24)
        Me.LED9.TabIndex = 15
        '
        'LED8
        '
        Me.LED8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED8.ImageIndex = 0
        Me.LED8.ImageList = Me.ImageLED
        Me.LED8.Location = New System.Drawing.Point(198, 18)
        Me.LED8.Name = "LED8"
        Me.LED8.Size = New System.Drawing.Size(21, 24)
        Me.LED8.TabIndex = 14
        '
        'LED7
        '
        Me.LED7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED7.ImageIndex = 0
        Me.LED7.ImageList = Me.ImageLED
        Me.LED7.Location = New System.Drawing.Point(173, 18)
        Me.LED7.Name = "LED7"
        Me.LED7.Size = New System.Drawing.Size(21, 24)
        Me.LED7.TabIndex = 13
        '
        'LED6
        '
        Me.LED6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED6.ImageIndex = 0
        Me.LED6.ImageList = Me.ImageLED
        Me.LED6.Location = New System.Drawing.Point(149, 18)
        Me.LED6.Name = "LED6"
        Me.LED6.Size = New System.Drawing.Size(21, 24)
        Me.LED6.TabIndex = 12
        '
        'LED5
        '
        Me.LED5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED5.ImageIndex = 0
        Me.LED5.ImageList = Me.ImageLED
        Me.LED5.Location = New System.Drawing.Point(125, 18)
        Me.LED5.Name = "LED5"
        Me.LED5.Size = New System.Drawing.Size(21, 24)
        Me.LED5.TabIndex = 11
        '
        'LED4
        '
        Me.LED4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED4.ImageIndex = 0
        Me.LED4.ImageList = Me.ImageLED
        Me.LED4.Location = New System.Drawing.Point(101, 18)
        Me.LED4.Name = "LED4"
        Me.LED4.Size = New System.Drawing.Size(21, 24)
        Me.LED4.TabIndex = 10
        '
        'LED3
        '
        Me.LED3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED3.ImageIndex = 0
        Me.LED3.ImageList = Me.ImageLED
        Me.LED3.Location = New System.Drawing.Point(78, 18)
        Me.LED3.Name = "LED3"
        Me.LED3.Size = New System.Drawing.Size(21, 24)
        Me.LED3.TabIndex = 9
        '
        'LED2
        '
        Me.LED2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED2.ImageIndex = 0
        Me.LED2.ImageList = Me.ImageLED
        Me.LED2.Location = New System.Drawing.Point(54, 18)
        Me.LED2.Name = "LED2"
        Me.LED2.Size = New System.Drawing.Size(21, 24)
        Me.LED2.TabIndex = 8
        '
        'LED1
        '
        Me.LED1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED1.ImageIndex = 0
        Me.LED1.ImageList = Me.ImageLED
        Me.LED1.Location = New System.Drawing.Point(30, 18)
        Me.LED1.Name = "LED1"
        Me.LED1.Size = New System.Drawing.Size(21, 24)
        Me.LED1.TabIndex = 7
        '
        'LED0
        '
        Me.LED0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED0.ImageIndex = 0
        Me.LED0.ImageList = Me.ImageLED
        Me.LED0.Location = New System.Drawing.Point(6, 18)
        Me.LED0.Name = "LED0"
        Me.LED0.Size = New System.Drawing.Size(21, 24)
        Me.LED0.TabIndex = 6
        '
        'RadioButtonBounce
        '
        Me.RadioButtonBounce.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonBounce.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonBounce.Location = New System.Drawing.Point(258, 51)
        Me.RadioButtonBounce.Name = "RadioButtonBounce"
        Me.RadioButtonBounce.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RadioButtonBounce.Size = New System.Drawing.Size(131, 39)
        Me.RadioButtonBounce.TabIndex = 1
        Me.RadioButtonBounce.Text = "Bounce"
        '
        'RadioButtonStraight
        '
        Me.RadioButtonStraight.Checked = True
        Me.RadioButtonStraight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonStraight.Location = New System.Drawing.Point(6, 51)
        Me.RadioButtonStraight.Name = "RadioButtonStraight"
        Me.RadioButtonStraight.Size = New System.Drawing.Size(131, 39)
        Me.RadioButtonStraight.TabIndex = 0
        Me.RadioButtonStraight.TabStop = True
        Me.RadioButtonStraight.Text = "Straight"
        '
        'CardLabel
        '
        Me.CardLabel.AutoSize = True
        Me.CardLabel.Location = New System.Drawing.Point(79, 114)
        Me.CardLabel.Name = "CardLabel"
        Me.CardLabel.Size = New System.Drawing.Size(58, 13)
        Me.CardLabel.TabIndex = 36
        Me.CardLabel.Text = "Card Label"
        Me.CardLabel.Visible = False
        '
        'FormDIOIRQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 425)
        Me.Controls.Add(Me.CardLabel)
        Me.Controls.Add(Me.buttonFreeCard)
        Me.Controls.Add(Me.buttonRegisterNonCallback)
        Me.Controls.Add(Me.ButtonGo)
        Me.Controls.Add(Me.buttonRegisterCallBack)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.BtnQuit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.ComboModel)
        Me.Name = "FormDIOIRQ"
        Me.Text = "Buffered IRQ"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ComboModel As System.Windows.Forms.ComboBox
    Friend WithEvents ImageLED As System.Windows.Forms.ImageList
    Friend WithEvents BtnQuit As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents buttonFreeCard As System.Windows.Forms.Button
    Private WithEvents buttonRegisterNonCallback As System.Windows.Forms.Button
    Private WithEvents ButtonGo As System.Windows.Forms.Button
    Private WithEvents buttonRegisterCallBack As System.Windows.Forms.Button
    Private WithEvents ButtonStop As System.Windows.Forms.Button
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents LED15 As System.Windows.Forms.Label
    Private WithEvents LED14 As System.Windows.Forms.Label
    Private WithEvents LED13 As System.Windows.Forms.Label
    Private WithEvents LED12 As System.Windows.Forms.Label
    Private WithEvents LED11 As System.Windows.Forms.Label
    Private WithEvents LED10 As System.Windows.Forms.Label
    Private WithEvents LED9 As System.Windows.Forms.Label
    Private WithEvents LED8 As System.Windows.Forms.Label
    Private WithEvents LED7 As System.Windows.Forms.Label
    Private WithEvents LED6 As System.Windows.Forms.Label
    Private WithEvents LED5 As System.Windows.Forms.Label
    Private WithEvents LED4 As System.Windows.Forms.Label
    Private WithEvents LED3 As System.Windows.Forms.Label
    Private WithEvents LED2 As System.Windows.Forms.Label
    Private WithEvents LED1 As System.Windows.Forms.Label
    Private WithEvents LED0 As System.Windows.Forms.Label
    Private WithEvents RadioButtonBounce As System.Windows.Forms.RadioButton
    Private WithEvents RadioButtonStraight As System.Windows.Forms.RadioButton
    Private WithEvents CardLabel As System.Windows.Forms.Label

End Class

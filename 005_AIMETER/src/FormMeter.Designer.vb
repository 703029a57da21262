<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMeter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMeter))
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboModel = New System.Windows.Forms.ComboBox()
        Me.BtnRegister = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.labDisplay = New System.Windows.Forms.Label()
        Me.groupBoxChannel = New System.Windows.Forms.GroupBox()
        Me.radioButtonChan15 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan14 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan13 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan12 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan11 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan10 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan9 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan8 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan7 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan6 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan5 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan4 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan3 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan2 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan1 = New System.Windows.Forms.RadioButton()
        Me.radioButtonChan0 = New System.Windows.Forms.RadioButton()
        Me.BtnQuit = New System.Windows.Forms.Button()
        Me.panelPCI = New System.Windows.Forms.Panel()
        Me.groupBoxPCI230_SE_Diff = New System.Windows.Forms.GroupBox()
        Me.radioButtonPCI230_Diff = New System.Windows.Forms.RadioButton()
        Me.radioButtonPCI230_SE = New System.Windows.Forms.RadioButton()
        Me.labelPCI230_Uni = New System.Windows.Forms.Label()
        Me.labelPCI230_Bi = New System.Windows.Forms.Label()
        Me.labelPCI230_Usable = New System.Windows.Forms.Label()
        Me.groupBoxPCI230_Range = New System.Windows.Forms.GroupBox()
        Me.radioButtonPCI230_Uni_20 = New System.Windows.Forms.RadioButton()
        Me.radioButtonPCI230_Uni_10 = New System.Windows.Forms.RadioButton()
        Me.radioButtonPCI230_Uni_5 = New System.Windows.Forms.RadioButton()
        Me.radioButtonPCI230_Uni_2_5 = New System.Windows.Forms.RadioButton()
        Me.radioButtonPCI230_Bi_10 = New System.Windows.Forms.RadioButton()
        Me.radioButtonPCI230_Bi_5 = New System.Windows.Forms.RadioButton()
        Me.radioButtonPCI230_Bi_2_5 = New System.Windows.Forms.RadioButton()
        Me.radioButtonPCI230_Bi_1_25 = New System.Windows.Forms.RadioButton()
        Me.labPCI230 = New System.Windows.Forms.Label()
        Me.timer250ms = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBoxChannel.SuspendLayout()
        Me.panelPCI.SuspendLayout()
        Me.groupBoxPCI230_SE_Diff.SuspendLayout()
        Me.groupBoxPCI230_Range.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(28, 162)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 16)
        Me.Label43.TabIndex = 32
        Me.Label43.Text = "Card"
        '
        'ComboModel
        '
        Me.ComboModel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboModel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboModel.FormattingEnabled = True
        Me.ComboModel.Location = New System.Drawing.Point(73, 159)
        Me.ComboModel.Name = "ComboModel"
        Me.ComboModel.Size = New System.Drawing.Size(295, 24)
        Me.ComboModel.TabIndex = 31
        '
        'BtnRegister
        '
        Me.BtnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRegister.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegister.Location = New System.Drawing.Point(374, 160)
        Me.BtnRegister.Name = "BtnRegister"
        Me.BtnRegister.Size = New System.Drawing.Size(64, 23)
        Me.BtnRegister.TabIndex = 30
        Me.BtnRegister.Text = "Use"
        Me.BtnRegister.UseVisualStyleBackColor = True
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
        Me.Panel1.Size = New System.Drawing.Size(453, 72)
        Me.Panel1.TabIndex = 29
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(270, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(170, 58)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(3, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(256, 72)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Simple Example showing how to implement Analogue Acquisition with a software time" & _
            "r  using Norrabex Ananlogue Input cards"
        '
        'labDisplay
        '
        Me.labDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labDisplay.BackColor = System.Drawing.Color.DarkGreen
        Me.labDisplay.Font = New System.Drawing.Font("Lucida Console", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDisplay.ForeColor = System.Drawing.SystemColors.Window
        Me.labDisplay.Location = New System.Drawing.Point(0, 73)
        Me.labDisplay.Name = "labDisplay"
        Me.labDisplay.Size = New System.Drawing.Size(450, 63)
        Me.labDisplay.TabIndex = 26
        Me.labDisplay.Text = "No Data"
        Me.labDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'groupBoxChannel
        '
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan15)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan14)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan13)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan12)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan11)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan10)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan9)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan8)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan7)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan6)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan5)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan4)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan3)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan2)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan1)
        Me.groupBoxChannel.Controls.Add(Me.radioButtonChan0)
        Me.groupBoxChannel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBoxChannel.Location = New System.Drawing.Point(15, 211)
        Me.groupBoxChannel.Name = "groupBoxChannel"
        Me.groupBoxChannel.Size = New System.Drawing.Size(152, 416)
        Me.groupBoxChannel.TabIndex = 27
        Me.groupBoxChannel.TabStop = False
        Me.groupBoxChannel.Text = "Channel"
        '
        'radioButtonChan15
        '
        Me.radioButtonChan15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan15.Location = New System.Drawing.Point(16, 377)
        Me.radioButtonChan15.Name = "radioButtonChan15"
        Me.radioButtonChan15.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan15.TabIndex = 15
        Me.radioButtonChan15.Tag = "15"
        Me.radioButtonChan15.Text = "Channel 15"
        '
        'radioButtonChan14
        '
        Me.radioButtonChan14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan14.Location = New System.Drawing.Point(16, 353)
        Me.radioButtonChan14.Name = "radioButtonChan14"
        Me.radioButtonChan14.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan14.TabIndex = 14
        Me.radioButtonChan14.Tag = "14"
        Me.radioButtonChan14.Text = "Channel 14"
        '
        'radioButtonChan13
        '
        Me.radioButtonChan13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan13.Location = New System.Drawing.Point(16, 329)
        Me.radioButtonChan13.Name = "radioButtonChan13"
        Me.radioButtonChan13.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan13.TabIndex = 13
        Me.radioButtonChan13.Tag = "13"
        Me.radioButtonChan13.Text = "Channel 13"
        '
        'radioButtonChan12
        '
        Me.radioButtonChan12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan12.Location = New System.Drawing.Point(16, 305)
        Me.radioButtonChan12.Name = "radioButtonChan12"
        Me.radioButtonChan12.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan12.TabIndex = 12
        Me.radioButtonChan12.Tag = "12"
        Me.radioButtonChan12.Text = "Channel 12"
        '
        'radioButtonChan11
        '
        Me.radioButtonChan11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan11.Location = New System.Drawing.Point(16, 281)
        Me.radioButtonChan11.Name = "radioButtonChan11"
        Me.radioButtonChan11.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan11.TabIndex = 11
        Me.radioButtonChan11.Tag = "11"
        Me.radioButtonChan11.Text = "Channel 11"
        '
        'radioButtonChan10
        '
        Me.radioButtonChan10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan10.Location = New System.Drawing.Point(16, 257)
        Me.radioButtonChan10.Name = "radioButtonChan10"
        Me.radioButtonChan10.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan10.TabIndex = 10
        Me.radioButtonChan10.Tag = "10"
        Me.radioButtonChan10.Text = "Channel 10"
        '
        'radioButtonChan9
        '
        Me.radioButtonChan9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan9.Location = New System.Drawing.Point(16, 233)
        Me.radioButtonChan9.Name = "radioButtonChan9"
        Me.radioButtonChan9.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan9.TabIndex = 9
        Me.radioButtonChan9.Tag = "9"
        Me.radioButtonChan9.Text = "Channel 9"
        '
        'radioButtonChan8
        '
        Me.radioButtonChan8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan8.Location = New System.Drawing.Point(16, 209)
        Me.radioButtonChan8.Name = "radioButtonChan8"
        Me.radioButtonChan8.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan8.TabIndex = 8
        Me.radioButtonChan8.Tag = "8"
        Me.radioButtonChan8.Text = "Channel 8"
        '
        'radioButtonChan7
        '
        Me.radioButtonChan7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan7.Location = New System.Drawing.Point(16, 185)
        Me.radioButtonChan7.Name = "radioButtonChan7"
        Me.radioButtonChan7.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan7.TabIndex = 7
        Me.radioButtonChan7.Tag = "7"
        Me.radioButtonChan7.Text = "Channel 7"
        '
        'radioButtonChan6
        '
        Me.radioButtonChan6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan6.Location = New System.Drawing.Point(16, 161)
        Me.radioButtonChan6.Name = "radioButtonChan6"
        Me.radioButtonChan6.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan6.TabIndex = 6
        Me.radioButtonChan6.Tag = "6"
        Me.radioButtonChan6.Text = "Channel 6"
        '
        'radioButtonChan5
        '
        Me.radioButtonChan5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan5.Location = New System.Drawing.Point(16, 137)
        Me.radioButtonChan5.Name = "radioButtonChan5"
        Me.radioButtonChan5.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan5.TabIndex = 5
        Me.radioButtonChan5.Tag = "5"
        Me.radioButtonChan5.Text = "Channel 5"
        '
        'radioButtonChan4
        '
        Me.radioButtonChan4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan4.Location = New System.Drawing.Point(16, 113)
        Me.radioButtonChan4.Name = "radioButtonChan4"
        Me.radioButtonChan4.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan4.TabIndex = 4
        Me.radioButtonChan4.Tag = "4"
        Me.radioButtonChan4.Text = "Channel 4"
        '
        'radioButtonChan3
        '
        Me.radioButtonChan3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan3.Location = New System.Drawing.Point(16, 89)
        Me.radioButtonChan3.Name = "radioButtonChan3"
        Me.radioButtonChan3.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan3.TabIndex = 3
        Me.radioButtonChan3.Tag = "3"
        Me.radioButtonChan3.Text = "Channel 3"
        '
        'radioButtonChan2
        '
        Me.radioButtonChan2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan2.Location = New System.Drawing.Point(16, 65)
        Me.radioButtonChan2.Name = "radioButtonChan2"
        Me.radioButtonChan2.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan2.TabIndex = 2
        Me.radioButtonChan2.Tag = "2"
        Me.radioButtonChan2.Text = "Channel 2"
        '
        'radioButtonChan1
        '
        Me.radioButtonChan1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan1.Location = New System.Drawing.Point(16, 41)
        Me.radioButtonChan1.Name = "radioButtonChan1"
        Me.radioButtonChan1.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan1.TabIndex = 1
        Me.radioButtonChan1.Tag = "1"
        Me.radioButtonChan1.Text = "Channel 1"
        '
        'radioButtonChan0
        '
        Me.radioButtonChan0.Checked = True
        Me.radioButtonChan0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonChan0.Location = New System.Drawing.Point(16, 17)
        Me.radioButtonChan0.Name = "radioButtonChan0"
        Me.radioButtonChan0.Size = New System.Drawing.Size(128, 24)
        Me.radioButtonChan0.TabIndex = 0
        Me.radioButtonChan0.TabStop = True
        Me.radioButtonChan0.Tag = "0"
        Me.radioButtonChan0.Text = "Channel 0"
        '
        'BtnQuit
        '
        Me.BtnQuit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnQuit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.Location = New System.Drawing.Point(374, 606)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(64, 21)
        Me.BtnQuit.TabIndex = 28
        Me.BtnQuit.Text = "Quit"
        '
        'panelPCI
        '
        Me.panelPCI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelPCI.Controls.Add(Me.groupBoxPCI230_SE_Diff)
        Me.panelPCI.Controls.Add(Me.labelPCI230_Uni)
        Me.panelPCI.Controls.Add(Me.labelPCI230_Bi)
        Me.panelPCI.Controls.Add(Me.labelPCI230_Usable)
        Me.panelPCI.Controls.Add(Me.groupBoxPCI230_Range)
        Me.panelPCI.Controls.Add(Me.labPCI230)
        Me.panelPCI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelPCI.Location = New System.Drawing.Point(177, 228)
        Me.panelPCI.Name = "panelPCI"
        Me.panelPCI.Size = New System.Drawing.Size(261, 325)
        Me.panelPCI.TabIndex = 33
        Me.panelPCI.Visible = False
        '
        'groupBoxPCI230_SE_Diff
        '
        Me.groupBoxPCI230_SE_Diff.Controls.Add(Me.radioButtonPCI230_Diff)
        Me.groupBoxPCI230_SE_Diff.Controls.Add(Me.radioButtonPCI230_SE)
        Me.groupBoxPCI230_SE_Diff.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBoxPCI230_SE_Diff.Location = New System.Drawing.Point(24, 264)
        Me.groupBoxPCI230_SE_Diff.Name = "groupBoxPCI230_SE_Diff"
        Me.groupBoxPCI230_SE_Diff.Size = New System.Drawing.Size(216, 48)
        Me.groupBoxPCI230_SE_Diff.TabIndex = 12
        Me.groupBoxPCI230_SE_Diff.TabStop = False
        '
        'radioButtonPCI230_Diff
        '
        Me.radioButtonPCI230_Diff.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Diff.Location = New System.Drawing.Point(112, 16)
        Me.radioButtonPCI230_Diff.Name = "radioButtonPCI230_Diff"
        Me.radioButtonPCI230_Diff.Size = New System.Drawing.Size(96, 24)
        Me.radioButtonPCI230_Diff.TabIndex = 1
        Me.radioButtonPCI230_Diff.Tag = "1"
        Me.radioButtonPCI230_Diff.Text = "Diff"
        '
        'radioButtonPCI230_SE
        '
        Me.radioButtonPCI230_SE.Checked = True
        Me.radioButtonPCI230_SE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_SE.Location = New System.Drawing.Point(16, 16)
        Me.radioButtonPCI230_SE.Name = "radioButtonPCI230_SE"
        Me.radioButtonPCI230_SE.Size = New System.Drawing.Size(96, 24)
        Me.radioButtonPCI230_SE.TabIndex = 0
        Me.radioButtonPCI230_SE.TabStop = True
        Me.radioButtonPCI230_SE.Tag = "0"
        Me.radioButtonPCI230_SE.Text = "Single"
        '
        'labelPCI230_Uni
        '
        Me.labelPCI230_Uni.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelPCI230_Uni.Location = New System.Drawing.Point(128, 64)
        Me.labelPCI230_Uni.Name = "labelPCI230_Uni"
        Me.labelPCI230_Uni.Size = New System.Drawing.Size(88, 24)
        Me.labelPCI230_Uni.TabIndex = 11
        Me.labelPCI230_Uni.Text = "Unipolar"
        Me.labelPCI230_Uni.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'labelPCI230_Bi
        '
        Me.labelPCI230_Bi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelPCI230_Bi.Location = New System.Drawing.Point(32, 64)
        Me.labelPCI230_Bi.Name = "labelPCI230_Bi"
        Me.labelPCI230_Bi.Size = New System.Drawing.Size(88, 24)
        Me.labelPCI230_Bi.TabIndex = 10
        Me.labelPCI230_Bi.Text = "Bipolar"
        Me.labelPCI230_Bi.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'labelPCI230_Usable
        '
        Me.labelPCI230_Usable.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelPCI230_Usable.ForeColor = System.Drawing.Color.Red
        Me.labelPCI230_Usable.Location = New System.Drawing.Point(40, 216)
        Me.labelPCI230_Usable.Name = "labelPCI230_Usable"
        Me.labelPCI230_Usable.Size = New System.Drawing.Size(200, 24)
        Me.labelPCI230_Usable.TabIndex = 9
        Me.labelPCI230_Usable.Text = "¹ Usable range 0-12V"
        '
        'groupBoxPCI230_Range
        '
        Me.groupBoxPCI230_Range.Controls.Add(Me.radioButtonPCI230_Uni_20)
        Me.groupBoxPCI230_Range.Controls.Add(Me.radioButtonPCI230_Uni_10)
        Me.groupBoxPCI230_Range.Controls.Add(Me.radioButtonPCI230_Uni_5)
        Me.groupBoxPCI230_Range.Controls.Add(Me.radioButtonPCI230_Uni_2_5)
        Me.groupBoxPCI230_Range.Controls.Add(Me.radioButtonPCI230_Bi_10)
        Me.groupBoxPCI230_Range.Controls.Add(Me.radioButtonPCI230_Bi_5)
        Me.groupBoxPCI230_Range.Controls.Add(Me.radioButtonPCI230_Bi_2_5)
        Me.groupBoxPCI230_Range.Controls.Add(Me.radioButtonPCI230_Bi_1_25)
        Me.groupBoxPCI230_Range.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBoxPCI230_Range.Location = New System.Drawing.Point(24, 88)
        Me.groupBoxPCI230_Range.Name = "groupBoxPCI230_Range"
        Me.groupBoxPCI230_Range.Size = New System.Drawing.Size(216, 122)
        Me.groupBoxPCI230_Range.TabIndex = 8
        Me.groupBoxPCI230_Range.TabStop = False
        '
        'radioButtonPCI230_Uni_20
        '
        Me.radioButtonPCI230_Uni_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Uni_20.ForeColor = System.Drawing.Color.Red
        Me.radioButtonPCI230_Uni_20.Location = New System.Drawing.Point(112, 96)
        Me.radioButtonPCI230_Uni_20.Name = "radioButtonPCI230_Uni_20"
        Me.radioButtonPCI230_Uni_20.Size = New System.Drawing.Size(96, 24)
        Me.radioButtonPCI230_Uni_20.TabIndex = 11
        Me.radioButtonPCI230_Uni_20.Tag = "7"
        Me.radioButtonPCI230_Uni_20.Text = "+20.0V¹"
        '
        'radioButtonPCI230_Uni_10
        '
        Me.radioButtonPCI230_Uni_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Uni_10.Location = New System.Drawing.Point(112, 72)
        Me.radioButtonPCI230_Uni_10.Name = "radioButtonPCI230_Uni_10"
        Me.radioButtonPCI230_Uni_10.Size = New System.Drawing.Size(96, 24)
        Me.radioButtonPCI230_Uni_10.TabIndex = 10
        Me.radioButtonPCI230_Uni_10.Tag = "6"
        Me.radioButtonPCI230_Uni_10.Text = "+10.0V"
        '
        'radioButtonPCI230_Uni_5
        '
        Me.radioButtonPCI230_Uni_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Uni_5.Location = New System.Drawing.Point(112, 48)
        Me.radioButtonPCI230_Uni_5.Name = "radioButtonPCI230_Uni_5"
        Me.radioButtonPCI230_Uni_5.Size = New System.Drawing.Size(96, 24)
        Me.radioButtonPCI230_Uni_5.TabIndex = 9
        Me.radioButtonPCI230_Uni_5.Tag = "5"
        Me.radioButtonPCI230_Uni_5.Text = "+5.0V"
        '
        'radioButtonPCI230_Uni_2_5
        '
        Me.radioButtonPCI230_Uni_2_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Uni_2_5.Location = New System.Drawing.Point(112, 24)
        Me.radioButtonPCI230_Uni_2_5.Name = "radioButtonPCI230_Uni_2_5"
        Me.radioButtonPCI230_Uni_2_5.Size = New System.Drawing.Size(96, 24)
        Me.radioButtonPCI230_Uni_2_5.TabIndex = 8
        Me.radioButtonPCI230_Uni_2_5.Tag = "4"
        Me.radioButtonPCI230_Uni_2_5.Text = "+2.5V"
        '
        'radioButtonPCI230_Bi_10
        '
        Me.radioButtonPCI230_Bi_10.Checked = True
        Me.radioButtonPCI230_Bi_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Bi_10.Location = New System.Drawing.Point(16, 96)
        Me.radioButtonPCI230_Bi_10.Name = "radioButtonPCI230_Bi_10"
        Me.radioButtonPCI230_Bi_10.Size = New System.Drawing.Size(80, 24)
        Me.radioButtonPCI230_Bi_10.TabIndex = 3
        Me.radioButtonPCI230_Bi_10.TabStop = True
        Me.radioButtonPCI230_Bi_10.Tag = "3"
        Me.radioButtonPCI230_Bi_10.Text = "±10.0V"
        '
        'radioButtonPCI230_Bi_5
        '
        Me.radioButtonPCI230_Bi_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Bi_5.Location = New System.Drawing.Point(16, 72)
        Me.radioButtonPCI230_Bi_5.Name = "radioButtonPCI230_Bi_5"
        Me.radioButtonPCI230_Bi_5.Size = New System.Drawing.Size(80, 24)
        Me.radioButtonPCI230_Bi_5.TabIndex = 2
        Me.radioButtonPCI230_Bi_5.Tag = "2"
        Me.radioButtonPCI230_Bi_5.Text = "±5.0V"
        '
        'radioButtonPCI230_Bi_2_5
        '
        Me.radioButtonPCI230_Bi_2_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Bi_2_5.Location = New System.Drawing.Point(16, 48)
        Me.radioButtonPCI230_Bi_2_5.Name = "radioButtonPCI230_Bi_2_5"
        Me.radioButtonPCI230_Bi_2_5.Size = New System.Drawing.Size(80, 24)
        Me.radioButtonPCI230_Bi_2_5.TabIndex = 1
        Me.radioButtonPCI230_Bi_2_5.Tag = "1"
        Me.radioButtonPCI230_Bi_2_5.Text = "±2.5V"
        '
        'radioButtonPCI230_Bi_1_25
        '
        Me.radioButtonPCI230_Bi_1_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonPCI230_Bi_1_25.Location = New System.Drawing.Point(16, 24)
        Me.radioButtonPCI230_Bi_1_25.Name = "radioButtonPCI230_Bi_1_25"
        Me.radioButtonPCI230_Bi_1_25.Size = New System.Drawing.Size(80, 24)
        Me.radioButtonPCI230_Bi_1_25.TabIndex = 0
        Me.radioButtonPCI230_Bi_1_25.Tag = "0"
        Me.radioButtonPCI230_Bi_1_25.Text = "±1.25V"
        '
        'labPCI230
        '
        Me.labPCI230.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPCI230.Location = New System.Drawing.Point(32, 16)
        Me.labPCI230.Name = "labPCI230"
        Me.labPCI230.Size = New System.Drawing.Size(208, 32)
        Me.labPCI230.TabIndex = 0
        Me.labPCI230.Text = "PCI230 Settings"
        Me.labPCI230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timer250ms
        '
        Me.timer250ms.Interval = 250
        '
        'FormMeter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 643)
        Me.Controls.Add(Me.panelPCI)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.ComboModel)
        Me.Controls.Add(Me.BtnRegister)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.labDisplay)
        Me.Controls.Add(Me.groupBoxChannel)
        Me.Controls.Add(Me.BtnQuit)
        Me.Name = "FormMeter"
        Me.Text = "Meter"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBoxChannel.ResumeLayout(False)
        Me.panelPCI.ResumeLayout(False)
        Me.groupBoxPCI230_SE_Diff.ResumeLayout(False)
        Me.groupBoxPCI230_Range.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ComboModel As System.Windows.Forms.ComboBox
    Friend WithEvents BtnRegister As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents labDisplay As System.Windows.Forms.Label
    Private WithEvents groupBoxChannel As System.Windows.Forms.GroupBox
    Private WithEvents radioButtonChan15 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan14 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan13 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan12 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan11 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan10 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan9 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan8 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan7 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan6 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan5 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan4 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan3 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan2 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan1 As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonChan0 As System.Windows.Forms.RadioButton
    Private WithEvents BtnQuit As System.Windows.Forms.Button
    Private WithEvents panelPCI As System.Windows.Forms.Panel
    Private WithEvents groupBoxPCI230_SE_Diff As System.Windows.Forms.GroupBox
    Private WithEvents radioButtonPCI230_Diff As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonPCI230_SE As System.Windows.Forms.RadioButton
    Private WithEvents labelPCI230_Uni As System.Windows.Forms.Label
    Private WithEvents labelPCI230_Bi As System.Windows.Forms.Label
    Friend WithEvents labelPCI230_Usable As System.Windows.Forms.Label
    Friend WithEvents groupBoxPCI230_Range As System.Windows.Forms.GroupBox
    Friend WithEvents radioButtonPCI230_Uni_20 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonPCI230_Uni_10 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonPCI230_Uni_5 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonPCI230_Uni_2_5 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonPCI230_Bi_10 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonPCI230_Bi_5 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonPCI230_Bi_2_5 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonPCI230_Bi_1_25 As System.Windows.Forms.RadioButton
    Private WithEvents labPCI230 As System.Windows.Forms.Label
    Private WithEvents timer250ms As System.Windows.Forms.Timer

End Class

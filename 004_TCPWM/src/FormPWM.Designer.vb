<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPWM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPWM))
        Me.label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelSelection = New System.Windows.Forms.Panel()
        Me.PanelFreqMS = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TrackBarFreq = New System.Windows.Forms.TrackBar()
        Me.LabelActMS = New System.Windows.Forms.Label()
        Me.LabelActFreq = New System.Windows.Forms.Label()
        Me.TrackBarMS = New System.Windows.Forms.TrackBar()
        Me.BtnPause = New System.Windows.Forms.Button()
        Me.ComboGate = New System.Windows.Forms.ComboBox()
        Me.comboChan = New System.Windows.Forms.ComboBox()
        Me.comboChip = New System.Windows.Forms.ComboBox()
        Me.LabelGate = New System.Windows.Forms.Label()
        Me.LabelCounter = New System.Windows.Forms.Label()
        Me.LabelChip = New System.Windows.Forms.Label()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.ImageList_LED = New System.Windows.Forms.ImageList(Me.components)
        Me.comboModel = New System.Windows.Forms.ComboBox()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.label6 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BtnQuit = New System.Windows.Forms.Button()
        Me.LabelOutput = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSelection.SuspendLayout()
        Me.PanelFreqMS.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(7, 6)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(219, 66)
        Me.label7.TabIndex = 20
        Me.label7.Text = "Example showing how to implement PWM using Norrabex Counter Timer cards"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.Controls.Add(Me.label7)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, -2)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(523, 78)
        Me.Panel2.TabIndex = 30
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(321, 7)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(195, 65)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'PanelSelection
        '
        Me.PanelSelection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSelection.Controls.Add(Me.PanelFreqMS)
        Me.PanelSelection.Controls.Add(Me.BtnPause)
        Me.PanelSelection.Controls.Add(Me.ComboGate)
        Me.PanelSelection.Controls.Add(Me.comboChan)
        Me.PanelSelection.Controls.Add(Me.comboChip)
        Me.PanelSelection.Controls.Add(Me.LabelGate)
        Me.PanelSelection.Controls.Add(Me.LabelCounter)
        Me.PanelSelection.Controls.Add(Me.LabelChip)
        Me.PanelSelection.Controls.Add(Me.BtnStop)
        Me.PanelSelection.Controls.Add(Me.BtnStart)
        Me.PanelSelection.Enabled = False
        Me.PanelSelection.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelSelection.Location = New System.Drawing.Point(-1, 126)
        Me.PanelSelection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelSelection.Name = "PanelSelection"
        Me.PanelSelection.Size = New System.Drawing.Size(511, 306)
        Me.PanelSelection.TabIndex = 26
        '
        'PanelFreqMS
        '
        Me.PanelFreqMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelFreqMS.Controls.Add(Me.Label8)
        Me.PanelFreqMS.Controls.Add(Me.Label4)
        Me.PanelFreqMS.Controls.Add(Me.PictureBox3)
        Me.PanelFreqMS.Controls.Add(Me.PictureBox2)
        Me.PanelFreqMS.Controls.Add(Me.TrackBarFreq)
        Me.PanelFreqMS.Controls.Add(Me.LabelActMS)
        Me.PanelFreqMS.Controls.Add(Me.LabelActFreq)
        Me.PanelFreqMS.Controls.Add(Me.TrackBarMS)
        Me.PanelFreqMS.Enabled = False
        Me.PanelFreqMS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFreqMS.Location = New System.Drawing.Point(0, 118)
        Me.PanelFreqMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelFreqMS.Name = "PanelFreqMS"
        Me.PanelFreqMS.Size = New System.Drawing.Size(511, 188)
        Me.PanelFreqMS.TabIndex = 47
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 16)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "Frequency"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 36)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Mark/Space Ratio"
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.Resources.freq
        Me.PictureBox3.Location = New System.Drawing.Point(94, 21)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(403, 27)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 59
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = My.Resources.Resources.markspace
        Me.PictureBox2.Location = New System.Drawing.Point(94, 94)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(403, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 58
        Me.PictureBox2.TabStop = False
        '
        'TrackBarFreq
        '
        Me.TrackBarFreq.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarFreq.AutoSize = False
        Me.TrackBarFreq.Location = New System.Drawing.Point(94, 55)
        Me.TrackBarFreq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackBarFreq.Maximum = 700000
        Me.TrackBarFreq.Name = "TrackBarFreq"
        Me.TrackBarFreq.Size = New System.Drawing.Size(407, 31)
        Me.TrackBarFreq.TabIndex = 57
        Me.TrackBarFreq.TickFrequency = 1000000
        Me.TrackBarFreq.Value = 250000
        '
        'LabelActMS
        '
        Me.LabelActMS.AutoSize = True
        Me.LabelActMS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelActMS.Location = New System.Drawing.Point(12, 137)
        Me.LabelActMS.Name = "LabelActMS"
        Me.LabelActMS.Size = New System.Drawing.Size(15, 16)
        Me.LabelActMS.TabIndex = 56
        Me.LabelActMS.Text = "0"
        '
        'LabelActFreq
        '
        Me.LabelActFreq.AutoSize = True
        Me.LabelActFreq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelActFreq.Location = New System.Drawing.Point(12, 55)
        Me.LabelActFreq.Name = "LabelActFreq"
        Me.LabelActFreq.Size = New System.Drawing.Size(15, 16)
        Me.LabelActFreq.TabIndex = 55
        Me.LabelActFreq.Text = "0"
        '
        'TrackBarMS
        '
        Me.TrackBarMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarMS.AutoSize = False
        Me.TrackBarMS.Location = New System.Drawing.Point(94, 137)
        Me.TrackBarMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackBarMS.Maximum = 1000
        Me.TrackBarMS.Name = "TrackBarMS"
        Me.TrackBarMS.Size = New System.Drawing.Size(407, 31)
        Me.TrackBarMS.TabIndex = 54
        Me.TrackBarMS.TickFrequency = 100
        Me.TrackBarMS.Value = 500
        '
        'BtnPause
        '
        Me.BtnPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPause.Enabled = False
        Me.BtnPause.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPause.Location = New System.Drawing.Point(410, 79)
        Me.BtnPause.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.Size = New System.Drawing.Size(87, 28)
        Me.BtnPause.TabIndex = 40
        Me.BtnPause.Text = "Pause"
        Me.BtnPause.UseVisualStyleBackColor = True
        '
        'ComboGate
        '
        Me.ComboGate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboGate.FormattingEnabled = True
        Me.ComboGate.Items.AddRange(New Object() {"GAT_VCC", "GAT_GND", "GAT_EXT", "GAT_OUTN_2"})
        Me.ComboGate.Location = New System.Drawing.Point(78, 76)
        Me.ComboGate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboGate.Name = "ComboGate"
        Me.ComboGate.Size = New System.Drawing.Size(229, 24)
        Me.ComboGate.TabIndex = 45
        '
        'comboChan
        '
        Me.comboChan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboChan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboChan.FormattingEnabled = True
        Me.comboChan.Items.AddRange(New Object() {"Counter 0", "Counter 1", "Counter 2"})
        Me.comboChan.Location = New System.Drawing.Point(78, 44)
        Me.comboChan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.comboChan.Name = "comboChan"
        Me.comboChan.Size = New System.Drawing.Size(229, 24)
        Me.comboChan.TabIndex = 44
        '
        'comboChip
        '
        Me.comboChip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboChip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboChip.FormattingEnabled = True
        Me.comboChip.Items.AddRange(New Object() {"NONE"})
        Me.comboChip.Location = New System.Drawing.Point(78, 12)
        Me.comboChip.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.comboChip.Name = "comboChip"
        Me.comboChip.Size = New System.Drawing.Size(229, 24)
        Me.comboChip.TabIndex = 43
        '
        'LabelGate
        '
        Me.LabelGate.AutoSize = True
        Me.LabelGate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGate.Location = New System.Drawing.Point(12, 79)
        Me.LabelGate.Name = "LabelGate"
        Me.LabelGate.Size = New System.Drawing.Size(36, 16)
        Me.LabelGate.TabIndex = 42
        Me.LabelGate.Text = "Gate"
        '
        'LabelCounter
        '
        Me.LabelCounter.AutoSize = True
        Me.LabelCounter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCounter.Location = New System.Drawing.Point(9, 47)
        Me.LabelCounter.Name = "LabelCounter"
        Me.LabelCounter.Size = New System.Drawing.Size(53, 16)
        Me.LabelCounter.TabIndex = 41
        Me.LabelCounter.Text = "Counter"
        '
        'LabelChip
        '
        Me.LabelChip.AutoSize = True
        Me.LabelChip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChip.Location = New System.Drawing.Point(10, 15)
        Me.LabelChip.Name = "LabelChip"
        Me.LabelChip.Size = New System.Drawing.Size(34, 16)
        Me.LabelChip.TabIndex = 40
        Me.LabelChip.Text = "Chip"
        '
        'BtnStop
        '
        Me.BtnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStop.Enabled = False
        Me.BtnStop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStop.Location = New System.Drawing.Point(410, 47)
        Me.BtnStop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(87, 28)
        Me.BtnStop.TabIndex = 38
        Me.BtnStop.Text = "Stop"
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStart.Location = New System.Drawing.Point(410, 15)
        Me.BtnStart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(87, 28)
        Me.BtnStart.TabIndex = 37
        Me.BtnStart.Text = "Start"
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'ImageList_LED
        '
        Me.ImageList_LED.ImageStream = CType(resources.GetObject("ImageList_LED.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_LED.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_LED.Images.SetKeyName(0, "LED_OFF.png")
        Me.ImageList_LED.Images.SetKeyName(1, "LED_ON.png")
        '
        'comboModel
        '
        Me.comboModel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboModel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModel.Location = New System.Drawing.Point(76, 89)
        Me.comboModel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.comboModel.Name = "comboModel"
        Me.comboModel.Size = New System.Drawing.Size(337, 24)
        Me.comboModel.TabIndex = 29
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.Enabled = False
        Me.btnRegister.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(430, 89)
        Me.btnRegister.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(87, 28)
        Me.btnRegister.TabIndex = 28
        Me.btnRegister.Text = "Use"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(12, 95)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(35, 16)
        Me.label6.TabIndex = 27
        Me.label6.Text = "Card"
        '
        'Timer1
        '
        '
        'BtnQuit
        '
        Me.BtnQuit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnQuit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.Location = New System.Drawing.Point(430, 440)
        Me.BtnQuit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(87, 28)
        Me.BtnQuit.TabIndex = 25
        Me.BtnQuit.Text = "Quit"
        Me.BtnQuit.UseVisualStyleBackColor = True
        '
        'LabelOutput
        '
        Me.LabelOutput.AutoSize = True
        Me.LabelOutput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOutput.Location = New System.Drawing.Point(12, 446)
        Me.LabelOutput.Name = "LabelOutput"
        Me.LabelOutput.Size = New System.Drawing.Size(46, 16)
        Me.LabelOutput.TabIndex = 31
        Me.LabelOutput.Text = "Label1"
        '
        'FormPWM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 487)
        Me.Controls.Add(Me.LabelOutput)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelSelection)
        Me.Controls.Add(Me.comboModel)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.BtnQuit)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormPWM"
        Me.Text = "Pulse Width Modulation"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSelection.ResumeLayout(False)
        Me.PanelSelection.PerformLayout()
        Me.PanelFreqMS.ResumeLayout(False)
        Me.PanelFreqMS.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSelection As System.Windows.Forms.Panel
    Friend WithEvents ImageList_LED As System.Windows.Forms.ImageList
    Private WithEvents comboModel As System.Windows.Forms.ComboBox
    Private WithEvents btnRegister As System.Windows.Forms.Button
    Private WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnQuit As System.Windows.Forms.Button
    Private WithEvents ComboGate As System.Windows.Forms.ComboBox
    Private WithEvents comboChan As System.Windows.Forms.ComboBox
    Private WithEvents comboChip As System.Windows.Forms.ComboBox
    Friend WithEvents LabelGate As System.Windows.Forms.Label
    Friend WithEvents LabelCounter As System.Windows.Forms.Label
    Friend WithEvents LabelChip As System.Windows.Forms.Label
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents BtnPause As System.Windows.Forms.Button
    Friend WithEvents PanelFreqMS As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBarFreq As System.Windows.Forms.TrackBar
    Friend WithEvents LabelActMS As System.Windows.Forms.Label
    Friend WithEvents LabelActFreq As System.Windows.Forms.Label
    Friend WithEvents TrackBarMS As System.Windows.Forms.TrackBar
    Friend WithEvents LabelOutput As System.Windows.Forms.Label

End Class

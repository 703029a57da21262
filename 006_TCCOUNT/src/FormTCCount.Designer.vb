<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTCCount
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTCCount))
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.BtnQuit = New System.Windows.Forms.Button()
        Me.checkBoxHex = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelClock = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ImageList_LED = New System.Windows.Forms.ImageList(Me.components)
        Me.labelCounterOverflow = New System.Windows.Forms.Label()
        Me.textBoxCount = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.comboClock = New System.Windows.Forms.ComboBox()
        Me.comboChan = New System.Windows.Forms.ComboBox()
        Me.comboChip = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.comboModel = New System.Windows.Forms.ComboBox()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStart.Location = New System.Drawing.Point(325, 9)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(75, 23)
        Me.BtnStart.TabIndex = 0
        Me.BtnStart.Text = "Start"
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'BtnStop
        '
        Me.BtnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStop.Location = New System.Drawing.Point(325, 36)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(75, 23)
        Me.BtnStop.TabIndex = 1
        Me.BtnStop.Text = "Stop"
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'BtnReset
        '
        Me.BtnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnReset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReset.Location = New System.Drawing.Point(325, 63)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(75, 23)
        Me.BtnReset.TabIndex = 2
        Me.BtnReset.Text = "Reset"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'BtnQuit
        '
        Me.BtnQuit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnQuit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.Location = New System.Drawing.Point(427, 234)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(75, 23)
        Me.BtnQuit.TabIndex = 3
        Me.BtnQuit.Text = "Quit"
        Me.BtnQuit.UseVisualStyleBackColor = True
        '
        'checkBoxHex
        '
        Me.checkBoxHex.AutoSize = True
        Me.checkBoxHex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkBoxHex.Location = New System.Drawing.Point(325, 98)
        Me.checkBoxHex.Name = "checkBoxHex"
        Me.checkBoxHex.Size = New System.Drawing.Size(50, 20)
        Me.checkBoxHex.TabIndex = 4
        Me.checkBoxHex.Text = "Hex"
        Me.checkBoxHex.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Chip"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Counter"
        '
        'LabelClock
        '
        Me.LabelClock.AutoSize = True
        Me.LabelClock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClock.Location = New System.Drawing.Point(16, 68)
        Me.LabelClock.Name = "LabelClock"
        Me.LabelClock.Size = New System.Drawing.Size(41, 16)
        Me.LabelClock.TabIndex = 10
        Me.LabelClock.Text = "Clock"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Count"
        '
        'ImageList_LED
        '
        Me.ImageList_LED.ImageStream = CType(resources.GetObject("ImageList_LED.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_LED.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_LED.Images.SetKeyName(0, "LED_OFF.png")
        Me.ImageList_LED.Images.SetKeyName(1, "LED_ON.png")
        '
        'labelCounterOverflow
        '
        Me.labelCounterOverflow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelCounterOverflow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.labelCounterOverflow.ImageIndex = 0
        Me.labelCounterOverflow.ImageList = Me.ImageList_LED
        Me.labelCounterOverflow.Location = New System.Drawing.Point(195, 95)
        Me.labelCounterOverflow.Name = "labelCounterOverflow"
        Me.labelCounterOverflow.Size = New System.Drawing.Size(124, 20)
        Me.labelCounterOverflow.TabIndex = 12
        Me.labelCounterOverflow.Text = "Counter Overflow"
        Me.labelCounterOverflow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textBoxCount
        '
        Me.textBoxCount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textBoxCount.Location = New System.Drawing.Point(71, 96)
        Me.textBoxCount.Name = "textBoxCount"
        Me.textBoxCount.ReadOnly = True
        Me.textBoxCount.Size = New System.Drawing.Size(101, 22)
        Me.textBoxCount.TabIndex = 13
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.comboClock)
        Me.Panel1.Controls.Add(Me.comboChan)
        Me.Panel1.Controls.Add(Me.comboChip)
        Me.Panel1.Controls.Add(Me.textBoxCount)
        Me.Panel1.Controls.Add(Me.labelCounterOverflow)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.LabelClock)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.checkBoxHex)
        Me.Panel1.Controls.Add(Me.BtnReset)
        Me.Panel1.Controls.Add(Me.BtnStop)
        Me.Panel1.Controls.Add(Me.BtnStart)
        Me.Panel1.Enabled = False
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(18, 101)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(406, 127)
        Me.Panel1.TabIndex = 14
        '
        'comboClock
        '
        Me.comboClock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboClock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboClock.FormattingEnabled = True
        Me.comboClock.Items.AddRange(New Object() {"CLK0", "10 MHz", "1 MHz", "100 kHz", "10 kHz", "1 kHz", "OUT (n-1)", "Ext Clk"})
        Me.comboClock.Location = New System.Drawing.Point(71, 65)
        Me.comboClock.Name = "comboClock"
        Me.comboClock.Size = New System.Drawing.Size(197, 24)
        Me.comboClock.TabIndex = 23
        '
        'comboChan
        '
        Me.comboChan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboChan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboChan.FormattingEnabled = True
        Me.comboChan.Items.AddRange(New Object() {"Counter 0", "Counter 1", "Counter 2"})
        Me.comboChan.Location = New System.Drawing.Point(71, 38)
        Me.comboChan.Name = "comboChan"
        Me.comboChan.Size = New System.Drawing.Size(197, 24)
        Me.comboChan.TabIndex = 22
        '
        'comboChip
        '
        Me.comboChip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboChip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboChip.FormattingEnabled = True
        Me.comboChip.Items.AddRange(New Object() {"NONE"})
        Me.comboChip.Location = New System.Drawing.Point(71, 8)
        Me.comboChip.Name = "comboChip"
        Me.comboChip.Size = New System.Drawing.Size(197, 24)
        Me.comboChip.TabIndex = 21
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(335, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(167, 53)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(6, 5)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(233, 54)
        Me.label7.TabIndex = 20
        Me.label7.Text = "Example showing how to implement 32 bit counters using Norrabex Counter Timer car" &
    "ds"
        '
        'comboModel
        '
        Me.comboModel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboModel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModel.Location = New System.Drawing.Point(80, 71)
        Me.comboModel.Name = "comboModel"
        Me.comboModel.Size = New System.Drawing.Size(321, 24)
        Me.comboModel.TabIndex = 23
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.Enabled = False
        Me.btnRegister.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(421, 72)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(75, 23)
        Me.btnRegister.TabIndex = 22
        Me.btnRegister.Text = "Use"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(33, 76)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(35, 16)
        Me.label6.TabIndex = 21
        Me.label6.Text = "Card"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Menu
        Me.Panel2.Controls.Add(Me.label7)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(515, 65)
        Me.Panel2.TabIndex = 24
        '
        'Timer1
        '
        '
        'FormTCCount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 268)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.comboModel)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnQuit)
        Me.Name = "FormTCCount"
        Me.Text = "Counter (32 bit)"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents BtnQuit As System.Windows.Forms.Button
    Friend WithEvents checkBoxHex As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelClock As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ImageList_LED As System.Windows.Forms.ImageList
    Friend WithEvents labelCounterOverflow As System.Windows.Forms.Label
    Friend WithEvents textBoxCount As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents comboClock As System.Windows.Forms.ComboBox
    Private WithEvents comboChan As System.Windows.Forms.ComboBox
    Private WithEvents comboChip As System.Windows.Forms.ComboBox
    Private WithEvents comboModel As System.Windows.Forms.ComboBox
    Private WithEvents btnRegister As System.Windows.Forms.Button
    Private WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class

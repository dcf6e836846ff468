Partial Public Class ExampleLibrary

#Region "Components"
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ischecked10 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked9 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked8 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked7 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked6 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked5 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked4 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked3 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked2 As System.Windows.Forms.CheckBox
    Friend WithEvents ischecked1 As System.Windows.Forms.CheckBox
    Friend WithEvents floatbox10 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox9 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox8 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox7 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox6 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox5 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox4 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox3 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox2 As System.Windows.Forms.TextBox
    Friend WithEvents floatbox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents factorbox As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
#End Region

    Private Sub InitializeComponent()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ischecked10 = New System.Windows.Forms.CheckBox()
        Me.ischecked9 = New System.Windows.Forms.CheckBox()
        Me.ischecked8 = New System.Windows.Forms.CheckBox()
        Me.ischecked7 = New System.Windows.Forms.CheckBox()
        Me.ischecked6 = New System.Windows.Forms.CheckBox()
        Me.ischecked5 = New System.Windows.Forms.CheckBox()
        Me.ischecked4 = New System.Windows.Forms.CheckBox()
        Me.ischecked3 = New System.Windows.Forms.CheckBox()
        Me.ischecked2 = New System.Windows.Forms.CheckBox()
        Me.ischecked1 = New System.Windows.Forms.CheckBox()
        Me.floatbox10 = New System.Windows.Forms.TextBox()
        Me.floatbox9 = New System.Windows.Forms.TextBox()
        Me.floatbox8 = New System.Windows.Forms.TextBox()
        Me.floatbox7 = New System.Windows.Forms.TextBox()
        Me.floatbox6 = New System.Windows.Forms.TextBox()
        Me.floatbox5 = New System.Windows.Forms.TextBox()
        Me.floatbox4 = New System.Windows.Forms.TextBox()
        Me.floatbox3 = New System.Windows.Forms.TextBox()
        Me.floatbox2 = New System.Windows.Forms.TextBox()
        Me.floatbox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.factorbox = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(846, 652)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "PluginNameWillShowHere"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 377)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(238, 25)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "Save Changes"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ischecked10)
        Me.GroupBox2.Controls.Add(Me.ischecked9)
        Me.GroupBox2.Controls.Add(Me.ischecked8)
        Me.GroupBox2.Controls.Add(Me.ischecked7)
        Me.GroupBox2.Controls.Add(Me.ischecked6)
        Me.GroupBox2.Controls.Add(Me.ischecked5)
        Me.GroupBox2.Controls.Add(Me.ischecked4)
        Me.GroupBox2.Controls.Add(Me.ischecked3)
        Me.GroupBox2.Controls.Add(Me.ischecked2)
        Me.GroupBox2.Controls.Add(Me.ischecked1)
        Me.GroupBox2.Controls.Add(Me.floatbox10)
        Me.GroupBox2.Controls.Add(Me.floatbox9)
        Me.GroupBox2.Controls.Add(Me.floatbox8)
        Me.GroupBox2.Controls.Add(Me.floatbox7)
        Me.GroupBox2.Controls.Add(Me.floatbox6)
        Me.GroupBox2.Controls.Add(Me.floatbox5)
        Me.GroupBox2.Controls.Add(Me.floatbox4)
        Me.GroupBox2.Controls.Add(Me.floatbox3)
        Me.GroupBox2.Controls.Add(Me.floatbox2)
        Me.GroupBox2.Controls.Add(Me.floatbox1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(238, 278)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Model Properties"
        '
        'ischecked10
        '
        Me.ischecked10.AutoSize = True
        Me.ischecked10.Location = New System.Drawing.Point(6, 253)
        Me.ischecked10.Name = "ischecked10"
        Me.ischecked10.Size = New System.Drawing.Size(112, 17)
        Me.ischecked10.TabIndex = 29
        Me.ischecked10.Text = "Bounding V (High)"
        Me.ischecked10.UseVisualStyleBackColor = True
        '
        'ischecked9
        '
        Me.ischecked9.AutoSize = True
        Me.ischecked9.Location = New System.Drawing.Point(6, 227)
        Me.ischecked9.Name = "ischecked9"
        Me.ischecked9.Size = New System.Drawing.Size(110, 17)
        Me.ischecked9.TabIndex = 28
        Me.ischecked9.Text = "Bounding V (Low)"
        Me.ischecked9.UseVisualStyleBackColor = True
        '
        'ischecked8
        '
        Me.ischecked8.AutoSize = True
        Me.ischecked8.Location = New System.Drawing.Point(6, 201)
        Me.ischecked8.Name = "ischecked8"
        Me.ischecked8.Size = New System.Drawing.Size(113, 17)
        Me.ischecked8.TabIndex = 27
        Me.ischecked8.Text = "Bounding U (High)"
        Me.ischecked8.UseVisualStyleBackColor = True
        '
        'ischecked7
        '
        Me.ischecked7.AutoSize = True
        Me.ischecked7.Location = New System.Drawing.Point(6, 175)
        Me.ischecked7.Name = "ischecked7"
        Me.ischecked7.Size = New System.Drawing.Size(111, 17)
        Me.ischecked7.TabIndex = 26
        Me.ischecked7.Text = "Bounding U (Low)"
        Me.ischecked7.UseVisualStyleBackColor = True
        '
        'ischecked6
        '
        Me.ischecked6.AutoSize = True
        Me.ischecked6.Checked = True
        Me.ischecked6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ischecked6.Location = New System.Drawing.Point(6, 149)
        Me.ischecked6.Name = "ischecked6"
        Me.ischecked6.Size = New System.Drawing.Size(112, 17)
        Me.ischecked6.TabIndex = 25
        Me.ischecked6.Text = "Bounding Z (High)"
        Me.ischecked6.UseVisualStyleBackColor = True
        '
        'ischecked5
        '
        Me.ischecked5.AutoSize = True
        Me.ischecked5.Checked = True
        Me.ischecked5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ischecked5.Location = New System.Drawing.Point(6, 123)
        Me.ischecked5.Name = "ischecked5"
        Me.ischecked5.Size = New System.Drawing.Size(110, 17)
        Me.ischecked5.TabIndex = 24
        Me.ischecked5.Text = "Bounding Z (Low)"
        Me.ischecked5.UseVisualStyleBackColor = True
        '
        'ischecked4
        '
        Me.ischecked4.AutoSize = True
        Me.ischecked4.Checked = True
        Me.ischecked4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ischecked4.Location = New System.Drawing.Point(6, 97)
        Me.ischecked4.Name = "ischecked4"
        Me.ischecked4.Size = New System.Drawing.Size(112, 17)
        Me.ischecked4.TabIndex = 23
        Me.ischecked4.Text = "Bounding Y (High)"
        Me.ischecked4.UseVisualStyleBackColor = True
        '
        'ischecked3
        '
        Me.ischecked3.AutoSize = True
        Me.ischecked3.Checked = True
        Me.ischecked3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ischecked3.Location = New System.Drawing.Point(6, 71)
        Me.ischecked3.Name = "ischecked3"
        Me.ischecked3.Size = New System.Drawing.Size(110, 17)
        Me.ischecked3.TabIndex = 22
        Me.ischecked3.Text = "Bounding Y (Low)"
        Me.ischecked3.UseVisualStyleBackColor = True
        '
        'ischecked2
        '
        Me.ischecked2.AutoSize = True
        Me.ischecked2.Checked = True
        Me.ischecked2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ischecked2.Location = New System.Drawing.Point(6, 45)
        Me.ischecked2.Name = "ischecked2"
        Me.ischecked2.Size = New System.Drawing.Size(112, 17)
        Me.ischecked2.TabIndex = 21
        Me.ischecked2.Text = "Bounding X (High)"
        Me.ischecked2.UseVisualStyleBackColor = True
        '
        'ischecked1
        '
        Me.ischecked1.AutoSize = True
        Me.ischecked1.Checked = True
        Me.ischecked1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ischecked1.Location = New System.Drawing.Point(6, 19)
        Me.ischecked1.Name = "ischecked1"
        Me.ischecked1.Size = New System.Drawing.Size(110, 17)
        Me.ischecked1.TabIndex = 20
        Me.ischecked1.Text = "Bounding X (Low)"
        Me.ischecked1.UseVisualStyleBackColor = True
        '
        'floatbox10
        '
        Me.floatbox10.Location = New System.Drawing.Point(127, 251)
        Me.floatbox10.Name = "floatbox10"
        Me.floatbox10.Size = New System.Drawing.Size(100, 20)
        Me.floatbox10.TabIndex = 19
        '
        'floatbox9
        '
        Me.floatbox9.Location = New System.Drawing.Point(127, 225)
        Me.floatbox9.Name = "floatbox9"
        Me.floatbox9.Size = New System.Drawing.Size(100, 20)
        Me.floatbox9.TabIndex = 18
        '
        'floatbox8
        '
        Me.floatbox8.Location = New System.Drawing.Point(127, 199)
        Me.floatbox8.Name = "floatbox8"
        Me.floatbox8.Size = New System.Drawing.Size(100, 20)
        Me.floatbox8.TabIndex = 17
        '
        'floatbox7
        '
        Me.floatbox7.Location = New System.Drawing.Point(127, 173)
        Me.floatbox7.Name = "floatbox7"
        Me.floatbox7.Size = New System.Drawing.Size(100, 20)
        Me.floatbox7.TabIndex = 16
        '
        'floatbox6
        '
        Me.floatbox6.Location = New System.Drawing.Point(127, 147)
        Me.floatbox6.Name = "floatbox6"
        Me.floatbox6.Size = New System.Drawing.Size(100, 20)
        Me.floatbox6.TabIndex = 15
        '
        'floatbox5
        '
        Me.floatbox5.Location = New System.Drawing.Point(127, 121)
        Me.floatbox5.Name = "floatbox5"
        Me.floatbox5.Size = New System.Drawing.Size(100, 20)
        Me.floatbox5.TabIndex = 14
        '
        'floatbox4
        '
        Me.floatbox4.Location = New System.Drawing.Point(127, 95)
        Me.floatbox4.Name = "floatbox4"
        Me.floatbox4.Size = New System.Drawing.Size(100, 20)
        Me.floatbox4.TabIndex = 13
        '
        'floatbox3
        '
        Me.floatbox3.Location = New System.Drawing.Point(127, 69)
        Me.floatbox3.Name = "floatbox3"
        Me.floatbox3.Size = New System.Drawing.Size(100, 20)
        Me.floatbox3.TabIndex = 12
        '
        'floatbox2
        '
        Me.floatbox2.Location = New System.Drawing.Point(127, 43)
        Me.floatbox2.Name = "floatbox2"
        Me.floatbox2.Size = New System.Drawing.Size(100, 20)
        Me.floatbox2.TabIndex = 11
        '
        'floatbox1
        '
        Me.floatbox1.Location = New System.Drawing.Point(127, 17)
        Me.floatbox1.Name = "floatbox1"
        Me.floatbox1.Size = New System.Drawing.Size(100, 20)
        Me.floatbox1.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.factorbox)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 290)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(238, 81)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Calculate"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(120, 45)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Divide"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(39, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Multiply"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'factorbox
        '
        Me.factorbox.Location = New System.Drawing.Point(39, 19)
        Me.factorbox.Name = "factorbox"
        Me.factorbox.Size = New System.Drawing.Size(156, 20)
        Me.factorbox.TabIndex = 2
        Me.factorbox.Text = "1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(854, 678)
        Me.TabControl1.TabIndex = 0
        '
        'ExampleLibrary
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "ExampleLibrary"
        Me.Size = New System.Drawing.Size(854, 678)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class SELLEZOFix5PForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFix5PForm))
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(76, 829)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(1, 22)
        Me.ComboBox3.TabIndex = 34
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(55, 829)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(1, 22)
        Me.ComboBox2.TabIndex = 33
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(34, 829)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(1, 22)
        Me.ComboBox1.TabIndex = 32
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button3.Location = New System.Drawing.Point(961, 178)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 22)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Next"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button2.Location = New System.Drawing.Point(961, 127)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 22)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Previous"
        Me.Button2.UseVisualStyleBackColor = True
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.AutoScrollMinSize = New System.Drawing.Size(1, 1)
        Me.TabPage3.BackColor = System.Drawing.Color.Linen
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label85)
        Me.TabPage3.Controls.Add(Me.TextBox37)
        Me.TabPage3.Controls.Add(Me.TextBox38)
        Me.TabPage3.Controls.Add(Me.TextBox40)
        Me.TabPage3.Controls.Add(Me.TextBox41)
        Me.TabPage3.Controls.Add(Me.Label86)
        Me.TabPage3.Controls.Add(Me.Button15)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Controls.Add(Me.Panel8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1276, 909)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "   Capbeam Properties   "
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(230, 131)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(10, 20)
        Me.Label37.TabIndex = 1085
        Me.Label37.Text = "2"
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(217, 107)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(10, 20)
        Me.Label38.TabIndex = 1084
        Me.Label38.Text = "4"
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(56, 133)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(217, 20)
        Me.Label41.TabIndex = 1083
        Me.Label41.Text = "Cross-sectional Area A   ( in    )  :"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(56, 107)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(202, 20)
        Me.Label40.TabIndex = 1082
        Me.Label40.Text = "Moment of Inertia Iyy  ( in    )  :"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label85.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(56, 81)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(184, 20)
        Me.Label85.TabIndex = 1081
        Me.Label85.Text = "Shear Modulus G   ( ksi )  :"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextBox37.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "E", True))
        Me.TextBox37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox37.Location = New System.Drawing.Point(279, 56)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(100, 20)
        Me.TextBox37.TabIndex = 1077
        Me.TextBox38.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "G", True))
        Me.TextBox38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.Location = New System.Drawing.Point(279, 82)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(100, 20)
        Me.TextBox38.TabIndex = 1078
        Me.TextBox40.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Iyy", True))
        Me.TextBox40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.Location = New System.Drawing.Point(279, 108)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(100, 20)
        Me.TextBox40.TabIndex = 1079
        Me.TextBox41.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "A", True))
        Me.TextBox41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.Location = New System.Drawing.Point(279, 134)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(100, 20)
        Me.TextBox41.TabIndex = 1080
        Me.Label86.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(56, 55)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(202, 20)
        Me.Label86.TabIndex = 1076
        Me.Label86.Text = "Elastic Modulus E  ( ksi )  :"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.BackColor = System.Drawing.Color.LightCoral
        Me.Button15.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(410, 55)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(85, 23)
        Me.Button15.TabIndex = 1006
        Me.Button15.Text = " Help"
        Me.Button15.UseVisualStyleBackColor = False
        Me.Button9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button9.Location = New System.Drawing.Point(410, 96)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(85, 22)
        Me.Button9.TabIndex = 44
        Me.Button9.Text = "Previous"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button10.Location = New System.Drawing.Point(410, 134)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(85, 22)
        Me.Button10.TabIndex = 43
        Me.Button10.Text = "Next"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.Location = New System.Drawing.Point(59, 185)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(436, 297)
        Me.Panel8.TabIndex = 47
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.AutoScrollMinSize = New System.Drawing.Size(1, 1)
        Me.TabPage4.BackColor = System.Drawing.Color.Linen
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.TextBox49)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.Label47)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.Button16)
        Me.TabPage4.Controls.Add(Me.InelasticDataGridView)
        Me.TabPage4.Controls.Add(Me.Button8)
        Me.TabPage4.Controls.Add(Me.BindingNavigator2)
        Me.TabPage4.Controls.Add(Me.ComboBox4)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.TextBox44)
        Me.TabPage4.Controls.Add(Me.TextBox43)
        Me.TabPage4.Controls.Add(Me.TextBox45)
        Me.TabPage4.Controls.Add(Me.TextBox47)
        Me.TabPage4.Controls.Add(Me.TextBox48)
        Me.TabPage4.Controls.Add(Me.TextBox42)
        Me.TabPage4.Controls.Add(Me.TextBox46)
        Me.TabPage4.Controls.Add(Me.TextBox68)
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1276, 909)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "   Pile Properties   "
        Me.GroupBox4.Controls.Add(Me.F11TextBox)
        Me.GroupBox4.Controls.Add(Me.F12TextBox)
        Me.GroupBox4.Controls.Add(Me.F10TextBox)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.F9TextBox)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.F8TextBox)
        Me.GroupBox4.Controls.Add(Me.Label82)
        Me.GroupBox4.Controls.Add(Me.Label83)
        Me.GroupBox4.Controls.Add(Me.Label84)
        Me.GroupBox4.Controls.Add(Me.ComboBox8)
        Me.GroupBox4.Controls.Add(Me.Label93)
        Me.GroupBox4.Controls.Add(Me.Label94)
        Me.GroupBox4.Controls.Add(Me.Label100)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(662, 322)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(398, 225)
        Me.GroupBox4.TabIndex = 1112
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Diagonal Bracing"
        Me.F11TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f11", True))
        Me.F11TextBox.Location = New System.Drawing.Point(265, 104)
        Me.F11TextBox.Name = "F11TextBox"
        Me.F11TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F11TextBox.TabIndex = 1116
        Me.InelasticBindingSource.DataMember = "Inelastic"
        Me.InelasticBindingSource.DataSource = Me.AccessDatabase1DataSet
        Me.F12TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f12", True))
        Me.F12TextBox.Location = New System.Drawing.Point(265, 162)
        Me.F12TextBox.Name = "F12TextBox"
        Me.F12TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F12TextBox.TabIndex = 1118
        Me.F10TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f10", True))
        Me.F10TextBox.Location = New System.Drawing.Point(265, 78)
        Me.F10TextBox.Name = "F10TextBox"
        Me.F10TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F10TextBox.TabIndex = 1115
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(199, 50)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(10, 20)
        Me.Label62.TabIndex = 1090
        Me.Label62.Text = "2"
        Me.F9TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f9", True))
        Me.F9TextBox.Location = New System.Drawing.Point(265, 52)
        Me.F9TextBox.Name = "F9TextBox"
        Me.F9TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F9TextBox.TabIndex = 1114
        Me.Label64.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(25, 51)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(214, 20)
        Me.Label64.TabIndex = 1089
        Me.Label64.Text = "Cross-sectional Area A   ( in    )  :"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F8TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f8", True))
        Me.F8TextBox.Location = New System.Drawing.Point(265, 26)
        Me.F8TextBox.Name = "F8TextBox"
        Me.F8TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F8TextBox.TabIndex = 1113
        Me.Label82.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(25, 26)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(167, 20)
        Me.Label82.TabIndex = 1088
        Me.Label82.Text = "Elastic Modulus E  ( ksi )  :"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(25, 185)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(346, 17)
        Me.Label83.TabIndex = 1087
        Me.Label83.Text = "( Please enter ""-1""  if failure ductilities is not considered.) "
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(25, 165)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(226, 17)
        Me.Label84.TabIndex = 1086
        Me.Label84.Text = "Failure Ductilities Due to Elongation :"
        Me.ComboBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f14", True))
        Me.ComboBox8.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Equal-leg  Angle", "Box Tube", "W or HP Shape"})
        Me.ComboBox8.Location = New System.Drawing.Point(265, 131)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(100, 23)
        Me.ComboBox8.TabIndex = 1117
        Me.Label93.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(25, 133)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(145, 20)
        Me.Label93.TabIndex = 1084
        Me.Label93.Text = "Cross Section Shape  :"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label94.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(25, 105)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(167, 20)
        Me.Label94.TabIndex = 1082
        Me.Label94.Text = "Yield Stress Ys   ( ksi )  :"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label100.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(25, 78)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(184, 20)
        Me.Label100.TabIndex = 1076
        Me.Label100.Text = "Radius of gyration R   ( in )  :"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextBox49.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "JG", True))
        Me.TextBox49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.Location = New System.Drawing.Point(531, 235)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(100, 20)
        Me.TextBox49.TabIndex = 678
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(486, 129)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(10, 20)
        Me.Label57.TabIndex = 1105
        Me.Label57.Text = "4"
        Me.Label59.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(301, 131)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(224, 20)
        Me.Label59.TabIndex = 1104
        Me.Label59.Text = "Elastic Moment of Inertia I ( in   )  :"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(301, 105)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(202, 20)
        Me.Label48.TabIndex = 1103
        Me.Label48.Text = "Elastic Modulus E  ( ksi )  :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(475, 233)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(10, 20)
        Me.Label46.TabIndex = 1102
        Me.Label46.Text = "2"
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(301, 235)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(214, 20)
        Me.Label47.TabIndex = 1101
        Me.Label47.Text = "Cross-sectional Area A   ( in    )  :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox3.Controls.Add(Me.Label103)
        Me.GroupBox3.Controls.Add(Me.Label104)
        Me.GroupBox3.Controls.Add(Me.F5TextBox)
        Me.GroupBox3.Controls.Add(Me.F4TextBox)
        Me.GroupBox3.Controls.Add(Me.Label102)
        Me.GroupBox3.Controls.Add(Me.F3TextBox)
        Me.GroupBox3.Controls.Add(Me.Label81)
        Me.GroupBox3.Controls.Add(Me.F2TextBox)
        Me.GroupBox3.Controls.Add(Me.RC1_STRPERIODLabel)
        Me.GroupBox3.Controls.Add(Me.F1TextBox)
        Me.GroupBox3.Controls.Add(Me.ComboBox7)
        Me.GroupBox3.Controls.Add(Me.Label80)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(662, 65)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(398, 225)
        Me.GroupBox3.TabIndex = 1099
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Horizontal Bracing"
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(199, 50)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(10, 20)
        Me.Label103.TabIndex = 1090
        Me.Label103.Text = "2"
        Me.Label104.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(25, 51)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(214, 20)
        Me.Label104.TabIndex = 1089
        Me.Label104.Text = "Cross-sectional Area A   ( in    )  :"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f5", True))
        Me.F5TextBox.Location = New System.Drawing.Point(266, 162)
        Me.F5TextBox.Name = "F5TextBox"
        Me.F5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F5TextBox.TabIndex = 1112
        Me.F4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f4", True))
        Me.F4TextBox.Location = New System.Drawing.Point(266, 104)
        Me.F4TextBox.Name = "F4TextBox"
        Me.F4TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F4TextBox.TabIndex = 1110
        Me.Label102.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(25, 26)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(167, 20)
        Me.Label102.TabIndex = 1088
        Me.Label102.Text = "Elastic Modulus E  ( ksi )  :"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f3", True))
        Me.F3TextBox.Location = New System.Drawing.Point(266, 78)
        Me.F3TextBox.Name = "F3TextBox"
        Me.F3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F3TextBox.TabIndex = 1109
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(25, 185)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(346, 17)
        Me.Label81.TabIndex = 1087
        Me.Label81.Text = "( Please enter ""-1""  if failure ductilities is not considered.) "
        Me.F2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f2", True))
        Me.F2TextBox.Location = New System.Drawing.Point(266, 52)
        Me.F2TextBox.Name = "F2TextBox"
        Me.F2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F2TextBox.TabIndex = 1108
        Me.RC1_STRPERIODLabel.AutoSize = True
        Me.RC1_STRPERIODLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_STRPERIODLabel.Location = New System.Drawing.Point(25, 165)
        Me.RC1_STRPERIODLabel.Name = "RC1_STRPERIODLabel"
        Me.RC1_STRPERIODLabel.Size = New System.Drawing.Size(226, 17)
        Me.RC1_STRPERIODLabel.TabIndex = 1086
        Me.RC1_STRPERIODLabel.Text = "Failure Ductilities Due to Elongation :"
        Me.F1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f1", True))
        Me.F1TextBox.Location = New System.Drawing.Point(266, 26)
        Me.F1TextBox.Name = "F1TextBox"
        Me.F1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F1TextBox.TabIndex = 1107
        Me.ComboBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f7", True))
        Me.ComboBox7.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Equal-leg  Angle", "Box Tube", "W or HP Shape"})
        Me.ComboBox7.Location = New System.Drawing.Point(266, 132)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(100, 23)
        Me.ComboBox7.TabIndex = 1111
        Me.Label80.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(25, 133)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(145, 20)
        Me.Label80.TabIndex = 1084
        Me.Label80.Text = "Cross Section Shape  :"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label56.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(25, 105)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(167, 20)
        Me.Label56.TabIndex = 1082
        Me.Label56.Text = "Yield Stress Ys   ( ksi )  :"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label55.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(25, 78)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(184, 20)
        Me.Label55.TabIndex = 1076
        Me.Label55.Text = "Radius of gyration R   ( in )  :"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label63.Location = New System.Drawing.Point(456, 183)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(17, 19)
        Me.Label63.TabIndex = 1085
        Me.Label63.Text = "q"
        Me.Label61.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(301, 209)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(214, 20)
        Me.Label61.TabIndex = 1083
        Me.Label61.Text = "Axial Yield Load Py       ( kip )   :"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label60.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(301, 183)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(207, 20)
        Me.Label60.TabIndex = 1082
        Me.Label60.Text = "Plastic Rotation Capacity     p  :"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(301, 79)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(207, 20)
        Me.Label45.TabIndex = 1075
        Me.Label45.Text = "Plastic Yield Hardening Ratio  :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(300, 157)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(205, 19)
        Me.Label50.TabIndex = 1081
        Me.Label50.Text = "Plastic Moment  Mp ( kip - in ) :"
        Me.GroupBox2.Controls.Add(Me.Label120)
        Me.GroupBox2.Controls.Add(Me.Label121)
        Me.GroupBox2.Controls.Add(Me.Label119)
        Me.GroupBox2.Controls.Add(Me.Label118)
        Me.GroupBox2.Controls.Add(Me.Label117)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.TextBox51)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.TextBox66)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.TextBox50)
        Me.GroupBox2.Controls.Add(Me.TextBox67)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(351, 322)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(281, 225)
        Me.GroupBox2.TabIndex = 1007
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nominal Moment-Axial Load Interaction A0 - A3"
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Times New Roman", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(246, 167)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(8, 10)
        Me.Label120.TabIndex = 1080
        Me.Label120.Text = "2"
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(193, 169)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(76, 19)
        Me.Label121.TabIndex = 1079
        Me.Label121.Text = "( in / kip  ) "
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(193, 139)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(68, 19)
        Me.Label119.TabIndex = 1078
        Me.Label119.Text = "( in / kip )"
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(193, 109)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(69, 19)
        Me.Label118.TabIndex = 1077
        Me.Label118.Text = "(     in     )"
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(193, 81)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(70, 19)
        Me.Label117.TabIndex = 1076
        Me.Label117.Text = "( kip - in )"
        Me.Button7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Crimson
        Me.Button7.Location = New System.Drawing.Point(41, 35)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(200, 22)
        Me.Button7.TabIndex = 683
        Me.Button7.Text = "Option to Calculate  A0,  A1,  A2,  A3 "
        Me.Button7.UseVisualStyleBackColor = True
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(23, 81)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(43, 19)
        Me.Label51.TabIndex = 623
        Me.Label51.Text = "A0   :"
        Me.TextBox51.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A1", True))
        Me.TextBox51.Location = New System.Drawing.Point(72, 110)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(115, 20)
        Me.TextBox51.TabIndex = 680
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(23, 109)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(43, 19)
        Me.Label52.TabIndex = 625
        Me.Label52.Text = "A1   :"
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(23, 169)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(43, 19)
        Me.Label54.TabIndex = 629
        Me.Label54.Text = "A3   :"
        Me.TextBox66.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A2", True))
        Me.TextBox66.Location = New System.Drawing.Point(72, 140)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(115, 20)
        Me.TextBox66.TabIndex = 681
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(23, 139)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(43, 19)
        Me.Label53.TabIndex = 627
        Me.Label53.Text = "A2   :"
        Me.TextBox50.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A0", True))
        Me.TextBox50.Location = New System.Drawing.Point(72, 80)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(115, 20)
        Me.TextBox50.TabIndex = 679
        Me.TextBox67.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A3", True))
        Me.TextBox67.Location = New System.Drawing.Point(72, 170)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(115, 20)
        Me.TextBox67.TabIndex = 682
        Me.Button16.BackColor = System.Drawing.Color.LightCoral
        Me.Button16.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(1091, 91)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(69, 23)
        Me.Button16.TabIndex = 1006
        Me.Button16.Text = " Help"
        Me.Button16.UseVisualStyleBackColor = False
        Me.InelasticDataGridView.AllowUserToAddRows = False
        Me.InelasticDataGridView.AutoGenerateColumns = False
        Me.InelasticDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89, Me.DataGridViewTextBoxColumn90, Me.DataGridViewTextBoxColumn91, Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100, Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102, Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104, Me.DataGridViewTextBoxColumn105, Me.DataGridViewTextBoxColumn106, Me.DataGridViewTextBoxColumn107, Me.DataGridViewTextBoxColumn108, Me.DataGridViewTextBoxColumn109, Me.DataGridViewTextBoxColumn110, Me.DataGridViewTextBoxColumn111, Me.DataGridViewTextBoxColumn112, Me.DataGridViewTextBoxColumn113, Me.DataGridViewTextBoxColumn114, Me.DataGridViewTextBoxColumn115, Me.DataGridViewTextBoxColumn116, Me.DataGridViewTextBoxColumn117, Me.DataGridViewTextBoxColumn118, Me.DataGridViewTextBoxColumn119, Me.DataGridViewTextBoxColumn120, Me.DataGridViewTextBoxColumn121, Me.DataGridViewTextBoxColumn122, Me.DataGridViewTextBoxColumn123, Me.DataGridViewTextBoxColumn178, Me.DataGridViewTextBoxColumn179, Me.DataGridViewTextBoxColumn180, Me.DataGridViewTextBoxColumn181, Me.DataGridViewTextBoxColumn182, Me.DataGridViewTextBoxColumn183, Me.DataGridViewTextBoxColumn184, Me.DataGridViewTextBoxColumn185, Me.DataGridViewTextBoxColumn186, Me.DataGridViewTextBoxColumn187, Me.DataGridViewTextBoxColumn188, Me.DataGridViewTextBoxColumn189, Me.DataGridViewTextBoxColumn190, Me.DataGridViewTextBoxColumn191, Me.DataGridViewTextBoxColumn192, Me.DataGridViewTextBoxColumn193, Me.DataGridViewTextBoxColumn194, Me.DataGridViewTextBoxColumn195, Me.DataGridViewTextBoxColumn196, Me.DataGridViewTextBoxColumn197, Me.DataGridViewTextBoxColumn198, Me.DataGridViewTextBoxColumn199, Me.DataGridViewTextBoxColumn200, Me.DataGridViewTextBoxColumn201, Me.DataGridViewTextBoxColumn202, Me.DataGridViewTextBoxColumn203, Me.DataGridViewTextBoxColumn204, Me.C, Me.ALFA, Me.ENDI, Me.PTII, Me.HCI, Me.BCI, Me.HBI, Me.BBI, Me.PRESI, Me.ENDJ, Me.PTIJ, Me.HCJ, Me.BCJ, Me.HBJ, Me.BBJ, Me.PRESJ, Me.Value1, Me.Value2, Me.Value3, Me.Value4, Me.Value5})
        Me.InelasticDataGridView.DataSource = Me.InelasticBindingSource
        Me.InelasticDataGridView.Location = New System.Drawing.Point(41, 594)
        Me.InelasticDataGridView.Name = "InelasticDataGridView"
        Me.InelasticDataGridView.Size = New System.Drawing.Size(1019, 220)
        Me.InelasticDataGridView.TabIndex = 1001
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Inelastic_ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Inelastic_ID"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 2
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Project_Name"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Project_Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    End Sub
End Class

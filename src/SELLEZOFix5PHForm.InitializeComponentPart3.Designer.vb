Partial Class SELLEZOFix5PHForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFix5PHForm))
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.Location = New System.Drawing.Point(34, 309)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.BindingNavigator1.Size = New System.Drawing.Size(274, 25)
        Me.BindingNavigator1.TabIndex = 36
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(36, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(76, 829)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(1, 22)
        Me.ComboBox3.TabIndex = 34
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(55, 829)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(1, 22)
        Me.ComboBox2.TabIndex = 33
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(34, 829)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(1, 22)
        Me.ComboBox1.TabIndex = 32
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button3.Location = New System.Drawing.Point(966, 178)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 22)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Next"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button2.Location = New System.Drawing.Point(966, 127)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 22)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Previous"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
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
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(230, 131)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(10, 20)
        Me.Label37.TabIndex = 1085
        Me.Label37.Text = "2"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(217, 107)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(10, 20)
        Me.Label38.TabIndex = 1084
        Me.Label38.Text = "4"
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(56, 133)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(217, 20)
        Me.Label41.TabIndex = 1083
        Me.Label41.Text = "Cross-sectional Area A   ( in    )  :"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(56, 107)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(202, 20)
        Me.Label40.TabIndex = 1082
        Me.Label40.Text = "Moment of Inertia Iyy  ( in    )  :"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(56, 81)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(184, 20)
        Me.Label85.TabIndex = 1081
        Me.Label85.Text = "Shear Modulus G   ( ksi )  :"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox37
        '
        Me.TextBox37.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "E", True))
        Me.TextBox37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox37.Location = New System.Drawing.Point(279, 56)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(100, 20)
        Me.TextBox37.TabIndex = 1077
        '
        'TextBox38
        '
        Me.TextBox38.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "G", True))
        Me.TextBox38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.Location = New System.Drawing.Point(279, 82)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(100, 20)
        Me.TextBox38.TabIndex = 1078
        '
        'TextBox40
        '
        Me.TextBox40.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Iyy", True))
        Me.TextBox40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.Location = New System.Drawing.Point(279, 108)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(100, 20)
        Me.TextBox40.TabIndex = 1079
        '
        'TextBox41
        '
        Me.TextBox41.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "A", True))
        Me.TextBox41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.Location = New System.Drawing.Point(279, 134)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(100, 20)
        Me.TextBox41.TabIndex = 1080
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(56, 55)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(202, 20)
        Me.Label86.TabIndex = 1076
        Me.Label86.Text = "Elastic Modulus E  ( ksi )  :"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.LightCoral
        Me.Button15.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(410, 55)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(85, 23)
        Me.Button15.TabIndex = 1006
        Me.Button15.Text = " Help"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button9.Location = New System.Drawing.Point(410, 96)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(85, 22)
        Me.Button9.TabIndex = 44
        Me.Button9.Text = "Previous"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button10.Location = New System.Drawing.Point(410, 134)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(85, 22)
        Me.Button10.TabIndex = 43
        Me.Button10.Text = "Next"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.Location = New System.Drawing.Point(59, 185)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(436, 297)
        Me.Panel8.TabIndex = 47
        '
        'TabPage4
        '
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
        '
        'GroupBox4
        '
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
        '
        'F11TextBox
        '
        Me.F11TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f11", True))
        Me.F11TextBox.Location = New System.Drawing.Point(265, 104)
        Me.F11TextBox.Name = "F11TextBox"
        Me.F11TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F11TextBox.TabIndex = 1116
        '
        'InelasticBindingSource
        '
        Me.InelasticBindingSource.DataMember = "Inelastic"
        Me.InelasticBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'F12TextBox
        '
        Me.F12TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f12", True))
        Me.F12TextBox.Location = New System.Drawing.Point(265, 162)
        Me.F12TextBox.Name = "F12TextBox"
        Me.F12TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F12TextBox.TabIndex = 1118
        '
        'F10TextBox
        '
        Me.F10TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f10", True))
        Me.F10TextBox.Location = New System.Drawing.Point(265, 78)
        Me.F10TextBox.Name = "F10TextBox"
        Me.F10TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F10TextBox.TabIndex = 1115
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(199, 50)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(10, 20)
        Me.Label62.TabIndex = 1090
        Me.Label62.Text = "2"
        '
        'F9TextBox
        '
        Me.F9TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f9", True))
        Me.F9TextBox.Location = New System.Drawing.Point(265, 52)
        Me.F9TextBox.Name = "F9TextBox"
        Me.F9TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F9TextBox.TabIndex = 1114
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(25, 51)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(214, 20)
        Me.Label64.TabIndex = 1089
        Me.Label64.Text = "Cross-sectional Area A   ( in    )  :"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F8TextBox
        '
        Me.F8TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f8", True))
        Me.F8TextBox.Location = New System.Drawing.Point(265, 26)
        Me.F8TextBox.Name = "F8TextBox"
        Me.F8TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F8TextBox.TabIndex = 1113
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(25, 26)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(167, 20)
        Me.Label82.TabIndex = 1088
        Me.Label82.Text = "Elastic Modulus E  ( ksi )  :"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(25, 185)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(346, 17)
        Me.Label83.TabIndex = 1087
        Me.Label83.Text = "( Please enter ""-1""  if failure ductilities is not considered.) "
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(25, 165)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(226, 17)
        Me.Label84.TabIndex = 1086
        Me.Label84.Text = "Failure Ductilities Due to Elongation :"
        '
        'ComboBox8
        '
        Me.ComboBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f14", True))
        Me.ComboBox8.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Equal-leg  Angle", "Box Tube", "W or HP Shape"})
        Me.ComboBox8.Location = New System.Drawing.Point(265, 131)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(100, 23)
        Me.ComboBox8.TabIndex = 1117
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(25, 133)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(145, 20)
        Me.Label93.TabIndex = 1084
        Me.Label93.Text = "Cross Section Shape  :"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(25, 105)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(167, 20)
        Me.Label94.TabIndex = 1082
        Me.Label94.Text = "Yield Stress Ys   ( ksi )  :"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(25, 78)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(184, 20)
        Me.Label100.TabIndex = 1076
        Me.Label100.Text = "Radius of gyration R   ( in )  :"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox49
        '
        Me.TextBox49.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "JG", True))
        Me.TextBox49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.Location = New System.Drawing.Point(531, 235)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(100, 20)
        Me.TextBox49.TabIndex = 678
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(486, 129)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(10, 20)
        Me.Label57.TabIndex = 1105
        Me.Label57.Text = "4"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(301, 131)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(224, 20)
        Me.Label59.TabIndex = 1104
        Me.Label59.Text = "Elastic Moment of Inertia I ( in   )  :"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(301, 105)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(202, 20)
        Me.Label48.TabIndex = 1103
        Me.Label48.Text = "Elastic Modulus E  ( ksi )  :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(475, 233)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(10, 20)
        Me.Label46.TabIndex = 1102
        Me.Label46.Text = "2"
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(301, 235)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(214, 20)
        Me.Label47.TabIndex = 1101
        Me.Label47.Text = "Cross-sectional Area A   ( in    )  :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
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
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(662, 65)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(398, 225)
        Me.GroupBox3.TabIndex = 1099
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Horizontal Bracing"
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(199, 50)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(10, 20)
        Me.Label103.TabIndex = 1090
        Me.Label103.Text = "2"
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(25, 51)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(214, 20)
        Me.Label104.TabIndex = 1089
        Me.Label104.Text = "Cross-sectional Area A   ( in    )  :"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F5TextBox
        '
        Me.F5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f5", True))
        Me.F5TextBox.Location = New System.Drawing.Point(266, 162)
        Me.F5TextBox.Name = "F5TextBox"
        Me.F5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F5TextBox.TabIndex = 1112
        '
        'F4TextBox
        '
        Me.F4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f4", True))
        Me.F4TextBox.Location = New System.Drawing.Point(266, 104)
        Me.F4TextBox.Name = "F4TextBox"
        Me.F4TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F4TextBox.TabIndex = 1110
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(25, 26)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(167, 20)
        Me.Label102.TabIndex = 1088
        Me.Label102.Text = "Elastic Modulus E  ( ksi )  :"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F3TextBox
        '
        Me.F3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f3", True))
        Me.F3TextBox.Location = New System.Drawing.Point(266, 78)
        Me.F3TextBox.Name = "F3TextBox"
        Me.F3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F3TextBox.TabIndex = 1109
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(25, 185)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(346, 17)
        Me.Label81.TabIndex = 1087
        Me.Label81.Text = "( Please enter ""-1""  if failure ductilities is not considered.) "
        '
        'F2TextBox
        '
        Me.F2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f2", True))
        Me.F2TextBox.Location = New System.Drawing.Point(266, 52)
        Me.F2TextBox.Name = "F2TextBox"
        Me.F2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F2TextBox.TabIndex = 1108
        '
        'RC1_STRPERIODLabel
        '
        Me.RC1_STRPERIODLabel.AutoSize = True
        Me.RC1_STRPERIODLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_STRPERIODLabel.Location = New System.Drawing.Point(25, 165)
        Me.RC1_STRPERIODLabel.Name = "RC1_STRPERIODLabel"
        Me.RC1_STRPERIODLabel.Size = New System.Drawing.Size(226, 17)
        Me.RC1_STRPERIODLabel.TabIndex = 1086
        Me.RC1_STRPERIODLabel.Text = "Failure Ductilities Due to Elongation :"
        '
        'F1TextBox
        '
        Me.F1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f1", True))
        Me.F1TextBox.Location = New System.Drawing.Point(266, 26)
        Me.F1TextBox.Name = "F1TextBox"
        Me.F1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.F1TextBox.TabIndex = 1107
        '
        'ComboBox7
        '
        Me.ComboBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f7", True))
        Me.ComboBox7.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Equal-leg  Angle", "Box Tube", "W or HP Shape"})
        Me.ComboBox7.Location = New System.Drawing.Point(266, 132)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(100, 23)
        Me.ComboBox7.TabIndex = 1111
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(25, 133)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(145, 20)
        Me.Label80.TabIndex = 1084
        Me.Label80.Text = "Cross Section Shape  :"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(25, 105)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(167, 20)
        Me.Label56.TabIndex = 1082
        Me.Label56.Text = "Yield Stress Ys   ( ksi )  :"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(25, 78)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(184, 20)
        Me.Label55.TabIndex = 1076
        Me.Label55.Text = "Radius of gyration R   ( in )  :"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label63.Location = New System.Drawing.Point(456, 183)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(17, 19)
        Me.Label63.TabIndex = 1085
        Me.Label63.Text = "q"
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(301, 209)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(214, 20)
        Me.Label61.TabIndex = 1083
        Me.Label61.Text = "Axial Yield Load Py       ( kip )   :"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(301, 183)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(207, 20)
        Me.Label60.TabIndex = 1082
        Me.Label60.Text = "Plastic Rotation Capacity     p  :"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(301, 79)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(207, 20)
        Me.Label45.TabIndex = 1075
        Me.Label45.Text = "Plastic Yield Hardening Ratio  :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(300, 157)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(205, 19)
        Me.Label50.TabIndex = 1081
        Me.Label50.Text = "Plastic Moment  Mp ( kip - in ) :"
        '
        'GroupBox2
        '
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
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Times New Roman", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(246, 167)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(8, 10)
        Me.Label120.TabIndex = 1080
        Me.Label120.Text = "2"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(193, 169)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(76, 19)
        Me.Label121.TabIndex = 1079
        Me.Label121.Text = "( in / kip  ) "
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(193, 139)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(68, 19)
        Me.Label119.TabIndex = 1078
        Me.Label119.Text = "( in / kip )"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(193, 109)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(69, 19)
        Me.Label118.TabIndex = 1077
        Me.Label118.Text = "(     in     )"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(193, 81)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(70, 19)
        Me.Label117.TabIndex = 1076
        Me.Label117.Text = "( kip - in )"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Crimson
        Me.Button7.Location = New System.Drawing.Point(41, 35)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(200, 22)
        Me.Button7.TabIndex = 683
        Me.Button7.Text = "Option to Calculate  A0,  A1,  A2,  A3 "
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(23, 81)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(43, 19)
        Me.Label51.TabIndex = 623
        Me.Label51.Text = "A0   :"
        '
        'TextBox51
        '
        Me.TextBox51.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A1", True))
        Me.TextBox51.Location = New System.Drawing.Point(72, 110)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(115, 20)
        Me.TextBox51.TabIndex = 680
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(23, 109)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(43, 19)
        Me.Label52.TabIndex = 625
        Me.Label52.Text = "A1   :"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(23, 169)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(43, 19)
        Me.Label54.TabIndex = 629
        Me.Label54.Text = "A3   :"
        '
        'TextBox66
        '
        Me.TextBox66.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A2", True))
        Me.TextBox66.Location = New System.Drawing.Point(72, 140)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(115, 20)
        Me.TextBox66.TabIndex = 681
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(23, 139)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(43, 19)
        Me.Label53.TabIndex = 627
        Me.Label53.Text = "A2   :"
        '
        'TextBox50
        '
        Me.TextBox50.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A0", True))
        Me.TextBox50.Location = New System.Drawing.Point(72, 80)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(115, 20)
        Me.TextBox50.TabIndex = 679
        '
        'TextBox67
        '
        Me.TextBox67.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A3", True))
        Me.TextBox67.Location = New System.Drawing.Point(72, 170)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(115, 20)
        Me.TextBox67.TabIndex = 682
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.LightCoral
        Me.Button16.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(1091, 91)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(69, 23)
        Me.Button16.TabIndex = 1006
        Me.Button16.Text = " Help"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'InelasticDataGridView
        '
        Me.InelasticDataGridView.AllowUserToAddRows = False
        Me.InelasticDataGridView.AutoGenerateColumns = False
    End Sub

End Class

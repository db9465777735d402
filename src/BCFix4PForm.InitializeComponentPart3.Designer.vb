Partial Class BCFix4PForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BCFix4PForm))
        Label85.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.Location = New System.Drawing.Point(56, 81)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(184, 20)
        Label85.TabIndex = 1081
        Label85.Text = "Shear Modulus G   ( ksi )  :"
        Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TextBox37.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "E", True))
        TextBox37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox37.Location = New System.Drawing.Point(279, 56)
        TextBox37.Name = "TextBox37"
        TextBox37.Size = New System.Drawing.Size(100, 20)
        TextBox37.TabIndex = 1077
        TextBox38.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "G", True))
        TextBox38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox38.Location = New System.Drawing.Point(279, 82)
        TextBox38.Name = "TextBox38"
        TextBox38.Size = New System.Drawing.Size(100, 20)
        TextBox38.TabIndex = 1078
        TextBox40.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Iyy", True))
        TextBox40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox40.Location = New System.Drawing.Point(279, 108)
        TextBox40.Name = "TextBox40"
        TextBox40.Size = New System.Drawing.Size(100, 20)
        TextBox40.TabIndex = 1079
        TextBox41.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "A", True))
        TextBox41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox41.Location = New System.Drawing.Point(279, 134)
        TextBox41.Name = "TextBox41"
        TextBox41.Size = New System.Drawing.Size(100, 20)
        TextBox41.TabIndex = 1080
        Label86.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.Location = New System.Drawing.Point(56, 55)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(202, 20)
        Label86.TabIndex = 1076
        Label86.Text = "Elastic Modulus E  ( ksi )  :"
        Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button15.BackColor = System.Drawing.Color.LightCoral
        Button15.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Button15.ForeColor = System.Drawing.Color.Black
        Button15.Location = New System.Drawing.Point(410, 55)
        Button15.Name = "Button15"
        Button15.Size = New System.Drawing.Size(85, 23)
        Button15.TabIndex = 1006
        Button15.Text = " Help"
        Button15.UseVisualStyleBackColor = False
        Button9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Button9.Location = New System.Drawing.Point(410, 96)
        Button9.Name = "Button9"
        Button9.Size = New System.Drawing.Size(85, 22)
        Button9.TabIndex = 44
        Button9.Text = "Previous"
        Button9.UseVisualStyleBackColor = True
        Button10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Button10.Location = New System.Drawing.Point(410, 134)
        Button10.Name = "Button10"
        Button10.Size = New System.Drawing.Size(85, 22)
        Button10.TabIndex = 43
        Button10.Text = "Next"
        Button10.UseVisualStyleBackColor = True
        Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Panel8.Location = New System.Drawing.Point(59, 185)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(436, 297)
        Panel8.TabIndex = 47
        '
        'TabPage4
        '
        TabPage4.AutoScroll = True
        TabPage4.AutoScrollMinSize = New System.Drawing.Size(1, 1)
        TabPage4.BackColor = System.Drawing.Color.Linen
        TabPage4.Controls.Add(GroupBox4)
        TabPage4.Controls.Add(TextBox49)
        TabPage4.Controls.Add(Label57)
        TabPage4.Controls.Add(Label59)
        TabPage4.Controls.Add(Label48)
        TabPage4.Controls.Add(Label46)
        TabPage4.Controls.Add(Label47)
        TabPage4.Controls.Add(GroupBox3)
        TabPage4.Controls.Add(Label63)
        TabPage4.Controls.Add(Label61)
        TabPage4.Controls.Add(Label60)
        TabPage4.Controls.Add(Label45)
        TabPage4.Controls.Add(Label50)
        TabPage4.Controls.Add(GroupBox2)
        TabPage4.Controls.Add(Button16)
        TabPage4.Controls.Add(InelasticDataGridView)
        TabPage4.Controls.Add(Button8)
        TabPage4.Controls.Add(BindingNavigator2)
        TabPage4.Controls.Add(ComboBox4)
        TabPage4.Controls.Add(Label58)
        TabPage4.Controls.Add(TextBox44)
        TabPage4.Controls.Add(TextBox43)
        TabPage4.Controls.Add(TextBox45)
        TabPage4.Controls.Add(TextBox47)
        TabPage4.Controls.Add(TextBox48)
        TabPage4.Controls.Add(TextBox42)
        TabPage4.Controls.Add(TextBox46)
        TabPage4.Controls.Add(TextBox68)
        TabPage4.Controls.Add(Panel5)
        TabPage4.Controls.Add(Panel4)
        TabPage4.Location = New System.Drawing.Point(4, 23)
        TabPage4.Name = "TabPage4"
        TabPage4.Padding = New System.Windows.Forms.Padding(3)
        TabPage4.Size = New System.Drawing.Size(1276, 909)
        TabPage4.TabIndex = 3
        TabPage4.Text = "   Pile Properties   "
        '
        'GroupBox4
        '
        GroupBox4.Controls.Add(F11TextBox)
        GroupBox4.Controls.Add(F12TextBox)
        GroupBox4.Controls.Add(F10TextBox)
        GroupBox4.Controls.Add(Label62)
        GroupBox4.Controls.Add(F9TextBox)
        GroupBox4.Controls.Add(Label64)
        GroupBox4.Controls.Add(F8TextBox)
        GroupBox4.Controls.Add(Label82)
        GroupBox4.Controls.Add(Label83)
        GroupBox4.Controls.Add(Label84)
        GroupBox4.Controls.Add(ComboBox8)
        GroupBox4.Controls.Add(Label93)
        GroupBox4.Controls.Add(Label94)
        GroupBox4.Controls.Add(Label100)
        GroupBox4.Enabled = False
        GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox4.Location = New System.Drawing.Point(662, 322)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(398, 225)
        GroupBox4.TabIndex = 1112
        GroupBox4.TabStop = False
        GroupBox4.Text = "Diagonal Bracing"
        '
        'F11TextBox
        '
        F11TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f11", True))
        F11TextBox.Location = New System.Drawing.Point(265, 104)
        F11TextBox.Name = "F11TextBox"
        F11TextBox.Size = New System.Drawing.Size(100, 20)
        F11TextBox.TabIndex = 1116
        '
        'InelasticBindingSource
        '
        Me.InelasticBindingSource.DataMember = "Inelastic"
        Me.InelasticBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'F12TextBox
        '
        F12TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f12", True))
        F12TextBox.Location = New System.Drawing.Point(265, 162)
        F12TextBox.Name = "F12TextBox"
        F12TextBox.Size = New System.Drawing.Size(100, 20)
        F12TextBox.TabIndex = 1118
        '
        'F10TextBox
        '
        F10TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f10", True))
        F10TextBox.Location = New System.Drawing.Point(265, 78)
        F10TextBox.Name = "F10TextBox"
        F10TextBox.Size = New System.Drawing.Size(100, 20)
        F10TextBox.TabIndex = 1115
        '
        'Label62
        '
        Label62.BackColor = System.Drawing.Color.Transparent
        Label62.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.Color.Black
        Label62.Location = New System.Drawing.Point(199, 50)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(10, 20)
        Label62.TabIndex = 1090
        Label62.Text = "2"
        '
        'F9TextBox
        '
        F9TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f9", True))
        F9TextBox.Location = New System.Drawing.Point(265, 52)
        F9TextBox.Name = "F9TextBox"
        F9TextBox.Size = New System.Drawing.Size(100, 20)
        F9TextBox.TabIndex = 1114
        '
        'Label64
        '
        Label64.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.Location = New System.Drawing.Point(25, 51)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(214, 20)
        Label64.TabIndex = 1089
        Label64.Text = "Cross-sectional Area A   ( in    )  :"
        Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F8TextBox
        '
        F8TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f8", True))
        F8TextBox.Location = New System.Drawing.Point(265, 26)
        F8TextBox.Name = "F8TextBox"
        F8TextBox.Size = New System.Drawing.Size(100, 20)
        F8TextBox.TabIndex = 1113
        '
        'Label82
        '
        Label82.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.Location = New System.Drawing.Point(25, 26)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(167, 20)
        Label82.TabIndex = 1088
        Label82.Text = "Elastic Modulus E  ( ksi )  :"
        Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Label83.AutoSize = True
        Label83.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.Location = New System.Drawing.Point(25, 185)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(346, 17)
        Label83.TabIndex = 1087
        Label83.Text = "( Please enter ""-1""  if failure ductilities is not considered.) "
        '
        'Label84
        '
        Label84.AutoSize = True
        Label84.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.Location = New System.Drawing.Point(25, 165)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(226, 17)
        Label84.TabIndex = 1086
        Label84.Text = "Failure Ductilities Due to Elongation :"
        '
        'ComboBox8
        '
        ComboBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f14", True))
        ComboBox8.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox8.FormattingEnabled = True
        ComboBox8.Items.AddRange(New Object() {"Equal-leg  Angle", "Box Tube", "W or HP Shape"})
        ComboBox8.Location = New System.Drawing.Point(265, 131)
        ComboBox8.Name = "ComboBox8"
        ComboBox8.Size = New System.Drawing.Size(100, 23)
        ComboBox8.TabIndex = 1117
        '
        'Label93
        '
        Label93.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label93.Location = New System.Drawing.Point(25, 133)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(145, 20)
        Label93.TabIndex = 1084
        Label93.Text = "Cross Section Shape  :"
        Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Label94.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label94.Location = New System.Drawing.Point(25, 105)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(167, 20)
        Label94.TabIndex = 1082
        Label94.Text = "Yield Stress Ys   ( ksi )  :"
        Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Label100.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label100.Location = New System.Drawing.Point(25, 78)
        Label100.Name = "Label100"
        Label100.Size = New System.Drawing.Size(184, 20)
        Label100.TabIndex = 1076
        Label100.Text = "Radius of gyration R   ( in )  :"
        Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox49
        '
        TextBox49.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "JG", True))
        TextBox49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox49.Location = New System.Drawing.Point(531, 235)
        TextBox49.Name = "TextBox49"
        TextBox49.Size = New System.Drawing.Size(100, 20)
        TextBox49.TabIndex = 678
        '
        'Label57
        '
        Label57.BackColor = System.Drawing.Color.Transparent
        Label57.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.ForeColor = System.Drawing.Color.Black
        Label57.Location = New System.Drawing.Point(486, 129)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(10, 20)
        Label57.TabIndex = 1105
        Label57.Text = "4"
        '
        'Label59
        '
        Label59.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.Location = New System.Drawing.Point(301, 131)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(224, 20)
        Label59.TabIndex = 1104
        Label59.Text = "Elastic Moment of Inertia I ( in   )  :"
        Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Label48.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New System.Drawing.Point(301, 105)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(202, 20)
        Label48.TabIndex = 1103
        Label48.Text = "Elastic Modulus E  ( ksi )  :"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Label46.BackColor = System.Drawing.Color.Transparent
        Label46.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.Black
        Label46.Location = New System.Drawing.Point(475, 233)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(10, 20)
        Label46.TabIndex = 1102
        Label46.Text = "2"
        '
        'Label47
        '
        Label47.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.Location = New System.Drawing.Point(301, 235)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(214, 20)
        Label47.TabIndex = 1101
        Label47.Text = "Cross-sectional Area A   ( in    )  :"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Label103)
        GroupBox3.Controls.Add(Label104)
        GroupBox3.Controls.Add(F5TextBox)
        GroupBox3.Controls.Add(F4TextBox)
        GroupBox3.Controls.Add(Label102)
        GroupBox3.Controls.Add(F3TextBox)
        GroupBox3.Controls.Add(Label81)
        GroupBox3.Controls.Add(F2TextBox)
        GroupBox3.Controls.Add(RC1_STRPERIODLabel)
        GroupBox3.Controls.Add(F1TextBox)
        GroupBox3.Controls.Add(ComboBox7)
        GroupBox3.Controls.Add(Label80)
        GroupBox3.Controls.Add(Label56)
        GroupBox3.Controls.Add(Label55)
        GroupBox3.Enabled = False
        GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.Location = New System.Drawing.Point(662, 65)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(398, 225)
        GroupBox3.TabIndex = 1099
        GroupBox3.TabStop = False
        GroupBox3.Text = "Horizontal Bracing"
        '
        'Label103
        '
        Label103.BackColor = System.Drawing.Color.Transparent
        Label103.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label103.ForeColor = System.Drawing.Color.Black
        Label103.Location = New System.Drawing.Point(199, 50)
        Label103.Name = "Label103"
        Label103.Size = New System.Drawing.Size(10, 20)
        Label103.TabIndex = 1090
        Label103.Text = "2"
        '
        'Label104
        '
        Label104.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label104.Location = New System.Drawing.Point(25, 51)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(214, 20)
        Label104.TabIndex = 1089
        Label104.Text = "Cross-sectional Area A   ( in    )  :"
        Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F5TextBox
        '
        F5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f5", True))
        F5TextBox.Location = New System.Drawing.Point(266, 162)
        F5TextBox.Name = "F5TextBox"
        F5TextBox.Size = New System.Drawing.Size(100, 20)
        F5TextBox.TabIndex = 1112
        '
        'F4TextBox
        '
        F4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f4", True))
        F4TextBox.Location = New System.Drawing.Point(266, 104)
        F4TextBox.Name = "F4TextBox"
        F4TextBox.Size = New System.Drawing.Size(100, 20)
        F4TextBox.TabIndex = 1110
        '
        'Label102
        '
        Label102.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label102.Location = New System.Drawing.Point(25, 26)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(167, 20)
        Label102.TabIndex = 1088
        Label102.Text = "Elastic Modulus E  ( ksi )  :"
        Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F3TextBox
        '
        F3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f3", True))
        F3TextBox.Location = New System.Drawing.Point(266, 78)
        F3TextBox.Name = "F3TextBox"
        F3TextBox.Size = New System.Drawing.Size(100, 20)
        F3TextBox.TabIndex = 1109
        '
        'Label81
        '
        Label81.AutoSize = True
        Label81.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.Location = New System.Drawing.Point(25, 185)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(346, 17)
        Label81.TabIndex = 1087
        Label81.Text = "( Please enter ""-1""  if failure ductilities is not considered.) "
        '
        'F2TextBox
        '
        F2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f2", True))
        F2TextBox.Location = New System.Drawing.Point(266, 52)
        F2TextBox.Name = "F2TextBox"
        F2TextBox.Size = New System.Drawing.Size(100, 20)
        F2TextBox.TabIndex = 1108
        '
        'RC1_STRPERIODLabel
        '
        RC1_STRPERIODLabel.AutoSize = True
        RC1_STRPERIODLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RC1_STRPERIODLabel.Location = New System.Drawing.Point(25, 165)
        RC1_STRPERIODLabel.Name = "RC1_STRPERIODLabel"
        RC1_STRPERIODLabel.Size = New System.Drawing.Size(226, 17)
        RC1_STRPERIODLabel.TabIndex = 1086
        RC1_STRPERIODLabel.Text = "Failure Ductilities Due to Elongation :"
        '
        'F1TextBox
        '
        F1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f1", True))
        F1TextBox.Location = New System.Drawing.Point(266, 26)
        F1TextBox.Name = "F1TextBox"
        F1TextBox.Size = New System.Drawing.Size(100, 20)
        F1TextBox.TabIndex = 1107
        '
        'ComboBox7
        '
        ComboBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f7", True))
        ComboBox7.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox7.FormattingEnabled = True
        ComboBox7.Items.AddRange(New Object() {"Equal-leg  Angle", "Box Tube", "W or HP Shape"})
        ComboBox7.Location = New System.Drawing.Point(266, 132)
        ComboBox7.Name = "ComboBox7"
        ComboBox7.Size = New System.Drawing.Size(100, 23)
        ComboBox7.TabIndex = 1111
        '
        'Label80
        '
        Label80.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.Location = New System.Drawing.Point(25, 133)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(145, 20)
        Label80.TabIndex = 1084
        Label80.Text = "Cross Section Shape  :"
        Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Label56.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.Location = New System.Drawing.Point(25, 105)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(167, 20)
        Label56.TabIndex = 1082
        Label56.Text = "Yield Stress Ys   ( ksi )  :"
        Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Label55.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.Location = New System.Drawing.Point(25, 78)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(184, 20)
        Label55.TabIndex = 1076
        Label55.Text = "Radius of gyration R   ( in )  :"
        Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Label63.Location = New System.Drawing.Point(456, 183)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(17, 19)
        Label63.TabIndex = 1085
        Label63.Text = "q"
        '
        'Label61
        '
        Label61.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.Location = New System.Drawing.Point(301, 209)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(214, 20)
        Label61.TabIndex = 1083
        Label61.Text = "Axial Yield Load Py       ( kip )   :"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Label60.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.Location = New System.Drawing.Point(301, 183)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(207, 20)
        Label60.TabIndex = 1082
        Label60.Text = "Plastic Rotation Capacity     p  :"
        Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Label45.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.Location = New System.Drawing.Point(301, 79)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(207, 20)
        Label45.TabIndex = 1075
        Label45.Text = "Plastic Yield Hardening Ratio  :"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Label50.AutoSize = True
        Label50.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.Location = New System.Drawing.Point(300, 157)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(205, 19)
        Label50.TabIndex = 1081
        Label50.Text = "Plastic Moment  Mp ( kip - in ) :"
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(Label120)
        GroupBox2.Controls.Add(Label121)
        GroupBox2.Controls.Add(Label119)
        GroupBox2.Controls.Add(Label118)
        GroupBox2.Controls.Add(Label117)
        GroupBox2.Controls.Add(Button7)
        GroupBox2.Controls.Add(Label51)
        GroupBox2.Controls.Add(TextBox51)
        GroupBox2.Controls.Add(Label52)
        GroupBox2.Controls.Add(Label54)
        GroupBox2.Controls.Add(TextBox66)
        GroupBox2.Controls.Add(Label53)
        GroupBox2.Controls.Add(TextBox50)
        GroupBox2.Controls.Add(TextBox67)
        GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox2.Location = New System.Drawing.Point(351, 322)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(281, 225)
        GroupBox2.TabIndex = 1007
        GroupBox2.TabStop = False
        GroupBox2.Text = "Nominal Moment-Axial Load Interaction A0 - A3"
        '
        'Label120
        '
        Label120.BackColor = System.Drawing.Color.Transparent
        Label120.Font = New System.Drawing.Font("Times New Roman", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label120.ForeColor = System.Drawing.Color.Black
        Label120.Location = New System.Drawing.Point(246, 167)
        Label120.Name = "Label120"
        Label120.Size = New System.Drawing.Size(8, 10)
        Label120.TabIndex = 1080
        Label120.Text = "2"
        '
        'Label121
        '
        Label121.AutoSize = True
        Label121.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label121.Location = New System.Drawing.Point(193, 169)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(76, 19)
        Label121.TabIndex = 1079
        Label121.Text = "( in / kip  ) "
        '
        'Label119
        '
        Label119.AutoSize = True
        Label119.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label119.Location = New System.Drawing.Point(193, 139)
        Label119.Name = "Label119"
        Label119.Size = New System.Drawing.Size(68, 19)
        Label119.TabIndex = 1078
        Label119.Text = "( in / kip )"
        '
        'Label118
        '
        Label118.AutoSize = True
        Label118.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label118.Location = New System.Drawing.Point(193, 109)
        Label118.Name = "Label118"
        Label118.Size = New System.Drawing.Size(69, 19)
        Label118.TabIndex = 1077
        Label118.Text = "(     in     )"
        '
        'Label117
        '
        Label117.AutoSize = True
        Label117.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label117.Location = New System.Drawing.Point(193, 81)
        Label117.Name = "Label117"
        Label117.Size = New System.Drawing.Size(70, 19)
        Label117.TabIndex = 1076
        Label117.Text = "( kip - in )"
        '
        'Button7
        '
        Button7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button7.ForeColor = System.Drawing.Color.Crimson
        Button7.Location = New System.Drawing.Point(41, 35)
        Button7.Name = "Button7"
        Button7.Size = New System.Drawing.Size(200, 22)
        Button7.TabIndex = 683
        Button7.Text = "Option to Calculate  A0,  A1,  A2,  A3 "
        Button7.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Label51.AutoSize = True
        Label51.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.Location = New System.Drawing.Point(23, 81)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(43, 19)
        Label51.TabIndex = 623
        Label51.Text = "A0   :"
        '
        'TextBox51
        '
        TextBox51.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A1", True))
        TextBox51.Location = New System.Drawing.Point(72, 110)
        TextBox51.Name = "TextBox51"
        TextBox51.Size = New System.Drawing.Size(115, 20)
        TextBox51.TabIndex = 680
        '
        'Label52
        '
        Label52.AutoSize = True
        Label52.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.Location = New System.Drawing.Point(23, 109)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(43, 19)
        Label52.TabIndex = 625
        Label52.Text = "A1   :"
        '
        'Label54
        '
        Label54.AutoSize = True
        Label54.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.Location = New System.Drawing.Point(23, 169)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(43, 19)
        Label54.TabIndex = 629
        Label54.Text = "A3   :"
        '
        'TextBox66
        '
        TextBox66.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A2", True))
        TextBox66.Location = New System.Drawing.Point(72, 140)
        TextBox66.Name = "TextBox66"
        TextBox66.Size = New System.Drawing.Size(115, 20)
        TextBox66.TabIndex = 681
        '
        'Label53
        '
        Label53.AutoSize = True
        Label53.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.Location = New System.Drawing.Point(23, 139)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(43, 19)
        Label53.TabIndex = 627
        Label53.Text = "A2   :"
        '
        'TextBox50
        '
        TextBox50.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A0", True))
        TextBox50.Location = New System.Drawing.Point(72, 80)
        TextBox50.Name = "TextBox50"
        TextBox50.Size = New System.Drawing.Size(115, 20)
        TextBox50.TabIndex = 679
        '
        'TextBox67
        '
        TextBox67.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A3", True))
        TextBox67.Location = New System.Drawing.Point(72, 170)
        TextBox67.Name = "TextBox67"
        TextBox67.Size = New System.Drawing.Size(115, 20)
        TextBox67.TabIndex = 682
        '
        'Button16
        '
        Button16.BackColor = System.Drawing.Color.LightCoral
        Button16.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Button16.ForeColor = System.Drawing.Color.Black
        Button16.Location = New System.Drawing.Point(1091, 91)
        Button16.Name = "Button16"
        Button16.Size = New System.Drawing.Size(69, 23)
        Button16.TabIndex = 1006
        Button16.Text = " Help"
        Button16.UseVisualStyleBackColor = False
        '
        'InelasticDataGridView
        '
        InelasticDataGridView.AllowUserToAddRows = False
        InelasticDataGridView.AutoGenerateColumns = False
        InelasticDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn1, DataGridViewTextBoxColumn2, DataGridViewTextBoxColumn3, DataGridViewTextBoxColumn4, DataGridViewTextBoxColumn5, DataGridViewTextBoxColumn50, DataGridViewTextBoxColumn53, DataGridViewTextBoxColumn55, DataGridViewTextBoxColumn56, DataGridViewTextBoxColumn57, DataGridViewTextBoxColumn58, DataGridViewTextBoxColumn60, DataGridViewTextBoxColumn61, DataGridViewTextBoxColumn62, DataGridViewTextBoxColumn63, DataGridViewTextBoxColumn71, DataGridViewTextBoxColumn72, DataGridViewTextBoxColumn73, DataGridViewTextBoxColumn74, DataGridViewTextBoxColumn75, DataGridViewTextBoxColumn76, DataGridViewTextBoxColumn77, DataGridViewTextBoxColumn78, DataGridViewTextBoxColumn79, DataGridViewTextBoxColumn80, DataGridViewTextBoxColumn81, DataGridViewTextBoxColumn82, DataGridViewTextBoxColumn83, DataGridViewTextBoxColumn84, DataGridViewTextBoxColumn85, DataGridViewTextBoxColumn86, DataGridViewTextBoxColumn87, DataGridViewTextBoxColumn88, DataGridViewTextBoxColumn89, DataGridViewTextBoxColumn90, DataGridViewTextBoxColumn91, DataGridViewTextBoxColumn92, DataGridViewTextBoxColumn93, DataGridViewTextBoxColumn94, DataGridViewTextBoxColumn95, DataGridViewTextBoxColumn96, DataGridViewTextBoxColumn97, DataGridViewTextBoxColumn98, DataGridViewTextBoxColumn99, DataGridViewTextBoxColumn100, DataGridViewTextBoxColumn101, DataGridViewTextBoxColumn102, DataGridViewTextBoxColumn103, DataGridViewTextBoxColumn104, DataGridViewTextBoxColumn105, DataGridViewTextBoxColumn106, DataGridViewTextBoxColumn107, DataGridViewTextBoxColumn108, DataGridViewTextBoxColumn109, DataGridViewTextBoxColumn110, DataGridViewTextBoxColumn111, DataGridViewTextBoxColumn112, DataGridViewTextBoxColumn113, DataGridViewTextBoxColumn114, DataGridViewTextBoxColumn115, DataGridViewTextBoxColumn116, DataGridViewTextBoxColumn117, DataGridViewTextBoxColumn118, DataGridViewTextBoxColumn119, DataGridViewTextBoxColumn120, DataGridViewTextBoxColumn121, DataGridViewTextBoxColumn122, DataGridViewTextBoxColumn123, DataGridViewTextBoxColumn178, DataGridViewTextBoxColumn179, DataGridViewTextBoxColumn180, DataGridViewTextBoxColumn181, DataGridViewTextBoxColumn182, DataGridViewTextBoxColumn183, DataGridViewTextBoxColumn184, DataGridViewTextBoxColumn185, DataGridViewTextBoxColumn186, DataGridViewTextBoxColumn187, DataGridViewTextBoxColumn188, DataGridViewTextBoxColumn189, DataGridViewTextBoxColumn190, DataGridViewTextBoxColumn191, DataGridViewTextBoxColumn192, DataGridViewTextBoxColumn193, DataGridViewTextBoxColumn194, DataGridViewTextBoxColumn195, DataGridViewTextBoxColumn196, DataGridViewTextBoxColumn197, DataGridViewTextBoxColumn198, DataGridViewTextBoxColumn199, DataGridViewTextBoxColumn200, DataGridViewTextBoxColumn201, DataGridViewTextBoxColumn202, DataGridViewTextBoxColumn203, DataGridViewTextBoxColumn204, C, ALFA, ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, Value1, Value2, Value3, Value4, Value5})
        InelasticDataGridView.DataSource = Me.InelasticBindingSource
        InelasticDataGridView.Location = New System.Drawing.Point(41, 594)
        InelasticDataGridView.Name = "InelasticDataGridView"
        InelasticDataGridView.Size = New System.Drawing.Size(1019, 220)
        InelasticDataGridView.TabIndex = 1001
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewTextBoxColumn1.DataPropertyName = "Inelastic_ID"
        DataGridViewTextBoxColumn1.HeaderText = "Inelastic_ID"
        DataGridViewTextBoxColumn1.MinimumWidth = 2
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.Visible = False
        DataGridViewTextBoxColumn1.Width = 2
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewTextBoxColumn2.DataPropertyName = "Project_Name"
        DataGridViewTextBoxColumn2.HeaderText = "Project_Name"
        DataGridViewTextBoxColumn2.MinimumWidth = 2
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.Visible = False
        DataGridViewTextBoxColumn2.Width = 2
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewTextBoxColumn3.DataPropertyName = "Template_Type"
        DataGridViewTextBoxColumn3.HeaderText = "Template_Type"
        DataGridViewTextBoxColumn3.MinimumWidth = 2
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.Visible = False
        DataGridViewTextBoxColumn3.Width = 2
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewTextBoxColumn4.DataPropertyName = "Col_Num"
        DataGridViewTextBoxColumn4.HeaderText = "Column No."
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.Width = 85
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewTextBoxColumn5.DataPropertyName = "Lp"
        DataGridViewTextBoxColumn5.HeaderText = "Lp"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn50
        '
        DataGridViewTextBoxColumn50.DataPropertyName = "Jn"
        DataGridViewTextBoxColumn50.HeaderText = "Phi (n)"
        DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewTextBoxColumn53.DataPropertyName = "Mn"
        DataGridViewTextBoxColumn53.HeaderText = "Mn"
        DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewTextBoxColumn55.DataPropertyName = "Ju"
        DataGridViewTextBoxColumn55.HeaderText = "Phi (u)"
        DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewTextBoxColumn56.DataPropertyName = "Mu"
        DataGridViewTextBoxColumn56.HeaderText = "Mu"
        DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        '
        'DataGridViewTextBoxColumn57
        '
        DataGridViewTextBoxColumn57.DataPropertyName = "PRC"
        DataGridViewTextBoxColumn57.HeaderText = "PRC"
        DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        '
        'DataGridViewTextBoxColumn58
        '
        DataGridViewTextBoxColumn58.DataPropertyName = "EA"
        DataGridViewTextBoxColumn58.HeaderText = "EA"
        DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        '
        'DataGridViewTextBoxColumn60
        '
        DataGridViewTextBoxColumn60.DataPropertyName = "JG"
        DataGridViewTextBoxColumn60.HeaderText = "JG"
        DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        '
        'DataGridViewTextBoxColumn61
        '
        DataGridViewTextBoxColumn61.DataPropertyName = "Interaction"
        DataGridViewTextBoxColumn61.HeaderText = "Interaction"
        DataGridViewTextBoxColumn61.MinimumWidth = 2
        DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        DataGridViewTextBoxColumn61.Visible = False
        DataGridViewTextBoxColumn61.Width = 2
        '
        'DataGridViewTextBoxColumn62
        '
        DataGridViewTextBoxColumn62.DataPropertyName = "A0"
        DataGridViewTextBoxColumn62.HeaderText = "A0"
        DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        '
        'DataGridViewTextBoxColumn63
        '
        DataGridViewTextBoxColumn63.DataPropertyName = "A1"
        DataGridViewTextBoxColumn63.HeaderText = "A1"
        DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        '
        'DataGridViewTextBoxColumn71
        '
        DataGridViewTextBoxColumn71.DataPropertyName = "A2"
        DataGridViewTextBoxColumn71.HeaderText = "A2"
        DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        '
        'DataGridViewTextBoxColumn72
        '
        DataGridViewTextBoxColumn72.DataPropertyName = "A3"
        DataGridViewTextBoxColumn72.HeaderText = "A3"
        DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        '
        'DataGridViewTextBoxColumn73
        '
        DataGridViewTextBoxColumn73.DataPropertyName = "B0"
        DataGridViewTextBoxColumn73.HeaderText = "B0"
        DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        '
        'DataGridViewTextBoxColumn74
        '
        DataGridViewTextBoxColumn74.DataPropertyName = "B1"
        DataGridViewTextBoxColumn74.HeaderText = "B1"
        DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        '
        'DataGridViewTextBoxColumn75
        '
        DataGridViewTextBoxColumn75.DataPropertyName = "B2"
        DataGridViewTextBoxColumn75.HeaderText = "B2"
        DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        '
        'DataGridViewTextBoxColumn76
        '
        DataGridViewTextBoxColumn76.DataPropertyName = "B3"
        DataGridViewTextBoxColumn76.HeaderText = "B3"
        DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        '
        'DataGridViewTextBoxColumn77
        '
        DataGridViewTextBoxColumn77.DataPropertyName = "PA1"
        DataGridViewTextBoxColumn77.HeaderText = "PA1"
        DataGridViewTextBoxColumn77.MinimumWidth = 2
        DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        DataGridViewTextBoxColumn77.Visible = False
        DataGridViewTextBoxColumn77.Width = 2
        '
        'DataGridViewTextBoxColumn78
        '
        DataGridViewTextBoxColumn78.DataPropertyName = "PA2"
        DataGridViewTextBoxColumn78.HeaderText = "PA2"
        DataGridViewTextBoxColumn78.MinimumWidth = 2
        DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        DataGridViewTextBoxColumn78.Visible = False
        DataGridViewTextBoxColumn78.Width = 2
        '
        'DataGridViewTextBoxColumn79
        '
        DataGridViewTextBoxColumn79.DataPropertyName = "PA3"
        DataGridViewTextBoxColumn79.HeaderText = "PA3"
        DataGridViewTextBoxColumn79.MinimumWidth = 2
        DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        DataGridViewTextBoxColumn79.Visible = False
        DataGridViewTextBoxColumn79.Width = 2
        '
        'DataGridViewTextBoxColumn80
        '
        DataGridViewTextBoxColumn80.DataPropertyName = "PA4"
        DataGridViewTextBoxColumn80.HeaderText = "PA4"
        DataGridViewTextBoxColumn80.MinimumWidth = 2
        DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        DataGridViewTextBoxColumn80.Visible = False
        DataGridViewTextBoxColumn80.Width = 2
        '
        'DataGridViewTextBoxColumn81
        '
        DataGridViewTextBoxColumn81.DataPropertyName = "PA5"
        DataGridViewTextBoxColumn81.HeaderText = "PA5"
        DataGridViewTextBoxColumn81.MinimumWidth = 2
        DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        DataGridViewTextBoxColumn81.Visible = False
        DataGridViewTextBoxColumn81.Width = 2
        '
        'DataGridViewTextBoxColumn82
        '
        DataGridViewTextBoxColumn82.DataPropertyName = "PA6"
        DataGridViewTextBoxColumn82.HeaderText = "PA6"
        DataGridViewTextBoxColumn82.MinimumWidth = 2
        DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        DataGridViewTextBoxColumn82.Visible = False
        DataGridViewTextBoxColumn82.Width = 2
        '
        'DataGridViewTextBoxColumn83
        '
        DataGridViewTextBoxColumn83.DataPropertyName = "PA7"
        DataGridViewTextBoxColumn83.HeaderText = "PA7"
        DataGridViewTextBoxColumn83.MinimumWidth = 2
        DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        DataGridViewTextBoxColumn83.Visible = False
        DataGridViewTextBoxColumn83.Width = 2
        '
        'DataGridViewTextBoxColumn84
        '
        DataGridViewTextBoxColumn84.DataPropertyName = "PB1"
        DataGridViewTextBoxColumn84.HeaderText = "PB1"
        DataGridViewTextBoxColumn84.MinimumWidth = 2
        DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        DataGridViewTextBoxColumn84.Visible = False
        DataGridViewTextBoxColumn84.Width = 2
        '
        'DataGridViewTextBoxColumn85
        '
        DataGridViewTextBoxColumn85.DataPropertyName = "PB2"
        DataGridViewTextBoxColumn85.HeaderText = "PB2"
        DataGridViewTextBoxColumn85.MinimumWidth = 2
        DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        DataGridViewTextBoxColumn85.Visible = False
        DataGridViewTextBoxColumn85.Width = 2
        '
        'DataGridViewTextBoxColumn86
        '
        DataGridViewTextBoxColumn86.DataPropertyName = "PB3"
        DataGridViewTextBoxColumn86.HeaderText = "PB3"
        DataGridViewTextBoxColumn86.MinimumWidth = 2
        DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        DataGridViewTextBoxColumn86.Visible = False
        DataGridViewTextBoxColumn86.Width = 2
        '
        'DataGridViewTextBoxColumn87
        '
        DataGridViewTextBoxColumn87.DataPropertyName = "PB4"
        DataGridViewTextBoxColumn87.HeaderText = "PB4"
        DataGridViewTextBoxColumn87.MinimumWidth = 2
        DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        DataGridViewTextBoxColumn87.Visible = False
        DataGridViewTextBoxColumn87.Width = 2
        '
        'DataGridViewTextBoxColumn88
        '
        DataGridViewTextBoxColumn88.DataPropertyName = "PB5"
        DataGridViewTextBoxColumn88.HeaderText = "PB5"
        DataGridViewTextBoxColumn88.MinimumWidth = 2
        DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        DataGridViewTextBoxColumn88.Visible = False
        DataGridViewTextBoxColumn88.Width = 2
        '
        'DataGridViewTextBoxColumn89
        '
        DataGridViewTextBoxColumn89.DataPropertyName = "PB6"
        DataGridViewTextBoxColumn89.HeaderText = "PB6"
        DataGridViewTextBoxColumn89.MinimumWidth = 2
        DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        DataGridViewTextBoxColumn89.Visible = False
        DataGridViewTextBoxColumn89.Width = 2
        '
        'DataGridViewTextBoxColumn90
        '
        DataGridViewTextBoxColumn90.DataPropertyName = "PB7"
        DataGridViewTextBoxColumn90.HeaderText = "PB7"
        DataGridViewTextBoxColumn90.MinimumWidth = 2
        DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        DataGridViewTextBoxColumn90.Visible = False
        DataGridViewTextBoxColumn90.Width = 2
        '
        'DataGridViewTextBoxColumn91
        '
        DataGridViewTextBoxColumn91.DataPropertyName = "M1"
        DataGridViewTextBoxColumn91.HeaderText = "M1"
        DataGridViewTextBoxColumn91.MinimumWidth = 2
        DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        DataGridViewTextBoxColumn91.Visible = False
        DataGridViewTextBoxColumn91.Width = 2
        '
        'DataGridViewTextBoxColumn92
        '
        DataGridViewTextBoxColumn92.DataPropertyName = "M2"
        DataGridViewTextBoxColumn92.HeaderText = "M2"
        DataGridViewTextBoxColumn92.MinimumWidth = 2
        DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        DataGridViewTextBoxColumn92.Visible = False
        DataGridViewTextBoxColumn92.Width = 2
        '
        'DataGridViewTextBoxColumn93
        '
        DataGridViewTextBoxColumn93.DataPropertyName = "M3"
        DataGridViewTextBoxColumn93.HeaderText = "M3"
        DataGridViewTextBoxColumn93.MinimumWidth = 2
        DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        DataGridViewTextBoxColumn93.Visible = False
        DataGridViewTextBoxColumn93.Width = 2
        '
        'DataGridViewTextBoxColumn94
        '
        DataGridViewTextBoxColumn94.DataPropertyName = "M4"
        DataGridViewTextBoxColumn94.HeaderText = "M4"
    End Sub

End Class

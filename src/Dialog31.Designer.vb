Partial Class Dialog31
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.InelasticBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AccessDatabase1DataSet = New Instruct.AccessDatabase1DataSet
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RC1_YSLabel = New System.Windows.Forms.Label
        Me.RC1_EMLabel = New System.Windows.Forms.Label
        Me.RC1_HHLabel = New System.Windows.Forms.Label
        Me.RC1_UULabel = New System.Windows.Forms.Label
        Me.RC1_STLabel = New System.Windows.Forms.Label
        Me.RC1_IREV1Label = New System.Windows.Forms.Label
        Me.RC1_IREV2Label = New System.Windows.Forms.Label
        Me.RC1_RATIO3Label = New System.Windows.Forms.Label
        Me.RC1_NLBARLabel = New System.Windows.Forms.Label
        Me.RC1_YSHOOPLabel = New System.Windows.Forms.Label
        Me.RC1_IREV4Label = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.RC1_GLabel = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.STRPERIODTextBox = New System.Windows.Forms.TextBox
        Me.RC1_STRPERIODLabel = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.SPLICELTTextBox = New System.Windows.Forms.TextBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.InelasticTableAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Value1TextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.LTextBox = New System.Windows.Forms.TextBox
        Dim RC1_SPLICELTLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RC1_SPLICELTLabel
        '
        RC1_SPLICELTLabel.AutoSize = True
        RC1_SPLICELTLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RC1_SPLICELTLabel.Location = New System.Drawing.Point(436, 408)
        RC1_SPLICELTLabel.Name = "RC1_SPLICELTLabel"
        RC1_SPLICELTLabel.Size = New System.Drawing.Size(285, 17)
        RC1_SPLICELTLabel.TabIndex = 691
        RC1_SPLICELTLabel.Text = "Lap Splice Length in the Plastic Hinge Region :"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "HH", True))
        Me.TextBox1.Location = New System.Drawing.Point(786, 50)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 1
        '
        'InelasticBindingSource
        '
        Me.InelasticBindingSource.DataMember = "Inelastic"
        Me.InelasticBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'AccessDatabase1DataSet
        '
        Me.AccessDatabase1DataSet.DataSetName = "AccessDatabase1DataSet"
        Me.AccessDatabase1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "UU", True))
        Me.TextBox2.Location = New System.Drawing.Point(786, 76)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 2
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "ST", True))
        Me.TextBox3.Location = New System.Drawing.Point(786, 102)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 3
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "G", True))
        Me.TextBox4.Location = New System.Drawing.Point(786, 128)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 4
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV4", True))
        Me.TextBox5.Location = New System.Drawing.Point(786, 154)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 5
        '
        'TextBox6
        '
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "NLBAR", True))
        Me.TextBox6.Location = New System.Drawing.Point(786, 180)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 6
        '
        'TextBox7
        '
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "YS", True))
        Me.TextBox7.Location = New System.Drawing.Point(786, 206)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 20)
        Me.TextBox7.TabIndex = 7
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV1", True))
        Me.TextBox8.Location = New System.Drawing.Point(786, 232)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 8
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV2", True))
        Me.TextBox9.Location = New System.Drawing.Point(786, 258)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 20)
        Me.TextBox9.TabIndex = 9
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "YSHOOP", True))
        Me.TextBox10.Location = New System.Drawing.Point(786, 286)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(100, 20)
        Me.TextBox10.TabIndex = 10
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "EM", True))
        Me.TextBox11.Location = New System.Drawing.Point(786, 348)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(100, 20)
        Me.TextBox11.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(43, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(365, 350)
        Me.Panel1.TabIndex = 12
        '
        'RC1_YSLabel
        '
        Me.RC1_YSLabel.AutoSize = True
        Me.RC1_YSLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_YSLabel.Location = New System.Drawing.Point(436, 206)
        Me.RC1_YSLabel.Name = "RC1_YSLabel"
        Me.RC1_YSLabel.Size = New System.Drawing.Size(239, 17)
        Me.RC1_YSLabel.TabIndex = 13
        Me.RC1_YSLabel.Text = "Yield Stress of Longitudinal Bars (ksi) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RC1_EMLabel
        '
        Me.RC1_EMLabel.AutoSize = True
        Me.RC1_EMLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_EMLabel.Location = New System.Drawing.Point(436, 352)
        Me.RC1_EMLabel.Name = "RC1_EMLabel"
        Me.RC1_EMLabel.Size = New System.Drawing.Size(274, 17)
        Me.RC1_EMLabel.TabIndex = 14
        Me.RC1_EMLabel.Text = "Elastic Modulus of Steel (ksi)  ( e.g. 29000 ) :"
        '
        'RC1_HHLabel
        '
        Me.RC1_HHLabel.AutoSize = True
        Me.RC1_HHLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_HHLabel.Location = New System.Drawing.Point(436, 50)
        Me.RC1_HHLabel.Name = "RC1_HHLabel"
        Me.RC1_HHLabel.Size = New System.Drawing.Size(159, 17)
        Me.RC1_HHLabel.TabIndex = 85
        Me.RC1_HHLabel.Text = "Diameter of Column (in) :"
        '
        'RC1_UULabel
        '
        Me.RC1_UULabel.AutoSize = True
        Me.RC1_UULabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_UULabel.Location = New System.Drawing.Point(436, 76)
        Me.RC1_UULabel.Name = "RC1_UULabel"
        Me.RC1_UULabel.Size = New System.Drawing.Size(133, 17)
        Me.RC1_UULabel.TabIndex = 86
        Me.RC1_UULabel.Text = "Concrete Cover (in) :"
        '
        'RC1_STLabel
        '
        Me.RC1_STLabel.AutoSize = True
        Me.RC1_STLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_STLabel.Location = New System.Drawing.Point(436, 102)
        Me.RC1_STLabel.Name = "RC1_STLabel"
        Me.RC1_STLabel.Size = New System.Drawing.Size(205, 17)
        Me.RC1_STLabel.TabIndex = 87
        Me.RC1_STLabel.Text = "Concrete 28 Days Strength (ksi) :"
        '
        'RC1_IREV1Label
        '
        Me.RC1_IREV1Label.AutoSize = True
        Me.RC1_IREV1Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV1Label.Location = New System.Drawing.Point(436, 232)
        Me.RC1_IREV1Label.Name = "RC1_IREV1Label"
        Me.RC1_IREV1Label.Size = New System.Drawing.Size(237, 17)
        Me.RC1_IREV1Label.TabIndex = 88
        Me.RC1_IREV1Label.Text = "Diameter of Hoop / Spiral Rebars (in) :"
        '
        'RC1_IREV2Label
        '
        Me.RC1_IREV2Label.AutoSize = True
        Me.RC1_IREV2Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV2Label.Location = New System.Drawing.Point(436, 258)
        Me.RC1_IREV2Label.Name = "RC1_IREV2Label"
        Me.RC1_IREV2Label.Size = New System.Drawing.Size(182, 17)
        Me.RC1_IREV2Label.TabIndex = 89
        Me.RC1_IREV2Label.Text = "Spacing of Hoop / Spiral (in) :"
        '
        'RC1_RATIO3Label
        '
        Me.RC1_RATIO3Label.AutoSize = True
        Me.RC1_RATIO3Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_RATIO3Label.Location = New System.Drawing.Point(436, 376)
        Me.RC1_RATIO3Label.Name = "RC1_RATIO3Label"
        Me.RC1_RATIO3Label.Size = New System.Drawing.Size(308, 17)
        Me.RC1_RATIO3Label.TabIndex = 90
        Me.RC1_RATIO3Label.Text = "Post-Yield Stiffness Ratio of  Longitudinal Rebars :"
        '
        'RC1_NLBARLabel
        '
        Me.RC1_NLBARLabel.AutoSize = True
        Me.RC1_NLBARLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_NLBARLabel.Location = New System.Drawing.Point(436, 180)
        Me.RC1_NLBARLabel.Name = "RC1_NLBARLabel"
        Me.RC1_NLBARLabel.Size = New System.Drawing.Size(186, 17)
        Me.RC1_NLBARLabel.TabIndex = 91
        Me.RC1_NLBARLabel.Text = "Number of Longitudinal Bars :"
        '
        'RC1_YSHOOPLabel
        '
        Me.RC1_YSHOOPLabel.AutoSize = True
        Me.RC1_YSHOOPLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_YSHOOPLabel.Location = New System.Drawing.Point(436, 285)
        Me.RC1_YSHOOPLabel.Name = "RC1_YSHOOPLabel"
        Me.RC1_YSHOOPLabel.Size = New System.Drawing.Size(213, 17)
        Me.RC1_YSHOOPLabel.TabIndex = 92
        Me.RC1_YSHOOPLabel.Text = "Yield Stress of Hoop / Spiral (ksi) :"
        '
        'RC1_IREV4Label
        '
        Me.RC1_IREV4Label.AutoSize = True
        Me.RC1_IREV4Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV4Label.Location = New System.Drawing.Point(436, 154)
        Me.RC1_IREV4Label.Name = "RC1_IREV4Label"
        Me.RC1_IREV4Label.Size = New System.Drawing.Size(217, 17)
        Me.RC1_IREV4Label.TabIndex = 93
        Me.RC1_IREV4Label.Text = "Diameter of Longitudinal Bars (in) :"
        '
        'TextBox12
        '
        Me.TextBox12.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "RATIO3", True))
        Me.TextBox12.Location = New System.Drawing.Point(786, 379)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(100, 20)
        Me.TextBox12.TabIndex = 13
        '
        'RC1_GLabel
        '
        Me.RC1_GLabel.AutoSize = True
        Me.RC1_GLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_GLabel.Location = New System.Drawing.Point(436, 128)
        Me.RC1_GLabel.Name = "RC1_GLabel"
        Me.RC1_GLabel.Size = New System.Drawing.Size(191, 17)
        Me.RC1_GLabel.TabIndex = 95
        Me.RC1_GLabel.Text = "Concrete Shear Modulus (ksi) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(566, 528)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(16, 20)
        Me.TextBox13.TabIndex = 97
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 17)
        Me.Label1.TabIndex = 654
        Me.Label1.Text = "Plastic rotation capacity    p  :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 17)
        Me.Label3.TabIndex = 656
        Me.Label3.Text = "Plastic hinge length  Lp   :"
        '
        'ComboBox1
        '
        Me.ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PRC_replace", True))
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"From analysis result", "User supplied"})
        Me.ComboBox1.Location = New System.Drawing.Point(209, 54)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(137, 21)
        Me.ComboBox1.TabIndex = 657
        '
        'ComboBox2
        '
        Me.ComboBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PHL_replace", True))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"From analysis result", "User supplied"})
        Me.ComboBox2.Location = New System.Drawing.Point(209, 24)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(138, 21)
        Me.ComboBox2.TabIndex = 658
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(43, 453)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(365, 95)
        Me.GroupBox1.TabIndex = 659
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label4.Location = New System.Drawing.Point(149, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 19)
        Me.Label4.TabIndex = 660
        Me.Label4.Text = "q"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(544, 528)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(16, 20)
        Me.TextBox14.TabIndex = 660
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(588, 528)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(16, 20)
        Me.TextBox15.TabIndex = 661
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(610, 528)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(17, 20)
        Me.TextBox16.TabIndex = 662
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(651, 390)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 17)
        Me.Label2.TabIndex = 663
        Me.Label2.Text = " (  e.g. 0.01  ) "
        '
        'STRPERIODTextBox
        '
        Me.STRPERIODTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "STRPERIOD", True))
        Me.STRPERIODTextBox.Location = New System.Drawing.Point(786, 317)
        Me.STRPERIODTextBox.Name = "STRPERIODTextBox"
        Me.STRPERIODTextBox.Size = New System.Drawing.Size(100, 20)
        Me.STRPERIODTextBox.TabIndex = 11
        '
        'RC1_STRPERIODLabel
        '
        Me.RC1_STRPERIODLabel.AutoSize = True
        Me.RC1_STRPERIODLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_STRPERIODLabel.Location = New System.Drawing.Point(436, 313)
        Me.RC1_STRPERIODLabel.Name = "RC1_STRPERIODLabel"
        Me.RC1_STRPERIODLabel.Size = New System.Drawing.Size(152, 17)
        Me.RC1_STRPERIODLabel.TabIndex = 665
        Me.RC1_STRPERIODLabel.Text = "Structural Period  (sec) :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(436, 425)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(320, 17)
        Me.Label12.TabIndex = 692
        Me.Label12.Text = "(Please enter ""-1"" if no lap splice is in the hinge zone)"
        '
        'SPLICELTTextBox
        '
        Me.SPLICELTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SPLICELT", True))
        Me.SPLICELTTextBox.Location = New System.Drawing.Point(786, 410)
        Me.SPLICELTTextBox.Name = "SPLICELTTextBox"
        Me.SPLICELTTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SPLICELTTextBox.TabIndex = 14
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.LightCoral
        Me.Button16.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(439, 525)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 23)
        Me.Button16.TabIndex = 1006
        Me.Button16.Text = " Help"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(811, 524)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 1011
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(730, 524)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 1010
        Me.Button3.Text = "Apply"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(436, 328)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(344, 17)
        Me.Label15.TabIndex = 1012
        Me.Label15.Text = "(Please enter ""-1"" if low-cycle fatigue is not considered.) "
        '
        'InelasticTableAdapter
        '
        Me.InelasticTableAdapter.ClearBeforeFill = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Value1TextBox)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(439, 453)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(456, 55)
        Me.GroupBox2.TabIndex = 1015
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Analysis Control"
        '
        'Value1TextBox
        '
        Me.Value1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Value1", True))
        Me.Value1TextBox.Location = New System.Drawing.Point(347, 22)
        Me.Value1TextBox.Name = "Value1TextBox"
        Me.Value1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Value1TextBox.TabIndex = 1016
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 17)
        Me.Label5.TabIndex = 657
        Me.Label5.Text = "Maximum Curvature Analyzed  :"
        '
        'LTextBox
        '
        Me.LTextBox.Location = New System.Drawing.Point(635, 528)
        Me.LTextBox.Name = "LTextBox"
        Me.LTextBox.Size = New System.Drawing.Size(18, 20)
        Me.LTextBox.TabIndex = 1227
        '
        'Dialog31
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(924, 564)
        Me.ControlBox = False
        Me.Controls.Add(Me.LTextBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(RC1_SPLICELTLabel)
        Me.Controls.Add(Me.SPLICELTTextBox)
        Me.Controls.Add(Me.RC1_STRPERIODLabel)
        Me.Controls.Add(Me.STRPERIODTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.RC1_GLabel)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.RC1_IREV4Label)
        Me.Controls.Add(Me.RC1_HHLabel)
        Me.Controls.Add(Me.RC1_UULabel)
        Me.Controls.Add(Me.RC1_STLabel)
        Me.Controls.Add(Me.RC1_IREV1Label)
        Me.Controls.Add(Me.RC1_IREV2Label)
        Me.Controls.Add(Me.RC1_RATIO3Label)
        Me.Controls.Add(Me.RC1_NLBARLabel)
        Me.Controls.Add(Me.RC1_YSHOOPLabel)
        Me.Controls.Add(Me.RC1_YSLabel)
        Me.Controls.Add(Me.RC1_EMLabel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog31"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dialog31"
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class

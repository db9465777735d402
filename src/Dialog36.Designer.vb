Partial Class Dialog36
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim YS1Label As System.Windows.Forms.Label
        Dim YS2Label As System.Windows.Forms.Label
        Dim YS3Label As System.Windows.Forms.Label
        Dim YS4Label As System.Windows.Forms.Label
        Dim YS5Label As System.Windows.Forms.Label
        Dim YS6Label As System.Windows.Forms.Label
        Dim YS7Label As System.Windows.Forms.Label
        Dim YS8Label As System.Windows.Forms.Label
        Dim YS9Label As System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.InelasticBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AccessDatabase1DataSet = New Instruct.AccessDatabase1DataSet
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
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
        Me.TextBox27 = New System.Windows.Forms.TextBox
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
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.RHOOPDIATextBox = New System.Windows.Forms.TextBox
        Me.RHOOPSPATextBox = New System.Windows.Forms.TextBox
        Me.STRPERIODTextBox = New System.Windows.Forms.TextBox
        Me.SPLICELTTextBox = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.InelasticTableAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Value1TextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LTextBox = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        YS1Label = New System.Windows.Forms.Label
        YS2Label = New System.Windows.Forms.Label
        YS3Label = New System.Windows.Forms.Label
        YS4Label = New System.Windows.Forms.Label
        YS5Label = New System.Windows.Forms.Label
        YS6Label = New System.Windows.Forms.Label
        YS7Label = New System.Windows.Forms.Label
        YS8Label = New System.Windows.Forms.Label
        YS9Label = New System.Windows.Forms.Label
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'YS1Label
        '
        YS1Label.AutoSize = True
        YS1Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS1Label.Location = New System.Drawing.Point(422, 177)
        YS1Label.Name = "Value1Label"
        YS1Label.Size = New System.Drawing.Size(248, 17)
        YS1Label.TabIndex = 663
        YS1Label.Text = "Diameter of  Top Longitudinal Bars (in) :"
        '
        'YS2Label
        '
        YS2Label.AutoSize = True
        YS2Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS2Label.Location = New System.Drawing.Point(422, 228)
        YS2Label.Name = "Value2Label"
        YS2Label.Size = New System.Drawing.Size(268, 17)
        YS2Label.TabIndex = 664
        YS2Label.Text = "Diameter of  Bottom Longitudinal Bars (in) :"
        '
        'YS3Label
        '
        YS3Label.AutoSize = True
        YS3Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS3Label.Location = New System.Drawing.Point(422, 254)
        YS3Label.Name = "Value3Label"
        YS3Label.Size = New System.Drawing.Size(237, 17)
        YS3Label.TabIndex = 665
        YS3Label.Text = "Number of  Bottom Longitudinal Bars :"
        '
        'YS4Label
        '
        YS4Label.AutoSize = True
        YS4Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS4Label.Location = New System.Drawing.Point(422, 279)
        YS4Label.Name = "Value4Label"
        YS4Label.Size = New System.Drawing.Size(250, 17)
        YS4Label.TabIndex = 666
        YS4Label.Text = "Diameter of  Side Longitudinal Bars (in) :"
        '
        'YS5Label
        '
        YS5Label.AutoSize = True
        YS5Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS5Label.Location = New System.Drawing.Point(422, 306)
        YS5Label.Name = "Value5Label"
        YS5Label.Size = New System.Drawing.Size(219, 17)
        YS5Label.TabIndex = 667
        YS5Label.Text = "Number of  Side Longitudinal Bars :"
        '
        'YS6Label
        '
        YS6Label.AutoSize = True
        YS6Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS6Label.Location = New System.Drawing.Point(422, 411)
        YS6Label.Name = "RC1_RHOOPDIALabel"
        YS6Label.Size = New System.Drawing.Size(198, 17)
        YS6Label.TabIndex = 684
        YS6Label.Text = "Diameter of Hoops Rebars (in) :"
        '
        'YS7Label
        '
        YS7Label.AutoSize = True
        YS7Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS7Label.Location = New System.Drawing.Point(422, 437)
        YS7Label.Name = "RC1_RHOOPSPALabel"
        YS7Label.Size = New System.Drawing.Size(143, 17)
        YS7Label.TabIndex = 685
        YS7Label.Text = "Spacing of Hoops (in) :"
        '
        'YS8Label
        '
        YS8Label.AutoSize = True
        YS8Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS8Label.Location = New System.Drawing.Point(422, 488)
        YS8Label.Name = "RC1_STRPERIODLabel"
        YS8Label.Size = New System.Drawing.Size(148, 17)
        YS8Label.TabIndex = 686
        YS8Label.Text = "Structural Period (sec) :"
        '
        'YS9Label
        '
        YS9Label.AutoSize = True
        YS9Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        YS9Label.Location = New System.Drawing.Point(422, 584)
        YS9Label.Name = "RC1_SPLICELTLabel"
        YS9Label.Size = New System.Drawing.Size(285, 17)
        YS9Label.TabIndex = 688
        YS9Label.Text = "Lap Splice Length in the Plastic Hinge Region :"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "HH", True))
        Me.TextBox1.Location = New System.Drawing.Point(772, 46)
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
        Me.TextBox2.Location = New System.Drawing.Point(772, 72)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 2
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "ST", True))
        Me.TextBox4.Location = New System.Drawing.Point(772, 124)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 4
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "G", True))
        Me.TextBox5.Location = New System.Drawing.Point(772, 150)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 5
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV4", True))
        Me.TextBox3.Location = New System.Drawing.Point(772, 98)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 3
        '
        'TextBox7
        '
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "NLBAR", True))
        Me.TextBox7.Location = New System.Drawing.Point(772, 202)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 20)
        Me.TextBox7.TabIndex = 7
        '
        'TextBox22
        '
        Me.TextBox22.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "YS", True))
        Me.TextBox22.Location = New System.Drawing.Point(772, 332)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(100, 20)
        Me.TextBox22.TabIndex = 12
        '
        'TextBox23
        '
        Me.TextBox23.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV1", True))
        Me.TextBox23.Location = New System.Drawing.Point(772, 358)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(100, 20)
        Me.TextBox23.TabIndex = 13
        '
        'TextBox24
        '
        Me.TextBox24.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV2", True))
        Me.TextBox24.Location = New System.Drawing.Point(772, 384)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(100, 20)
        Me.TextBox24.TabIndex = 14
        '
        'TextBox25
        '
        Me.TextBox25.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "YSHOOP", True))
        Me.TextBox25.Location = New System.Drawing.Point(772, 464)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(100, 20)
        Me.TextBox25.TabIndex = 17
        '
        'TextBox26
        '
        Me.TextBox26.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "EM", True))
        Me.TextBox26.Location = New System.Drawing.Point(772, 524)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(100, 20)
        Me.TextBox26.TabIndex = 19
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(41, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 350)
        Me.Panel1.TabIndex = 12
        '
        'RC1_YSLabel
        '
        Me.RC1_YSLabel.AutoSize = True
        Me.RC1_YSLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_YSLabel.Location = New System.Drawing.Point(422, 333)
        Me.RC1_YSLabel.Name = "RC1_YSLabel"
        Me.RC1_YSLabel.Size = New System.Drawing.Size(239, 17)
        Me.RC1_YSLabel.TabIndex = 13
        Me.RC1_YSLabel.Text = "Yield Stress of Longitudinal Bars (ksi) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RC1_EMLabel
        '
        Me.RC1_EMLabel.AutoSize = True
        Me.RC1_EMLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_EMLabel.Location = New System.Drawing.Point(422, 528)
        Me.RC1_EMLabel.Name = "RC1_EMLabel"
        Me.RC1_EMLabel.Size = New System.Drawing.Size(274, 17)
        Me.RC1_EMLabel.TabIndex = 14
        Me.RC1_EMLabel.Text = "Elastic Modulus of Steel (ksi)  ( e.g. 29000 ) :"
        '
        'RC1_HHLabel
        '
        Me.RC1_HHLabel.AutoSize = True
        Me.RC1_HHLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_HHLabel.Location = New System.Drawing.Point(422, 46)
        Me.RC1_HHLabel.Name = "RC1_HHLabel"
        Me.RC1_HHLabel.Size = New System.Drawing.Size(234, 17)
        Me.RC1_HHLabel.TabIndex = 85
        Me.RC1_HHLabel.Text = "Width of Column including Cover (in) :"
        '
        'RC1_UULabel
        '
        Me.RC1_UULabel.AutoSize = True
        Me.RC1_UULabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_UULabel.Location = New System.Drawing.Point(422, 72)
        Me.RC1_UULabel.Name = "RC1_UULabel"
        Me.RC1_UULabel.Size = New System.Drawing.Size(235, 17)
        Me.RC1_UULabel.TabIndex = 86
        Me.RC1_UULabel.Text = "Depth of Column including Cover (in) :"
        '
        'RC1_STLabel
        '
        Me.RC1_STLabel.AutoSize = True
        Me.RC1_STLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_STLabel.Location = New System.Drawing.Point(422, 123)
        Me.RC1_STLabel.Name = "RC1_STLabel"
        Me.RC1_STLabel.Size = New System.Drawing.Size(205, 17)
        Me.RC1_STLabel.TabIndex = 87
        Me.RC1_STLabel.Text = "Concrete 28 Days Strength (ksi) :"
        '
        'RC1_IREV1Label
        '
        Me.RC1_IREV1Label.AutoSize = True
        Me.RC1_IREV1Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV1Label.Location = New System.Drawing.Point(422, 359)
        Me.RC1_IREV1Label.Name = "RC1_IREV1Label"
        Me.RC1_IREV1Label.Size = New System.Drawing.Size(296, 17)
        Me.RC1_IREV1Label.TabIndex = 88
        Me.RC1_IREV1Label.Text = "Volumetric Ratio of  Transverse Reinforcement :"
        '
        'RC1_IREV2Label
        '
        Me.RC1_IREV2Label.AutoSize = True
        Me.RC1_IREV2Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV2Label.Location = New System.Drawing.Point(422, 385)
        Me.RC1_IREV2Label.Name = "RC1_IREV2Label"
        Me.RC1_IREV2Label.Size = New System.Drawing.Size(296, 17)
        Me.RC1_IREV2Label.TabIndex = 89
        Me.RC1_IREV2Label.Text = "Volumetric Ratio of  Transverse Reinforcement :"
        '
        'RC1_RATIO3Label
        '
        Me.RC1_RATIO3Label.AutoSize = True
        Me.RC1_RATIO3Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_RATIO3Label.Location = New System.Drawing.Point(422, 553)
        Me.RC1_RATIO3Label.Name = "RC1_RATIO3Label"
        Me.RC1_RATIO3Label.Size = New System.Drawing.Size(308, 17)
        Me.RC1_RATIO3Label.TabIndex = 90
        Me.RC1_RATIO3Label.Text = "Post-Yield Stiffness Ratio of  Longitudinal Rebars :"
        '
        'RC1_NLBARLabel
        '
        Me.RC1_NLBARLabel.AutoSize = True
        Me.RC1_NLBARLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_NLBARLabel.Location = New System.Drawing.Point(422, 202)
        Me.RC1_NLBARLabel.Name = "RC1_NLBARLabel"
        Me.RC1_NLBARLabel.Size = New System.Drawing.Size(217, 17)
        Me.RC1_NLBARLabel.TabIndex = 91
        Me.RC1_NLBARLabel.Text = "Number of  Top Longitudinal Bars :"
        '
        'RC1_YSHOOPLabel
        '
        Me.RC1_YSHOOPLabel.AutoSize = True
        Me.RC1_YSHOOPLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_YSHOOPLabel.Location = New System.Drawing.Point(422, 463)
        Me.RC1_YSHOOPLabel.Name = "RC1_YSHOOPLabel"
        Me.RC1_YSHOOPLabel.Size = New System.Drawing.Size(297, 17)
        Me.RC1_YSHOOPLabel.TabIndex = 92
        Me.RC1_YSHOOPLabel.Text = "Yield Stress of  Transverse Reinforcement (ksi) :"
        '
        'RC1_IREV4Label
        '
        Me.RC1_IREV4Label.AutoSize = True
        Me.RC1_IREV4Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV4Label.Location = New System.Drawing.Point(422, 99)
        Me.RC1_IREV4Label.Name = "RC1_IREV4Label"
        Me.RC1_IREV4Label.Size = New System.Drawing.Size(133, 17)
        Me.RC1_IREV4Label.TabIndex = 93
        Me.RC1_IREV4Label.Text = "Concrete Cover (in) :"
        '
        'TextBox27
        '
        Me.TextBox27.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "RATIO3", True))
        Me.TextBox27.Location = New System.Drawing.Point(772, 554)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(100, 20)
        Me.TextBox27.TabIndex = 20
        '
        'RC1_GLabel
        '
        Me.RC1_GLabel.AutoSize = True
        Me.RC1_GLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_GLabel.Location = New System.Drawing.Point(422, 149)
        Me.RC1_GLabel.Name = "RC1_GLabel"
        Me.RC1_GLabel.Size = New System.Drawing.Size(191, 17)
        Me.RC1_GLabel.TabIndex = 95
        Me.RC1_GLabel.Text = "Concrete Shear Modulus (ksi) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(548, 691)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(16, 20)
        Me.TextBox13.TabIndex = 97
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 17)
        Me.Label1.TabIndex = 654
        Me.Label1.Text = "Plastic rotation capacity    p  :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 21)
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
        Me.ComboBox1.Location = New System.Drawing.Point(194, 56)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(138, 21)
        Me.ComboBox1.TabIndex = 657
        '
        'ComboBox2
        '
        Me.ComboBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PHL_replace", True))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"From analysis result", "User supplied"})
        Me.ComboBox2.Location = New System.Drawing.Point(194, 20)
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
        Me.GroupBox1.Location = New System.Drawing.Point(41, 584)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(350, 90)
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
        Me.TextBox14.Location = New System.Drawing.Point(526, 691)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(16, 20)
        Me.TextBox14.TabIndex = 660
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(570, 691)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(16, 20)
        Me.TextBox15.TabIndex = 661
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(592, 691)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(13, 20)
        Me.TextBox16.TabIndex = 662
        '
        'TextBox6
        '
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SMAT31", True))
        Me.TextBox6.Location = New System.Drawing.Point(772, 176)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 6
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SMAT33", True))
        Me.TextBox8.Location = New System.Drawing.Point(772, 228)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 8
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "NLBARB", True))
        Me.TextBox9.Location = New System.Drawing.Point(772, 254)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 20)
        Me.TextBox9.TabIndex = 9
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SMAT35", True))
        Me.TextBox10.Location = New System.Drawing.Point(772, 280)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(100, 20)
        Me.TextBox10.TabIndex = 10
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "NLBARS", True))
        Me.TextBox11.Location = New System.Drawing.Point(772, 306)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(100, 20)
        Me.TextBox11.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Symbol", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(246, 427)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 21)
        Me.Label8.TabIndex = 672
        Me.Label8.Text = Global.Microsoft.VisualBasic.ChrW(61615)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(116, 427)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 19)
        Me.Label9.TabIndex = 675
        Me.Label9.Text = "Pushover Direction"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label5.Location = New System.Drawing.Point(641, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 19)
        Me.Label5.TabIndex = 676
        Me.Label5.Text = "( ³  2 )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(665, 252)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 19)
        Me.Label6.TabIndex = 677
        Me.Label6.Text = "( ³  2 )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(724, 385)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 20)
        Me.Label7.TabIndex = 678
        Me.Label7.Text = Global.Microsoft.VisualBasic.ChrW(61615)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(191, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 23)
        Me.Label11.TabIndex = 680
        Me.Label11.Text = Global.Microsoft.VisualBasic.ChrW(61614)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(665, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 20)
        Me.Label13.TabIndex = 682
        Me.Label13.Text = Global.Microsoft.VisualBasic.ChrW(61615)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(662, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 23)
        Me.Label14.TabIndex = 683
        Me.Label14.Text = Global.Microsoft.VisualBasic.ChrW(61614)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(717, 353)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 23)
        Me.Label10.TabIndex = 684
        Me.Label10.Text = Global.Microsoft.VisualBasic.ChrW(61614)
        '
        'RHOOPDIATextBox
        '
        Me.RHOOPDIATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "RHOOPDIA", True))
        Me.RHOOPDIATextBox.Location = New System.Drawing.Point(772, 410)
        Me.RHOOPDIATextBox.Name = "RHOOPDIATextBox"
        Me.RHOOPDIATextBox.Size = New System.Drawing.Size(100, 20)
        Me.RHOOPDIATextBox.TabIndex = 15
        '
        'RHOOPSPATextBox
        '
        Me.RHOOPSPATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "RHOOPSPA", True))
        Me.RHOOPSPATextBox.Location = New System.Drawing.Point(772, 436)
        Me.RHOOPSPATextBox.Name = "RHOOPSPATextBox"
        Me.RHOOPSPATextBox.Size = New System.Drawing.Size(100, 20)
        Me.RHOOPSPATextBox.TabIndex = 16
        '
        'STRPERIODTextBox
        '
        Me.STRPERIODTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "STRPERIOD", True))
        Me.STRPERIODTextBox.Location = New System.Drawing.Point(772, 494)
        Me.STRPERIODTextBox.Name = "STRPERIODTextBox"
        Me.STRPERIODTextBox.Size = New System.Drawing.Size(100, 20)
        Me.STRPERIODTextBox.TabIndex = 18
        '
        'SPLICELTTextBox
        '
        Me.SPLICELTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SPLICELT", True))
        Me.SPLICELTTextBox.Location = New System.Drawing.Point(772, 584)
        Me.SPLICELTTextBox.Name = "SPLICELTTextBox"
        Me.SPLICELTTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SPLICELTTextBox.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(422, 601)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(328, 17)
        Me.Label12.TabIndex = 689
        Me.Label12.Text = "(Please enter ""-1"" if no lap splice is in the hinge zone.) "
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.LightCoral
        Me.Button16.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(425, 689)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 23)
        Me.Button16.TabIndex = 1007
        Me.Button16.Text = " Help"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(799, 688)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 1009
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(718, 688)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 1008
        Me.Button3.Text = "Apply"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(422, 505)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(344, 17)
        Me.Label15.TabIndex = 1010
        Me.Label15.Text = "(Please enter ""-1"" if low-cycle fatigue is not considered.) "
        '
        'InelasticTableAdapter
        '
        Me.InelasticTableAdapter.ClearBeforeFill = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(637, 567)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 17)
        Me.Label16.TabIndex = 1011
        Me.Label16.Text = " (  e.g. 0.01  ) "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Value1TextBox)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(425, 622)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(460, 52)
        Me.GroupBox2.TabIndex = 1016
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Analysis Control"
        '
        'Value1TextBox
        '
        Me.Value1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Value1", True))
        Me.Value1TextBox.Location = New System.Drawing.Point(347, 20)
        Me.Value1TextBox.Name = "Value1TextBox"
        Me.Value1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Value1TextBox.TabIndex = 1016
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 17)
        Me.Label2.TabIndex = 657
        Me.Label2.Text = "Maximum Curvature Analyzed  :"
        '
        'LTextBox
        '
        Me.LTextBox.Location = New System.Drawing.Point(617, 691)
        Me.LTextBox.Name = "LTextBox"
        Me.LTextBox.Size = New System.Drawing.Size(10, 20)
        Me.LTextBox.TabIndex = 1017
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(231, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 19)
        Me.Label19.TabIndex = 1020
        Me.Label19.Text = "( Ye )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(273, 427)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 19)
        Me.Label24.TabIndex = 1024
        Me.Label24.Text = "( Ze )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(692, 47)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 16)
        Me.Label25.TabIndex = 1026
        Me.Label25.Text = "( HH )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(692, 73)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 16)
        Me.Label26.TabIndex = 1027
        Me.Label26.Text = "( UU )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Dialog36
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(900, 727)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LTextBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(YS9Label)
        Me.Controls.Add(Me.SPLICELTTextBox)
        Me.Controls.Add(YS8Label)
        Me.Controls.Add(Me.STRPERIODTextBox)
        Me.Controls.Add(YS7Label)
        Me.Controls.Add(Me.RHOOPSPATextBox)
        Me.Controls.Add(YS6Label)
        Me.Controls.Add(Me.RHOOPDIATextBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(YS5Label)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(YS4Label)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(YS3Label)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(YS2Label)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(YS1Label)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.RC1_GLabel)
        Me.Controls.Add(Me.TextBox27)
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
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog36"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dialog36"
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

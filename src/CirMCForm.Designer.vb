<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CirMCForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim RC1_SPLICELTLabel As System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Value1TextBox = New System.Windows.Forms.TextBox
        Me.InelasticBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AccessDatabase1DataSet = New Instruct.AccessDatabase1DataSet
        Me.Label15 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.RC1_STRPERIODLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.RC1_GLabel = New System.Windows.Forms.Label
        Me.RC1_IREV4Label = New System.Windows.Forms.Label
        Me.RC1_HHLabel = New System.Windows.Forms.Label
        Me.RC1_UULabel = New System.Windows.Forms.Label
        Me.RC1_STLabel = New System.Windows.Forms.Label
        Me.RC1_IREV1Label = New System.Windows.Forms.Label
        Me.RC1_IREV2Label = New System.Windows.Forms.Label
        Me.RC1_RATIO3Label = New System.Windows.Forms.Label
        Me.RC1_NLBARLabel = New System.Windows.Forms.Label
        Me.RC1_YSHOOPLabel = New System.Windows.Forms.Label
        Me.RC1_YSLabel = New System.Windows.Forms.Label
        Me.RC1_EMLabel = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SPLICELTTextBox = New System.Windows.Forms.TextBox
        Me.STRPERIODTextBox = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.InelasticTableAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
        Me.Label1 = New System.Windows.Forms.Label
        RC1_SPLICELTLabel = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RC1_SPLICELTLabel
        '
        RC1_SPLICELTLabel.AutoSize = True
        RC1_SPLICELTLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RC1_SPLICELTLabel.Location = New System.Drawing.Point(441, 413)
        RC1_SPLICELTLabel.Name = "RC1_SPLICELTLabel"
        RC1_SPLICELTLabel.Size = New System.Drawing.Size(285, 17)
        RC1_SPLICELTLabel.TabIndex = 1246
        RC1_SPLICELTLabel.Text = "Lap Splice Length in the Plastic Hinge Region :"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(40, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(365, 350)
        Me.Panel1.TabIndex = 660
        '
        'LTextBox
        '
        Me.LTextBox.Location = New System.Drawing.Point(106, 480)
        Me.LTextBox.Name = "LTextBox"
        Me.LTextBox.Size = New System.Drawing.Size(18, 20)
        Me.LTextBox.TabIndex = 1252
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Value1TextBox)
        Me.GroupBox2.Location = New System.Drawing.Point(437, 480)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(463, 55)
        Me.GroupBox2.TabIndex = 1282
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Analysis Control"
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
        'Value1TextBox
        '
        Me.Value1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Value1", True))
        Me.Value1TextBox.Location = New System.Drawing.Point(354, 22)
        Me.Value1TextBox.Name = "Value1TextBox"
        Me.Value1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Value1TextBox.TabIndex = 1283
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
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(441, 333)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(344, 17)
        Me.Label15.TabIndex = 1250
        Me.Label15.Text = "(Please enter ""-1"" if low-cycle fatigue is not considered.) "
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(934, 101)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 23)
        Me.Button3.TabIndex = 1291
        Me.Button3.Text = "Apply"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.LightCoral
        Me.Button16.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(934, 55)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 23)
        Me.Button16.TabIndex = 1290
        Me.Button16.Text = " Help"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(441, 430)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(320, 17)
        Me.Label12.TabIndex = 1247
        Me.Label12.Text = "(Please enter ""-1"" if no lap splice is in the hinge zone)"
        '
        'RC1_STRPERIODLabel
        '
        Me.RC1_STRPERIODLabel.AutoSize = True
        Me.RC1_STRPERIODLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_STRPERIODLabel.Location = New System.Drawing.Point(441, 318)
        Me.RC1_STRPERIODLabel.Name = "RC1_STRPERIODLabel"
        Me.RC1_STRPERIODLabel.Size = New System.Drawing.Size(152, 17)
        Me.RC1_STRPERIODLabel.TabIndex = 1245
        Me.RC1_STRPERIODLabel.Text = "Structural Period  (sec) :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(656, 395)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 17)
        Me.Label2.TabIndex = 1244
        Me.Label2.Text = " (  e.g. 0.01  ) "
        '
        'TextBox16
        '
        Me.TextBox16.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f1", True))
        Me.TextBox16.Location = New System.Drawing.Point(791, 452)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(100, 20)
        Me.TextBox16.TabIndex = 1281
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(84, 480)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(16, 20)
        Me.TextBox15.TabIndex = 1242
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(40, 480)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(16, 20)
        Me.TextBox14.TabIndex = 1241
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(62, 480)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(16, 20)
        Me.TextBox13.TabIndex = 1240
        '
        'RC1_GLabel
        '
        Me.RC1_GLabel.AutoSize = True
        Me.RC1_GLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_GLabel.Location = New System.Drawing.Point(441, 133)
        Me.RC1_GLabel.Name = "RC1_GLabel"
        Me.RC1_GLabel.Size = New System.Drawing.Size(191, 17)
        Me.RC1_GLabel.TabIndex = 1239
        Me.RC1_GLabel.Text = "Concrete Shear Modulus (ksi) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RC1_IREV4Label
        '
        Me.RC1_IREV4Label.AutoSize = True
        Me.RC1_IREV4Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV4Label.Location = New System.Drawing.Point(441, 159)
        Me.RC1_IREV4Label.Name = "RC1_IREV4Label"
        Me.RC1_IREV4Label.Size = New System.Drawing.Size(217, 17)
        Me.RC1_IREV4Label.TabIndex = 1238
        Me.RC1_IREV4Label.Text = "Diameter of Longitudinal Bars (in) :"
        '
        'RC1_HHLabel
        '
        Me.RC1_HHLabel.AutoSize = True
        Me.RC1_HHLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_HHLabel.Location = New System.Drawing.Point(441, 55)
        Me.RC1_HHLabel.Name = "RC1_HHLabel"
        Me.RC1_HHLabel.Size = New System.Drawing.Size(159, 17)
        Me.RC1_HHLabel.TabIndex = 1230
        Me.RC1_HHLabel.Text = "Diameter of Column (in) :"
        '
        'RC1_UULabel
        '
        Me.RC1_UULabel.AutoSize = True
        Me.RC1_UULabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_UULabel.Location = New System.Drawing.Point(441, 81)
        Me.RC1_UULabel.Name = "RC1_UULabel"
        Me.RC1_UULabel.Size = New System.Drawing.Size(133, 17)
        Me.RC1_UULabel.TabIndex = 1231
        Me.RC1_UULabel.Text = "Concrete Cover (in) :"
        '
        'RC1_STLabel
        '
        Me.RC1_STLabel.AutoSize = True
        Me.RC1_STLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_STLabel.Location = New System.Drawing.Point(441, 107)
        Me.RC1_STLabel.Name = "RC1_STLabel"
        Me.RC1_STLabel.Size = New System.Drawing.Size(205, 17)
        Me.RC1_STLabel.TabIndex = 1232
        Me.RC1_STLabel.Text = "Concrete 28 Days Strength (ksi) :"
        '
        'RC1_IREV1Label
        '
        Me.RC1_IREV1Label.AutoSize = True
        Me.RC1_IREV1Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV1Label.Location = New System.Drawing.Point(441, 237)
        Me.RC1_IREV1Label.Name = "RC1_IREV1Label"
        Me.RC1_IREV1Label.Size = New System.Drawing.Size(237, 17)
        Me.RC1_IREV1Label.TabIndex = 1233
        Me.RC1_IREV1Label.Text = "Diameter of Hoop / Spiral Rebars (in) :"
        '
        'RC1_IREV2Label
        '
        Me.RC1_IREV2Label.AutoSize = True
        Me.RC1_IREV2Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV2Label.Location = New System.Drawing.Point(441, 263)
        Me.RC1_IREV2Label.Name = "RC1_IREV2Label"
        Me.RC1_IREV2Label.Size = New System.Drawing.Size(182, 17)
        Me.RC1_IREV2Label.TabIndex = 1234
        Me.RC1_IREV2Label.Text = "Spacing of Hoop / Spiral (in) :"
        '
        'RC1_RATIO3Label
        '
        Me.RC1_RATIO3Label.AutoSize = True
        Me.RC1_RATIO3Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_RATIO3Label.Location = New System.Drawing.Point(441, 381)
        Me.RC1_RATIO3Label.Name = "RC1_RATIO3Label"
        Me.RC1_RATIO3Label.Size = New System.Drawing.Size(308, 17)
        Me.RC1_RATIO3Label.TabIndex = 1235
        Me.RC1_RATIO3Label.Text = "Post-Yield Stiffness Ratio of  Longitudinal Rebars :"
        '
        'RC1_NLBARLabel
        '
        Me.RC1_NLBARLabel.AutoSize = True
        Me.RC1_NLBARLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_NLBARLabel.Location = New System.Drawing.Point(441, 185)
        Me.RC1_NLBARLabel.Name = "RC1_NLBARLabel"
        Me.RC1_NLBARLabel.Size = New System.Drawing.Size(186, 17)
        Me.RC1_NLBARLabel.TabIndex = 1236
        Me.RC1_NLBARLabel.Text = "Number of Longitudinal Bars :"
        '
        'RC1_YSHOOPLabel
        '
        Me.RC1_YSHOOPLabel.AutoSize = True
        Me.RC1_YSHOOPLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_YSHOOPLabel.Location = New System.Drawing.Point(441, 290)
        Me.RC1_YSHOOPLabel.Name = "RC1_YSHOOPLabel"
        Me.RC1_YSHOOPLabel.Size = New System.Drawing.Size(213, 17)
        Me.RC1_YSHOOPLabel.TabIndex = 1237
        Me.RC1_YSHOOPLabel.Text = "Yield Stress of Hoop / Spiral (ksi) :"
        '
        'RC1_YSLabel
        '
        Me.RC1_YSLabel.AutoSize = True
        Me.RC1_YSLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_YSLabel.Location = New System.Drawing.Point(441, 211)
        Me.RC1_YSLabel.Name = "RC1_YSLabel"
        Me.RC1_YSLabel.Size = New System.Drawing.Size(239, 17)
        Me.RC1_YSLabel.TabIndex = 1228
        Me.RC1_YSLabel.Text = "Yield Stress of Longitudinal Bars (ksi) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RC1_EMLabel
        '
        Me.RC1_EMLabel.AutoSize = True
        Me.RC1_EMLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_EMLabel.Location = New System.Drawing.Point(441, 357)
        Me.RC1_EMLabel.Name = "RC1_EMLabel"
        Me.RC1_EMLabel.Size = New System.Drawing.Size(274, 17)
        Me.RC1_EMLabel.TabIndex = 1229
        Me.RC1_EMLabel.Text = "Elastic Modulus of Steel (ksi)  ( e.g. 29000 ) :"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "HH", True))
        Me.TextBox1.Location = New System.Drawing.Point(791, 54)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 1267
        '
        'SPLICELTTextBox
        '
        Me.SPLICELTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SPLICELT", True))
        Me.SPLICELTTextBox.Location = New System.Drawing.Point(791, 415)
        Me.SPLICELTTextBox.Name = "SPLICELTTextBox"
        Me.SPLICELTTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SPLICELTTextBox.TabIndex = 1280
        '
        'STRPERIODTextBox
        '
        Me.STRPERIODTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "STRPERIOD", True))
        Me.STRPERIODTextBox.Location = New System.Drawing.Point(791, 322)
        Me.STRPERIODTextBox.Name = "STRPERIODTextBox"
        Me.STRPERIODTextBox.Size = New System.Drawing.Size(100, 20)
        Me.STRPERIODTextBox.TabIndex = 1277
        '
        'TextBox12
        '
        Me.TextBox12.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "RATIO3", True))
        Me.TextBox12.Location = New System.Drawing.Point(791, 384)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(100, 20)
        Me.TextBox12.TabIndex = 1279
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "EM", True))
        Me.TextBox11.Location = New System.Drawing.Point(791, 353)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(100, 20)
        Me.TextBox11.TabIndex = 1278
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "YSHOOP", True))
        Me.TextBox10.Location = New System.Drawing.Point(791, 291)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(100, 20)
        Me.TextBox10.TabIndex = 1276
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV2", True))
        Me.TextBox9.Location = New System.Drawing.Point(791, 263)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 20)
        Me.TextBox9.TabIndex = 1275
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV1", True))
        Me.TextBox8.Location = New System.Drawing.Point(791, 237)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 1274
        '
        'TextBox7
        '
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "YS", True))
        Me.TextBox7.Location = New System.Drawing.Point(791, 211)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 20)
        Me.TextBox7.TabIndex = 1273
        '
        'TextBox6
        '
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "NLBAR", True))
        Me.TextBox6.Location = New System.Drawing.Point(791, 185)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 1272
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV4", True))
        Me.TextBox5.Location = New System.Drawing.Point(791, 159)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 1271
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "G", True))
        Me.TextBox4.Location = New System.Drawing.Point(791, 133)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 1270
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "ST", True))
        Me.TextBox3.Location = New System.Drawing.Point(791, 107)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 1269
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "UU", True))
        Me.TextBox2.Location = New System.Drawing.Point(791, 81)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 1268
        '
        'InelasticTableAdapter
        '
        Me.InelasticTableAdapter.ClearBeforeFill = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(441, 455)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(330, 17)
        Me.Label1.TabIndex = 1282
        Me.Label1.Text = "Applied Axial Load  (kip)  ( Positive in Compression ) :"
        '
        'CirMCForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(1284, 936)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SPLICELTTextBox)
        Me.Controls.Add(Me.STRPERIODTextBox)
        Me.Controls.Add(Me.TextBox12)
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
        Me.Controls.Add(Me.LTextBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(RC1_SPLICELTLabel)
        Me.Controls.Add(Me.RC1_STRPERIODLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.RC1_GLabel)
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
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CirMCForm"
        Me.Text = "Moment Curvature Circular"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RC1_STRPERIODLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents RC1_GLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_IREV4Label As System.Windows.Forms.Label
    Friend WithEvents RC1_HHLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_UULabel As System.Windows.Forms.Label
    Friend WithEvents RC1_STLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_IREV1Label As System.Windows.Forms.Label
    Friend WithEvents RC1_IREV2Label As System.Windows.Forms.Label
    Friend WithEvents RC1_RATIO3Label As System.Windows.Forms.Label
    Friend WithEvents RC1_NLBARLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_YSHOOPLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_YSLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_EMLabel As System.Windows.Forms.Label
    Friend WithEvents AccessDatabase1DataSet As Instruct.AccessDatabase1DataSet
    Friend WithEvents InelasticBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InelasticTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Value1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SPLICELTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents STRPERIODTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

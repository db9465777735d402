<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RectMCForm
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
        Dim RC1_STRPERIODLabel As System.Windows.Forms.Label
        Dim RC1_RHOOPSPALabel As System.Windows.Forms.Label
        Dim RC1_RHOOPDIALabel As System.Windows.Forms.Label
        Dim Value5Label As System.Windows.Forms.Label
        Dim Value4Label As System.Windows.Forms.Label
        Dim Value3Label As System.Windows.Forms.Label
        Dim Value2Label As System.Windows.Forms.Label
        Dim Value1Label As System.Windows.Forms.Label
        Me.LTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Value1TextBox = New System.Windows.Forms.TextBox
        Me.InelasticBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AccessDatabase1DataSet = New Instruct.AccessDatabase1DataSet
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.InelasticTableAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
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
        Me.SPLICELTTextBox = New System.Windows.Forms.TextBox
        Me.STRPERIODTextBox = New System.Windows.Forms.TextBox
        Me.RHOOPSPATextBox = New System.Windows.Forms.TextBox
        Me.RHOOPDIATextBox = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        RC1_SPLICELTLabel = New System.Windows.Forms.Label
        RC1_STRPERIODLabel = New System.Windows.Forms.Label
        RC1_RHOOPSPALabel = New System.Windows.Forms.Label
        RC1_RHOOPDIALabel = New System.Windows.Forms.Label
        Value5Label = New System.Windows.Forms.Label
        Value4Label = New System.Windows.Forms.Label
        Value3Label = New System.Windows.Forms.Label
        Value2Label = New System.Windows.Forms.Label
        Value1Label = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RC1_SPLICELTLabel
        '
        RC1_SPLICELTLabel.AutoSize = True
        RC1_SPLICELTLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RC1_SPLICELTLabel.Location = New System.Drawing.Point(438, 568)
        RC1_SPLICELTLabel.Name = "RC1_SPLICELTLabel"
        RC1_SPLICELTLabel.Size = New System.Drawing.Size(285, 17)
        RC1_SPLICELTLabel.TabIndex = 1324
        RC1_SPLICELTLabel.Text = "Lap Splice Length in the Plastic Hinge Region :"
        '
        'RC1_STRPERIODLabel
        '
        RC1_STRPERIODLabel.AutoSize = True
        RC1_STRPERIODLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RC1_STRPERIODLabel.Location = New System.Drawing.Point(438, 485)
        RC1_STRPERIODLabel.Name = "RC1_STRPERIODLabel"
        RC1_STRPERIODLabel.Size = New System.Drawing.Size(148, 17)
        RC1_STRPERIODLabel.TabIndex = 1323
        RC1_STRPERIODLabel.Text = "Structural Period (sec) :"
        '
        'RC1_RHOOPSPALabel
        '
        RC1_RHOOPSPALabel.AutoSize = True
        RC1_RHOOPSPALabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RC1_RHOOPSPALabel.Location = New System.Drawing.Point(438, 433)
        RC1_RHOOPSPALabel.Name = "RC1_RHOOPSPALabel"
        RC1_RHOOPSPALabel.Size = New System.Drawing.Size(143, 17)
        RC1_RHOOPSPALabel.TabIndex = 1322
        RC1_RHOOPSPALabel.Text = "Spacing of Hoops (in) :"
        '
        'RC1_RHOOPDIALabel
        '
        RC1_RHOOPDIALabel.AutoSize = True
        RC1_RHOOPDIALabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RC1_RHOOPDIALabel.Location = New System.Drawing.Point(438, 407)
        RC1_RHOOPDIALabel.Name = "RC1_RHOOPDIALabel"
        RC1_RHOOPDIALabel.Size = New System.Drawing.Size(198, 17)
        RC1_RHOOPDIALabel.TabIndex = 1320
        RC1_RHOOPDIALabel.Text = "Diameter of Hoops Rebars (in) :"
        '
        'Value5Label
        '
        Value5Label.AutoSize = True
        Value5Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value5Label.Location = New System.Drawing.Point(438, 302)
        Value5Label.Name = "Value5Label"
        Value5Label.Size = New System.Drawing.Size(219, 17)
        Value5Label.TabIndex = 1314
        Value5Label.Text = "Number of  Side Longitudinal Bars :"
        '
        'Value4Label
        '
        Value4Label.AutoSize = True
        Value4Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value4Label.Location = New System.Drawing.Point(438, 275)
        Value4Label.Name = "Value4Label"
        Value4Label.Size = New System.Drawing.Size(250, 17)
        Value4Label.TabIndex = 1313
        Value4Label.Text = "Diameter of  Side Longitudinal Bars (in) :"
        '
        'Value3Label
        '
        Value3Label.AutoSize = True
        Value3Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value3Label.Location = New System.Drawing.Point(438, 250)
        Value3Label.Name = "Value3Label"
        Value3Label.Size = New System.Drawing.Size(237, 17)
        Value3Label.TabIndex = 1312
        Value3Label.Text = "Number of  Bottom Longitudinal Bars :"
        '
        'Value2Label
        '
        Value2Label.AutoSize = True
        Value2Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value2Label.Location = New System.Drawing.Point(438, 224)
        Value2Label.Name = "Value2Label"
        Value2Label.Size = New System.Drawing.Size(268, 17)
        Value2Label.TabIndex = 1311
        Value2Label.Text = "Diameter of  Bottom Longitudinal Bars (in) :"
        '
        'Value1Label
        '
        Value1Label.AutoSize = True
        Value1Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value1Label.Location = New System.Drawing.Point(438, 173)
        Value1Label.Name = "Value1Label"
        Value1Label.Size = New System.Drawing.Size(248, 17)
        Value1Label.TabIndex = 1310
        Value1Label.Text = "Diameter of  Top Longitudinal Bars (in) :"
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
        Me.GroupBox2.Location = New System.Drawing.Point(434, 633)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(463, 58)
        Me.GroupBox2.TabIndex = 1352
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
        Me.Value1TextBox.TabIndex = 1353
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
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(934, 91)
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
        Me.Button16.Location = New System.Drawing.Point(934, 42)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 23)
        Me.Button16.TabIndex = 1290
        Me.Button16.Text = " Help"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'TextBox16
        '
        Me.TextBox16.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f1", True))
        Me.TextBox16.Location = New System.Drawing.Point(788, 607)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(100, 20)
        Me.TextBox16.TabIndex = 1351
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
        'InelasticTableAdapter
        '
        Me.InelasticTableAdapter.ClearBeforeFill = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(438, 608)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(330, 17)
        Me.Label1.TabIndex = 1282
        Me.Label1.Text = "Applied Axial Load  (kip)  ( Positive in Compression ) :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(272, 423)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 19)
        Me.Label24.TabIndex = 1297
        Me.Label24.Text = "( Ze )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(230, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 19)
        Me.Label19.TabIndex = 1296
        Me.Label19.Text = "( Ye )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(190, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 23)
        Me.Label11.TabIndex = 1295
        Me.Label11.Text = Global.Microsoft.VisualBasic.ChrW(61614)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(115, 423)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 19)
        Me.Label9.TabIndex = 1294
        Me.Label9.Text = "Pushover Direction"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Symbol", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(245, 423)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 21)
        Me.Label8.TabIndex = 1293
        Me.Label8.Text = Global.Microsoft.VisualBasic.ChrW(61615)
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(40, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 350)
        Me.Panel1.TabIndex = 1292
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(708, 69)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 16)
        Me.Label26.TabIndex = 1329
        Me.Label26.Text = "( UU )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(708, 43)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 16)
        Me.Label25.TabIndex = 1328
        Me.Label25.Text = "( HH )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(653, 551)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 17)
        Me.Label16.TabIndex = 1326
        Me.Label16.Text = " (  e.g. 0.01  ) "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(438, 585)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(328, 17)
        Me.Label12.TabIndex = 1325
        Me.Label12.Text = "(Please enter ""-1"" if no lap splice is in the hinge zone.) "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(733, 349)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 23)
        Me.Label10.TabIndex = 1321
        Me.Label10.Text = Global.Microsoft.VisualBasic.ChrW(61614)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(678, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 23)
        Me.Label14.TabIndex = 1319
        Me.Label14.Text = Global.Microsoft.VisualBasic.ChrW(61614)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(681, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 20)
        Me.Label13.TabIndex = 1318
        Me.Label13.Text = Global.Microsoft.VisualBasic.ChrW(61615)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(740, 381)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 20)
        Me.Label7.TabIndex = 1317
        Me.Label7.Text = Global.Microsoft.VisualBasic.ChrW(61615)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(681, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 19)
        Me.Label6.TabIndex = 1316
        Me.Label6.Text = "( ³  2 )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label3.Location = New System.Drawing.Point(657, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 19)
        Me.Label3.TabIndex = 1315
        Me.Label3.Text = "( ³  2 )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RC1_GLabel
        '
        Me.RC1_GLabel.AutoSize = True
        Me.RC1_GLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_GLabel.Location = New System.Drawing.Point(438, 145)
        Me.RC1_GLabel.Name = "RC1_GLabel"
        Me.RC1_GLabel.Size = New System.Drawing.Size(191, 17)
        Me.RC1_GLabel.TabIndex = 1309
        Me.RC1_GLabel.Text = "Concrete Shear Modulus (ksi) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RC1_IREV4Label
        '
        Me.RC1_IREV4Label.AutoSize = True
        Me.RC1_IREV4Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV4Label.Location = New System.Drawing.Point(438, 95)
        Me.RC1_IREV4Label.Name = "RC1_IREV4Label"
        Me.RC1_IREV4Label.Size = New System.Drawing.Size(133, 17)
        Me.RC1_IREV4Label.TabIndex = 1308
        Me.RC1_IREV4Label.Text = "Concrete Cover (in) :"
        '
        'RC1_HHLabel
        '
        Me.RC1_HHLabel.AutoSize = True
        Me.RC1_HHLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_HHLabel.Location = New System.Drawing.Point(438, 42)
        Me.RC1_HHLabel.Name = "RC1_HHLabel"
        Me.RC1_HHLabel.Size = New System.Drawing.Size(234, 17)
        Me.RC1_HHLabel.TabIndex = 1300
        Me.RC1_HHLabel.Text = "Width of Column including Cover (in) :"
        '
        'RC1_UULabel
        '
        Me.RC1_UULabel.AutoSize = True
        Me.RC1_UULabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_UULabel.Location = New System.Drawing.Point(438, 68)
        Me.RC1_UULabel.Name = "RC1_UULabel"
        Me.RC1_UULabel.Size = New System.Drawing.Size(235, 17)
        Me.RC1_UULabel.TabIndex = 1301
        Me.RC1_UULabel.Text = "Depth of Column including Cover (in) :"
        '
        'RC1_STLabel
        '
        Me.RC1_STLabel.AutoSize = True
        Me.RC1_STLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_STLabel.Location = New System.Drawing.Point(438, 119)
        Me.RC1_STLabel.Name = "RC1_STLabel"
        Me.RC1_STLabel.Size = New System.Drawing.Size(205, 17)
        Me.RC1_STLabel.TabIndex = 1302
        Me.RC1_STLabel.Text = "Concrete 28 Days Strength (ksi) :"
        '
        'RC1_IREV1Label
        '
        Me.RC1_IREV1Label.AutoSize = True
        Me.RC1_IREV1Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV1Label.Location = New System.Drawing.Point(438, 355)
        Me.RC1_IREV1Label.Name = "RC1_IREV1Label"
        Me.RC1_IREV1Label.Size = New System.Drawing.Size(296, 17)
        Me.RC1_IREV1Label.TabIndex = 1303
        Me.RC1_IREV1Label.Text = "Volumetric Ratio of  Transverse Reinforcement :"
        '
        'RC1_IREV2Label
        '
        Me.RC1_IREV2Label.AutoSize = True
        Me.RC1_IREV2Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_IREV2Label.Location = New System.Drawing.Point(438, 381)
        Me.RC1_IREV2Label.Name = "RC1_IREV2Label"
        Me.RC1_IREV2Label.Size = New System.Drawing.Size(296, 17)
        Me.RC1_IREV2Label.TabIndex = 1304
        Me.RC1_IREV2Label.Text = "Volumetric Ratio of  Transverse Reinforcement :"
        '
        'RC1_RATIO3Label
        '
        Me.RC1_RATIO3Label.AutoSize = True
        Me.RC1_RATIO3Label.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_RATIO3Label.Location = New System.Drawing.Point(438, 537)
        Me.RC1_RATIO3Label.Name = "RC1_RATIO3Label"
        Me.RC1_RATIO3Label.Size = New System.Drawing.Size(308, 17)
        Me.RC1_RATIO3Label.TabIndex = 1305
        Me.RC1_RATIO3Label.Text = "Post-Yield Stiffness Ratio of  Longitudinal Rebars :"
        '
        'RC1_NLBARLabel
        '
        Me.RC1_NLBARLabel.AutoSize = True
        Me.RC1_NLBARLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_NLBARLabel.Location = New System.Drawing.Point(438, 198)
        Me.RC1_NLBARLabel.Name = "RC1_NLBARLabel"
        Me.RC1_NLBARLabel.Size = New System.Drawing.Size(217, 17)
        Me.RC1_NLBARLabel.TabIndex = 1306
        Me.RC1_NLBARLabel.Text = "Number of  Top Longitudinal Bars :"
        '
        'RC1_YSHOOPLabel
        '
        Me.RC1_YSHOOPLabel.AutoSize = True
        Me.RC1_YSHOOPLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_YSHOOPLabel.Location = New System.Drawing.Point(438, 459)
        Me.RC1_YSHOOPLabel.Name = "RC1_YSHOOPLabel"
        Me.RC1_YSHOOPLabel.Size = New System.Drawing.Size(297, 17)
        Me.RC1_YSHOOPLabel.TabIndex = 1307
        Me.RC1_YSHOOPLabel.Text = "Yield Stress of  Transverse Reinforcement (ksi) :"
        '
        'RC1_YSLabel
        '
        Me.RC1_YSLabel.AutoSize = True
        Me.RC1_YSLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_YSLabel.Location = New System.Drawing.Point(438, 329)
        Me.RC1_YSLabel.Name = "RC1_YSLabel"
        Me.RC1_YSLabel.Size = New System.Drawing.Size(239, 17)
        Me.RC1_YSLabel.TabIndex = 1298
        Me.RC1_YSLabel.Text = "Yield Stress of Longitudinal Bars (ksi) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RC1_EMLabel
        '
        Me.RC1_EMLabel.AutoSize = True
        Me.RC1_EMLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC1_EMLabel.Location = New System.Drawing.Point(438, 511)
        Me.RC1_EMLabel.Name = "RC1_EMLabel"
        Me.RC1_EMLabel.Size = New System.Drawing.Size(274, 17)
        Me.RC1_EMLabel.TabIndex = 1299
        Me.RC1_EMLabel.Text = "Elastic Modulus of Steel (ksi)  ( e.g. 29000 ) :"
        '
        'SPLICELTTextBox
        '
        Me.SPLICELTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SPLICELT", True))
        Me.SPLICELTTextBox.Location = New System.Drawing.Point(788, 568)
        Me.SPLICELTTextBox.Name = "SPLICELTTextBox"
        Me.SPLICELTTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SPLICELTTextBox.TabIndex = 1350
        '
        'STRPERIODTextBox
        '
        Me.STRPERIODTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "STRPERIOD", True))
        Me.STRPERIODTextBox.Location = New System.Drawing.Point(788, 484)
        Me.STRPERIODTextBox.Name = "STRPERIODTextBox"
        Me.STRPERIODTextBox.Size = New System.Drawing.Size(100, 20)
        Me.STRPERIODTextBox.TabIndex = 1347
        '
        'RHOOPSPATextBox
        '
        Me.RHOOPSPATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "RHOOPSPA", True))
        Me.RHOOPSPATextBox.Location = New System.Drawing.Point(788, 432)
        Me.RHOOPSPATextBox.Name = "RHOOPSPATextBox"
        Me.RHOOPSPATextBox.Size = New System.Drawing.Size(100, 20)
        Me.RHOOPSPATextBox.TabIndex = 1345
        '
        'RHOOPDIATextBox
        '
        Me.RHOOPDIATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "RHOOPDIA", True))
        Me.RHOOPDIATextBox.Location = New System.Drawing.Point(788, 406)
        Me.RHOOPDIATextBox.Name = "RHOOPDIATextBox"
        Me.RHOOPDIATextBox.Size = New System.Drawing.Size(100, 20)
        Me.RHOOPDIATextBox.TabIndex = 1344
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "NLBARS", True))
        Me.TextBox11.Location = New System.Drawing.Point(788, 302)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(100, 20)
        Me.TextBox11.TabIndex = 1340
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SMAT35", True))
        Me.TextBox10.Location = New System.Drawing.Point(788, 276)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(100, 20)
        Me.TextBox10.TabIndex = 1339
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "NLBARB", True))
        Me.TextBox9.Location = New System.Drawing.Point(788, 250)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 20)
        Me.TextBox9.TabIndex = 1338
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SMAT33", True))
        Me.TextBox8.Location = New System.Drawing.Point(788, 224)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 1337
        '
        'TextBox6
        '
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "SMAT31", True))
        Me.TextBox6.Location = New System.Drawing.Point(788, 172)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 1335
        '
        'TextBox27
        '
        Me.TextBox27.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "RATIO3", True))
        Me.TextBox27.Location = New System.Drawing.Point(788, 538)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(100, 20)
        Me.TextBox27.TabIndex = 1349
        '
        'TextBox26
        '
        Me.TextBox26.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "EM", True))
        Me.TextBox26.Location = New System.Drawing.Point(788, 510)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(100, 20)
        Me.TextBox26.TabIndex = 1348
        '
        'TextBox25
        '
        Me.TextBox25.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "YSHOOP", True))
        Me.TextBox25.Location = New System.Drawing.Point(788, 458)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(100, 20)
        Me.TextBox25.TabIndex = 1346
        '
        'TextBox24
        '
        Me.TextBox24.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV2", True))
        Me.TextBox24.Location = New System.Drawing.Point(788, 380)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(100, 20)
        Me.TextBox24.TabIndex = 1343
        '
        'TextBox23
        '
        Me.TextBox23.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV1", True))
        Me.TextBox23.Location = New System.Drawing.Point(788, 354)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(100, 20)
        Me.TextBox23.TabIndex = 1342
        '
        'TextBox22
        '
        Me.TextBox22.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "YS", True))
        Me.TextBox22.Location = New System.Drawing.Point(788, 328)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(100, 20)
        Me.TextBox22.TabIndex = 1341
        '
        'TextBox7
        '
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "NLBAR", True))
        Me.TextBox7.Location = New System.Drawing.Point(788, 198)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 20)
        Me.TextBox7.TabIndex = 1336
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "IREV4", True))
        Me.TextBox3.Location = New System.Drawing.Point(788, 94)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 1332
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "G", True))
        Me.TextBox5.Location = New System.Drawing.Point(788, 146)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 1334
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "ST", True))
        Me.TextBox4.Location = New System.Drawing.Point(788, 120)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 1333
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "UU", True))
        Me.TextBox2.Location = New System.Drawing.Point(788, 68)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 1331
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "HH", True))
        Me.TextBox1.Location = New System.Drawing.Point(788, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 1330
        '
        'RectMCForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(1284, 936)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.SPLICELTTextBox)
        Me.Controls.Add(Me.STRPERIODTextBox)
        Me.Controls.Add(Me.RHOOPSPATextBox)
        Me.Controls.Add(Me.RHOOPDIATextBox)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox27)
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
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(RC1_SPLICELTLabel)
        Me.Controls.Add(RC1_STRPERIODLabel)
        Me.Controls.Add(RC1_RHOOPSPALabel)
        Me.Controls.Add(RC1_RHOOPDIALabel)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Value5Label)
        Me.Controls.Add(Value4Label)
        Me.Controls.Add(Value3Label)
        Me.Controls.Add(Value2Label)
        Me.Controls.Add(Value1Label)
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
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LTextBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RectMCForm"
        Me.Text = "Moment Curvature Rectangular"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents AccessDatabase1DataSet As Instruct.AccessDatabase1DataSet
    Friend WithEvents InelasticBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InelasticTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
    Friend WithEvents Value1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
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
    Friend WithEvents SPLICELTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents STRPERIODTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RHOOPSPATextBox As System.Windows.Forms.TextBox
    Friend WithEvents RHOOPDIATextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class

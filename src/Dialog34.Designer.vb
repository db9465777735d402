Partial Class Dialog34
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim M1Label As System.Windows.Forms.Label
        Dim M2Label As System.Windows.Forms.Label
        Dim M3Label As System.Windows.Forms.Label
        Dim M4Label As System.Windows.Forms.Label
        Dim M5Label As System.Windows.Forms.Label
        Dim M6Label As System.Windows.Forms.Label
        Dim M7Label As System.Windows.Forms.Label
        Dim P1Label As System.Windows.Forms.Label
        Dim P2Label As System.Windows.Forms.Label
        Dim P3Label As System.Windows.Forms.Label
        Dim P4Label As System.Windows.Forms.Label
        Dim P5Label As System.Windows.Forms.Label
        Dim P6Label As System.Windows.Forms.Label
        Dim P7Label As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dialog34))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.InelasticBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AccessDatabase1DataSet = New Instruct.AccessDatabase1DataSet
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.AxChartSpace1 = New AxOWC10.AxChartSpace
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.f14TextBox = New System.Windows.Forms.TextBox
        Me.f13TextBox = New System.Windows.Forms.TextBox
        Me.f12TextBox = New System.Windows.Forms.TextBox
        Me.f11TextBox = New System.Windows.Forms.TextBox
        Me.f10TextBox = New System.Windows.Forms.TextBox
        Me.f9TextBox = New System.Windows.Forms.TextBox
        Me.f8TextBox = New System.Windows.Forms.TextBox
        Me.InelasticTableAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
        Me.TemplateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TemplateTableAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.TemplateTableAdapter
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        P1Label = New System.Windows.Forms.Label
        P2Label = New System.Windows.Forms.Label
        P3Label = New System.Windows.Forms.Label
        P4Label = New System.Windows.Forms.Label
        P5Label = New System.Windows.Forms.Label
        P6Label = New System.Windows.Forms.Label
        P7Label = New System.Windows.Forms.Label
        M1Label = New System.Windows.Forms.Label
        M2Label = New System.Windows.Forms.Label
        M3Label = New System.Windows.Forms.Label
        M4Label = New System.Windows.Forms.Label
        M5Label = New System.Windows.Forms.Label
        M6Label = New System.Windows.Forms.Label
        M7Label = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Me.GroupBox4.SuspendLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxChartSpace1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'P1Label
        '
        P1Label.AutoSize = True
        P1Label.Location = New System.Drawing.Point(31, 31)
        P1Label.Name = "P1Label"
        P1Label.Size = New System.Drawing.Size(26, 13)
        P1Label.TabIndex = 694
        P1Label.Text = "P1 :"
        '
        'P2Label
        '
        P2Label.AutoSize = True
        P2Label.Location = New System.Drawing.Point(31, 57)
        P2Label.Name = "P2Label"
        P2Label.Size = New System.Drawing.Size(26, 13)
        P2Label.TabIndex = 695
        P2Label.Text = "P2 :"
        '
        'P3Label
        '
        P3Label.AutoSize = True
        P3Label.Location = New System.Drawing.Point(31, 83)
        P3Label.Name = "P3Label"
        P3Label.Size = New System.Drawing.Size(26, 13)
        P3Label.TabIndex = 696
        P3Label.Text = "P3 :"
        '
        'P4Label
        '
        P4Label.AutoSize = True
        P4Label.Location = New System.Drawing.Point(31, 108)
        P4Label.Name = "P4Label"
        P4Label.Size = New System.Drawing.Size(26, 13)
        P4Label.TabIndex = 697
        P4Label.Text = "P4 :"
        '
        'P5Label
        '
        P5Label.AutoSize = True
        P5Label.Location = New System.Drawing.Point(31, 135)
        P5Label.Name = "P5Label"
        P5Label.Size = New System.Drawing.Size(26, 13)
        P5Label.TabIndex = 698
        P5Label.Text = "P5 :"
        '
        'P6Label
        '
        P6Label.AutoSize = True
        P6Label.Location = New System.Drawing.Point(31, 161)
        P6Label.Name = "P6Label"
        P6Label.Size = New System.Drawing.Size(26, 13)
        P6Label.TabIndex = 699
        P6Label.Text = "P6 :"
        '
        'P7Label
        '
        P7Label.AutoSize = True
        P7Label.Location = New System.Drawing.Point(31, 187)
        P7Label.Name = "P7Label"
        P7Label.Size = New System.Drawing.Size(26, 13)
        P7Label.TabIndex = 700
        P7Label.Text = "P7 :"
        '
        'M1Label
        '
        M1Label.AutoSize = True
        M1Label.Location = New System.Drawing.Point(254, 31)
        M1Label.Name = "M1Label"
        M1Label.Size = New System.Drawing.Size(28, 13)
        M1Label.TabIndex = 693
        M1Label.Text = "p 1 :"
        '
        'M2Label
        '
        M2Label.AutoSize = True
        M2Label.Location = New System.Drawing.Point(254, 57)
        M2Label.Name = "M2Label"
        M2Label.Size = New System.Drawing.Size(28, 13)
        M2Label.TabIndex = 694
        M2Label.Text = "p 2 :"
        '
        'M3Label
        '
        M3Label.AutoSize = True
        M3Label.Location = New System.Drawing.Point(254, 83)
        M3Label.Name = "M3Label"
        M3Label.Size = New System.Drawing.Size(28, 13)
        M3Label.TabIndex = 695
        M3Label.Text = "p 3 :"
        '
        'M4Label
        '
        M4Label.AutoSize = True
        M4Label.Location = New System.Drawing.Point(254, 109)
        M4Label.Name = "M4Label"
        M4Label.Size = New System.Drawing.Size(28, 13)
        M4Label.TabIndex = 696
        M4Label.Text = "p 4 :"
        '
        'M5Label
        '
        M5Label.AutoSize = True
        M5Label.Location = New System.Drawing.Point(254, 135)
        M5Label.Name = "M5Label"
        M5Label.Size = New System.Drawing.Size(28, 13)
        M5Label.TabIndex = 697
        M5Label.Text = "p 5 :"
        '
        'M6Label
        '
        M6Label.AutoSize = True
        M6Label.Location = New System.Drawing.Point(254, 161)
        M6Label.Name = "M6Label"
        M6Label.Size = New System.Drawing.Size(28, 13)
        M6Label.TabIndex = 698
        M6Label.Text = "p 6 :"
        '
        'M7Label
        '
        M7Label.AutoSize = True
        M7Label.Location = New System.Drawing.Point(254, 187)
        M7Label.Name = "M7Label"
        M7Label.Size = New System.Drawing.Size(28, 13)
        M7Label.TabIndex = 699
        M7Label.Text = "p 7 :"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.Location = New System.Drawing.Point(13, 126)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(90, 17)
        Label15.TabIndex = 716
        Label15.Text = "(     p2 , P2 ) :"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(13, 105)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(90, 17)
        Label14.TabIndex = 716
        Label14.Text = "(     p3 , P3 ) :"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.Location = New System.Drawing.Point(13, 86)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(90, 17)
        Label13.TabIndex = 716
        Label13.Text = "(     p4 , P4 ) :"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.Location = New System.Drawing.Point(14, 66)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(90, 17)
        Label12.TabIndex = 716
        Label12.Text = "(     p5 , P5 ) :"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(13, 25)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(90, 17)
        Label10.TabIndex = 716
        Label10.Text = "(     p7 , P7 ) :"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.Location = New System.Drawing.Point(13, 45)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(90, 17)
        Label11.TabIndex = 732
        Label11.Text = "(     p6 , P6 ) :"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.Location = New System.Drawing.Point(13, 145)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(90, 17)
        Label16.TabIndex = 715
        Label16.Text = "(     p1 , P1 ) :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.TextBox14)
        Me.GroupBox4.Controls.Add(M7Label)
        Me.GroupBox4.Controls.Add(Me.TextBox13)
        Me.GroupBox4.Controls.Add(P1Label)
        Me.GroupBox4.Controls.Add(Me.TextBox12)
        Me.GroupBox4.Controls.Add(M6Label)
        Me.GroupBox4.Controls.Add(Me.TextBox11)
        Me.GroupBox4.Controls.Add(P2Label)
        Me.GroupBox4.Controls.Add(Me.TextBox10)
        Me.GroupBox4.Controls.Add(Me.TextBox7)
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(M5Label)
        Me.GroupBox4.Controls.Add(Me.TextBox8)
        Me.GroupBox4.Controls.Add(Me.TextBox6)
        Me.GroupBox4.Controls.Add(P7Label)
        Me.GroupBox4.Controls.Add(Me.TextBox5)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(M4Label)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(P3Label)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(M3Label)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(P4Label)
        Me.GroupBox4.Controls.Add(M2Label)
        Me.GroupBox4.Controls.Add(P6Label)
        Me.GroupBox4.Controls.Add(M1Label)
        Me.GroupBox4.Controls.Add(P5Label)
        Me.GroupBox4.Location = New System.Drawing.Point(78, 53)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(431, 227)
        Me.GroupBox4.TabIndex = 693
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Option to Calculate B0 - B3"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(162, 183)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(46, 19)
        Me.Label37.TabIndex = 1102
        Me.Label37.Text = "( kip )"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(162, 157)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(46, 19)
        Me.Label34.TabIndex = 1101
        Me.Label34.Text = "( kip )"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(162, 131)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(46, 19)
        Me.Label35.TabIndex = 1100
        Me.Label35.Text = "( kip )"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(162, 105)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(46, 19)
        Me.Label36.TabIndex = 1099
        Me.Label36.Text = "( kip )"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(162, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(46, 19)
        Me.Label33.TabIndex = 1098
        Me.Label33.Text = "( kip )"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(162, 53)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 19)
        Me.Label32.TabIndex = 1097
        Me.Label32.Text = "( kip )"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(162, 27)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(46, 19)
        Me.Label31.TabIndex = 1096
        Me.Label31.Text = "( kip )"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label9.Location = New System.Drawing.Point(243, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 16)
        Me.Label9.TabIndex = 715
        Me.Label9.Text = "q"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label8.Location = New System.Drawing.Point(243, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 16)
        Me.Label8.TabIndex = 714
        Me.Label8.Text = "q"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label7.Location = New System.Drawing.Point(243, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 16)
        Me.Label7.TabIndex = 713
        Me.Label7.Text = "q"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(243, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 16)
        Me.Label6.TabIndex = 712
        Me.Label6.Text = "q"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label5.Location = New System.Drawing.Point(243, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 16)
        Me.Label5.TabIndex = 711
        Me.Label5.Text = "q"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label4.Location = New System.Drawing.Point(243, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 16)
        Me.Label4.TabIndex = 710
        Me.Label4.Text = "q"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label3.Location = New System.Drawing.Point(243, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 16)
        Me.Label3.TabIndex = 703
        Me.Label3.Text = "q"
        '
        'TextBox14
        '
        Me.TextBox14.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Qp7", True))
        Me.TextBox14.Location = New System.Drawing.Point(293, 184)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(100, 20)
        Me.TextBox14.TabIndex = 709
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
        'TextBox13
        '
        Me.TextBox13.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Qp6", True))
        Me.TextBox13.Location = New System.Drawing.Point(293, 158)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(100, 20)
        Me.TextBox13.TabIndex = 708
        '
        'TextBox12
        '
        Me.TextBox12.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Qp5", True))
        Me.TextBox12.Location = New System.Drawing.Point(293, 132)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(100, 20)
        Me.TextBox12.TabIndex = 707
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Qp4", True))
        Me.TextBox11.Location = New System.Drawing.Point(293, 106)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(100, 20)
        Me.TextBox11.TabIndex = 706
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Qp3", True))
        Me.TextBox10.Location = New System.Drawing.Point(293, 80)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(100, 20)
        Me.TextBox10.TabIndex = 705
        '
        'TextBox7
        '
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PB7", True))
        Me.TextBox7.Location = New System.Drawing.Point(62, 184)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 20)
        Me.TextBox7.TabIndex = 702
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Qp2", True))
        Me.TextBox9.Location = New System.Drawing.Point(293, 54)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 20)
        Me.TextBox9.TabIndex = 704
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Qp1", True))
        Me.TextBox8.Location = New System.Drawing.Point(293, 28)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 703
        '
        'TextBox6
        '
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PB6", True))
        Me.TextBox6.Location = New System.Drawing.Point(62, 158)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 701
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PB5", True))
        Me.TextBox5.Location = New System.Drawing.Point(62, 132)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 700
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PB4", True))
        Me.TextBox4.Location = New System.Drawing.Point(62, 106)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 699
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PB3", True))
        Me.TextBox3.Location = New System.Drawing.Point(62, 80)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 698
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PB2", True))
        Me.TextBox2.Location = New System.Drawing.Point(62, 54)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 697
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PB1", True))
        Me.TextBox1.Location = New System.Drawing.Point(62, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 696
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(12, 16)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(10, 20)
        Me.TextBox15.TabIndex = 694
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Crimson
        Me.Button1.Location = New System.Drawing.Point(119, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(362, 22)
        Me.Button1.TabIndex = 695
        Me.Button1.Text = "Option to Calculate Interaction Curve from R/C Cross-Section"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(44, 16)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(10, 20)
        Me.TextBox31.TabIndex = 698
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(78, 298)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 23)
        Me.Button2.TabIndex = 699
        Me.Button2.Text = "Draw  P  -      p   Curve"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'AxChartSpace1
        '
        Me.AxChartSpace1.DataSource = Nothing
        Me.AxChartSpace1.Enabled = True
        Me.AxChartSpace1.Location = New System.Drawing.Point(78, 335)
        Me.AxChartSpace1.Name = "AxChartSpace1"
        Me.AxChartSpace1.OcxState = CType(resources.GetObject("AxChartSpace1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxChartSpace1.Size = New System.Drawing.Size(431, 294)
        Me.AxChartSpace1.TabIndex = 700
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Symbol", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label1.Location = New System.Drawing.Point(270, 346)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 16)
        Me.Label1.TabIndex = 701
        Me.Label1.Text = "q"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label2.Location = New System.Drawing.Point(139, 301)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 16)
        Me.Label2.TabIndex = 702
        Me.Label2.Text = "q"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(28, 16)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(10, 20)
        Me.TextBox16.TabIndex = 705
        '
        'f14TextBox
        '
        Me.f14TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f14", True))
        Me.f14TextBox.Location = New System.Drawing.Point(12, 209)
        Me.f14TextBox.Name = "f14TextBox"
        Me.f14TextBox.Size = New System.Drawing.Size(10, 20)
        Me.f14TextBox.TabIndex = 720
        '
        'f13TextBox
        '
        Me.f13TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f13", True))
        Me.f13TextBox.Location = New System.Drawing.Point(12, 183)
        Me.f13TextBox.Name = "f13TextBox"
        Me.f13TextBox.Size = New System.Drawing.Size(10, 20)
        Me.f13TextBox.TabIndex = 719
        '
        'f12TextBox
        '
        Me.f12TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f12", True))
        Me.f12TextBox.Location = New System.Drawing.Point(12, 157)
        Me.f12TextBox.Name = "f12TextBox"
        Me.f12TextBox.Size = New System.Drawing.Size(10, 20)
        Me.f12TextBox.TabIndex = 718
        '
        'f11TextBox
        '
        Me.f11TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f11", True))
        Me.f11TextBox.Location = New System.Drawing.Point(12, 131)
        Me.f11TextBox.Name = "f11TextBox"
        Me.f11TextBox.Size = New System.Drawing.Size(10, 20)
        Me.f11TextBox.TabIndex = 717
        '
        'f10TextBox
        '
        Me.f10TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f10", True))
        Me.f10TextBox.Location = New System.Drawing.Point(12, 105)
        Me.f10TextBox.Name = "f10TextBox"
        Me.f10TextBox.Size = New System.Drawing.Size(10, 20)
        Me.f10TextBox.TabIndex = 716
        '
        'f9TextBox
        '
        Me.f9TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f9", True))
        Me.f9TextBox.Location = New System.Drawing.Point(12, 79)
        Me.f9TextBox.Name = "f9TextBox"
        Me.f9TextBox.Size = New System.Drawing.Size(10, 20)
        Me.f9TextBox.TabIndex = 715
        '
        'f8TextBox
        '
        Me.f8TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "f8", True))
        Me.f8TextBox.Location = New System.Drawing.Point(12, 53)
        Me.f8TextBox.Name = "f8TextBox"
        Me.f8TextBox.Size = New System.Drawing.Size(10, 20)
        Me.f8TextBox.TabIndex = 714
        '
        'InelasticTableAdapter
        '
        Me.InelasticTableAdapter.ClearBeforeFill = True
        '
        'TemplateBindingSource
        '
        Me.TemplateBindingSource.DataMember = "Template"
        Me.TemplateBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'TemplateTableAdapter
        '
        Me.TemplateTableAdapter.ClearBeforeFill = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Label15)
        Me.GroupBox1.Controls.Add(Label14)
        Me.GroupBox1.Controls.Add(Label13)
        Me.GroupBox1.Controls.Add(Label12)
        Me.GroupBox1.Controls.Add(Label16)
        Me.GroupBox1.Controls.Add(Label10)
        Me.GroupBox1.Controls.Add(Label11)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 655)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(534, 178)
        Me.GroupBox1.TabIndex = 721
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bilinear Ultimate Capacity"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label30.Location = New System.Drawing.Point(26, 145)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(15, 16)
        Me.Label30.TabIndex = 724
        Me.Label30.Text = "q"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label29.Location = New System.Drawing.Point(26, 126)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(15, 16)
        Me.Label29.TabIndex = 724
        Me.Label29.Text = "q"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label28.Location = New System.Drawing.Point(26, 105)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(15, 16)
        Me.Label28.TabIndex = 724
        Me.Label28.Text = "q"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label27.Location = New System.Drawing.Point(26, 86)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 16)
        Me.Label27.TabIndex = 724
        Me.Label27.Text = "q"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label26.Location = New System.Drawing.Point(27, 66)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(15, 16)
        Me.Label26.TabIndex = 724
        Me.Label26.Text = "q"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label25.Location = New System.Drawing.Point(26, 45)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 16)
        Me.Label25.TabIndex = 723
        Me.Label25.Text = "q"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label24.Location = New System.Drawing.Point(26, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 16)
        Me.Label24.TabIndex = 722
        Me.Label24.Text = "q"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(109, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(416, 20)
        Me.Label17.TabIndex = 731
        Me.Label17.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(109, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(417, 20)
        Me.Label18.TabIndex = 730
        Me.Label18.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(109, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(417, 20)
        Me.Label19.TabIndex = 729
        Me.Label19.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(109, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(416, 20)
        Me.Label20.TabIndex = 728
        Me.Label20.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(109, 103)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(416, 20)
        Me.Label21.TabIndex = 727
        Me.Label21.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(109, 124)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(416, 20)
        Me.Label22.TabIndex = 726
        Me.Label22.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(109, 143)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(416, 20)
        Me.Label23.TabIndex = 725
        Me.Label23.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.LightCoral
        Me.Button16.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(227, 299)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 23)
        Me.Button16.TabIndex = 1004
        Me.Button16.Text = " Help"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(434, 298)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 1007
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(352, 298)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 1006
        Me.Button3.Text = "Apply"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Dialog34
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(590, 857)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.f14TextBox)
        Me.Controls.Add(Me.f13TextBox)
        Me.Controls.Add(Me.f12TextBox)
        Me.Controls.Add(Me.f11TextBox)
        Me.Controls.Add(Me.f10TextBox)
        Me.Controls.Add(Me.f9TextBox)
        Me.Controls.Add(Me.f8TextBox)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AxChartSpace1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog34"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Plastic Rotation Capacity - Axial Load Values"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxChartSpace1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

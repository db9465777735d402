Partial Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFlex2CBForm))
        'DataGridViewTextBoxColumn261
        Me.DataGridViewTextBoxColumn261.DataPropertyName = "f2"
        Me.DataGridViewTextBoxColumn261.HeaderText = "f2"
        Me.DataGridViewTextBoxColumn261.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn261.Name = "DataGridViewTextBoxColumn261"
        Me.DataGridViewTextBoxColumn261.Visible = False
        Me.DataGridViewTextBoxColumn261.Width = 2
        'DataGridViewTextBoxColumn262
        Me.DataGridViewTextBoxColumn262.DataPropertyName = "f3"
        Me.DataGridViewTextBoxColumn262.HeaderText = "f3"
        Me.DataGridViewTextBoxColumn262.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn262.Name = "DataGridViewTextBoxColumn262"
        Me.DataGridViewTextBoxColumn262.Visible = False
        Me.DataGridViewTextBoxColumn262.Width = 2
        'DataGridViewTextBoxColumn263
        Me.DataGridViewTextBoxColumn263.DataPropertyName = "f4"
        Me.DataGridViewTextBoxColumn263.HeaderText = "f4"
        Me.DataGridViewTextBoxColumn263.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn263.Name = "DataGridViewTextBoxColumn263"
        Me.DataGridViewTextBoxColumn263.Visible = False
        Me.DataGridViewTextBoxColumn263.Width = 2
        'DataGridViewTextBoxColumn264
        Me.DataGridViewTextBoxColumn264.DataPropertyName = "f5"
        Me.DataGridViewTextBoxColumn264.HeaderText = "f5"
        Me.DataGridViewTextBoxColumn264.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn264.Name = "DataGridViewTextBoxColumn264"
        Me.DataGridViewTextBoxColumn264.Visible = False
        Me.DataGridViewTextBoxColumn264.Width = 2
        'DataGridViewTextBoxColumn265
        Me.DataGridViewTextBoxColumn265.DataPropertyName = "f6"
        Me.DataGridViewTextBoxColumn265.HeaderText = "f6"
        Me.DataGridViewTextBoxColumn265.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn265.Name = "DataGridViewTextBoxColumn265"
        Me.DataGridViewTextBoxColumn265.Visible = False
        Me.DataGridViewTextBoxColumn265.Width = 2
        'DataGridViewTextBoxColumn266
        Me.DataGridViewTextBoxColumn266.DataPropertyName = "f7"
        Me.DataGridViewTextBoxColumn266.HeaderText = "f7"
        Me.DataGridViewTextBoxColumn266.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn266.Name = "DataGridViewTextBoxColumn266"
        Me.DataGridViewTextBoxColumn266.Visible = False
        Me.DataGridViewTextBoxColumn266.Width = 2
        'DataGridViewTextBoxColumn267
        Me.DataGridViewTextBoxColumn267.DataPropertyName = "f8"
        Me.DataGridViewTextBoxColumn267.HeaderText = "f8"
        Me.DataGridViewTextBoxColumn267.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn267.Name = "DataGridViewTextBoxColumn267"
        Me.DataGridViewTextBoxColumn267.Visible = False
        Me.DataGridViewTextBoxColumn267.Width = 2
        'DataGridViewTextBoxColumn274
        Me.DataGridViewTextBoxColumn274.DataPropertyName = "f9"
        Me.DataGridViewTextBoxColumn274.HeaderText = "f9"
        Me.DataGridViewTextBoxColumn274.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn274.Name = "DataGridViewTextBoxColumn274"
        Me.DataGridViewTextBoxColumn274.Visible = False
        Me.DataGridViewTextBoxColumn274.Width = 2
        'DataGridViewTextBoxColumn275
        Me.DataGridViewTextBoxColumn275.DataPropertyName = "f10"
        Me.DataGridViewTextBoxColumn275.HeaderText = "f10"
        Me.DataGridViewTextBoxColumn275.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn275.Name = "DataGridViewTextBoxColumn275"
        Me.DataGridViewTextBoxColumn275.Visible = False
        Me.DataGridViewTextBoxColumn275.Width = 2
        'DataGridViewTextBoxColumn276
        Me.DataGridViewTextBoxColumn276.DataPropertyName = "f11"
        Me.DataGridViewTextBoxColumn276.HeaderText = "f11"
        Me.DataGridViewTextBoxColumn276.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn276.Name = "DataGridViewTextBoxColumn276"
        Me.DataGridViewTextBoxColumn276.Visible = False
        Me.DataGridViewTextBoxColumn276.Width = 2
        'DataGridViewTextBoxColumn277
        Me.DataGridViewTextBoxColumn277.DataPropertyName = "f12"
        Me.DataGridViewTextBoxColumn277.HeaderText = "f12"
        Me.DataGridViewTextBoxColumn277.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn277.Name = "DataGridViewTextBoxColumn277"
        Me.DataGridViewTextBoxColumn277.Visible = False
        Me.DataGridViewTextBoxColumn277.Width = 2
        'DataGridViewTextBoxColumn278
        Me.DataGridViewTextBoxColumn278.DataPropertyName = "f13"
        Me.DataGridViewTextBoxColumn278.HeaderText = "f13"
        Me.DataGridViewTextBoxColumn278.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn278.Name = "DataGridViewTextBoxColumn278"
        Me.DataGridViewTextBoxColumn278.Visible = False
        Me.DataGridViewTextBoxColumn278.Width = 2
        'DataGridViewTextBoxColumn279
        Me.DataGridViewTextBoxColumn279.DataPropertyName = "f14"
        Me.DataGridViewTextBoxColumn279.HeaderText = "f14"
        Me.DataGridViewTextBoxColumn279.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn279.Name = "DataGridViewTextBoxColumn279"
        Me.DataGridViewTextBoxColumn279.Visible = False
        Me.DataGridViewTextBoxColumn279.Width = 2
        'DataGridViewTextBoxColumn280
        Me.DataGridViewTextBoxColumn280.DataPropertyName = "kx"
        Me.DataGridViewTextBoxColumn280.HeaderText = "kx"
        Me.DataGridViewTextBoxColumn280.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn280.Name = "DataGridViewTextBoxColumn280"
        Me.DataGridViewTextBoxColumn280.Visible = False
        Me.DataGridViewTextBoxColumn280.Width = 2
        'DataGridViewTextBoxColumn281
        Me.DataGridViewTextBoxColumn281.DataPropertyName = "kz"
        Me.DataGridViewTextBoxColumn281.HeaderText = "kz"
        Me.DataGridViewTextBoxColumn281.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn281.Name = "DataGridViewTextBoxColumn281"
        Me.DataGridViewTextBoxColumn281.Visible = False
        Me.DataGridViewTextBoxColumn281.Width = 2
        'DataGridViewTextBoxColumn282
        Me.DataGridViewTextBoxColumn282.DataPropertyName = "kry"
        Me.DataGridViewTextBoxColumn282.HeaderText = "kry"
        Me.DataGridViewTextBoxColumn282.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn282.Name = "DataGridViewTextBoxColumn282"
        Me.DataGridViewTextBoxColumn282.Visible = False
        Me.DataGridViewTextBoxColumn282.Width = 2
        'DataGridViewTextBoxColumn283
        Me.DataGridViewTextBoxColumn283.DataPropertyName = "ICHOICE3"
        Me.DataGridViewTextBoxColumn283.HeaderText = "ICHOICE3"
        Me.DataGridViewTextBoxColumn283.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn283.Name = "DataGridViewTextBoxColumn283"
        Me.DataGridViewTextBoxColumn283.Visible = False
        Me.DataGridViewTextBoxColumn283.Width = 2
        'DataGridViewTextBoxColumn284
        Me.DataGridViewTextBoxColumn284.DataPropertyName = "VCI"
        Me.DataGridViewTextBoxColumn284.HeaderText = "VCI"
        Me.DataGridViewTextBoxColumn284.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn284.Name = "DataGridViewTextBoxColumn284"
        Me.DataGridViewTextBoxColumn284.Visible = False
        Me.DataGridViewTextBoxColumn284.Width = 2
        'DataGridViewTextBoxColumn285
        Me.DataGridViewTextBoxColumn285.DataPropertyName = "VCF"
        Me.DataGridViewTextBoxColumn285.HeaderText = "VCF"
        Me.DataGridViewTextBoxColumn285.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn285.Name = "DataGridViewTextBoxColumn285"
        Me.DataGridViewTextBoxColumn285.Visible = False
        Me.DataGridViewTextBoxColumn285.Width = 2
        'DataGridViewTextBoxColumn286
        Me.DataGridViewTextBoxColumn286.DataPropertyName = "VS"
        Me.DataGridViewTextBoxColumn286.HeaderText = "VS"
        Me.DataGridViewTextBoxColumn286.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn286.Name = "DataGridViewTextBoxColumn286"
        Me.DataGridViewTextBoxColumn286.Visible = False
        Me.DataGridViewTextBoxColumn286.Width = 2
        'C
        Me.C.DataPropertyName = "C"
        Me.C.HeaderText = "C"
        Me.C.MinimumWidth = 2
        Me.C.Name = "C"
        Me.C.Visible = False
        Me.C.Width = 2
        'ALFA
        Me.ALFA.DataPropertyName = "ALFA"
        Me.ALFA.HeaderText = "ALFA"
        Me.ALFA.MinimumWidth = 2
        Me.ALFA.Name = "ALFA"
        Me.ALFA.Visible = False
        Me.ALFA.Width = 2
        'ENDI
        Me.ENDI.DataPropertyName = "ENDI"
        Me.ENDI.HeaderText = "ENDI"
        Me.ENDI.MinimumWidth = 2
        Me.ENDI.Name = "ENDI"
        Me.ENDI.Visible = False
        Me.ENDI.Width = 2
        'PTII
        Me.PTII.DataPropertyName = "PTII"
        Me.PTII.HeaderText = "PTII"
        Me.PTII.MinimumWidth = 2
        Me.PTII.Name = "PTII"
        Me.PTII.Visible = False
        Me.PTII.Width = 2
        'HCI
        Me.HCI.DataPropertyName = "HCI"
        Me.HCI.HeaderText = "HCI"
        Me.HCI.MinimumWidth = 2
        Me.HCI.Name = "HCI"
        Me.HCI.Visible = False
        Me.HCI.Width = 2
        'BCI
        Me.BCI.DataPropertyName = "BCI"
        Me.BCI.HeaderText = "BCI"
        Me.BCI.MinimumWidth = 2
        Me.BCI.Name = "BCI"
        Me.BCI.Visible = False
        Me.BCI.Width = 2
        'HBI
        Me.HBI.DataPropertyName = "HBI"
        Me.HBI.HeaderText = "HBI"
        Me.HBI.MinimumWidth = 2
        Me.HBI.Name = "HBI"
        Me.HBI.Visible = False
        Me.HBI.Width = 2
        'BBI
        Me.BBI.DataPropertyName = "BBI"
        Me.BBI.HeaderText = "BBI"
        Me.BBI.MinimumWidth = 2
        Me.BBI.Name = "BBI"
        Me.BBI.Visible = False
        Me.BBI.Width = 2
        'PRESI
        Me.PRESI.DataPropertyName = "PRESI"
        Me.PRESI.HeaderText = "PRESI"
        Me.PRESI.MinimumWidth = 2
        Me.PRESI.Name = "PRESI"
        Me.PRESI.Visible = False
        Me.PRESI.Width = 2
        'ENDJ
        Me.ENDJ.DataPropertyName = "ENDJ"
        Me.ENDJ.HeaderText = "ENDJ"
        Me.ENDJ.MinimumWidth = 2
        Me.ENDJ.Name = "ENDJ"
        Me.ENDJ.Visible = False
        Me.ENDJ.Width = 2
        'PTIJ
        Me.PTIJ.DataPropertyName = "PTIJ"
        Me.PTIJ.HeaderText = "PTIJ"
        Me.PTIJ.MinimumWidth = 2
        Me.PTIJ.Name = "PTIJ"
        Me.PTIJ.Visible = False
        Me.PTIJ.Width = 2
        'HCJ
        Me.HCJ.DataPropertyName = "HCJ"
        Me.HCJ.HeaderText = "HCJ"
        Me.HCJ.MinimumWidth = 2
        Me.HCJ.Name = "HCJ"
        Me.HCJ.Visible = False
        Me.HCJ.Width = 2
        'BCJ
        Me.BCJ.DataPropertyName = "BCJ"
        Me.BCJ.HeaderText = "BCJ"
        Me.BCJ.MinimumWidth = 2
        Me.BCJ.Name = "BCJ"
        Me.BCJ.Visible = False
        Me.BCJ.Width = 2
        'HBJ
        Me.HBJ.DataPropertyName = "HBJ"
        Me.HBJ.HeaderText = "HBJ"
        Me.HBJ.MinimumWidth = 2
        Me.HBJ.Name = "HBJ"
        Me.HBJ.Visible = False
        Me.HBJ.Width = 2
        'BBJ
        Me.BBJ.DataPropertyName = "BBJ"
        Me.BBJ.HeaderText = "BBJ"
        Me.BBJ.MinimumWidth = 2
        Me.BBJ.Name = "BBJ"
        Me.BBJ.Visible = False
        Me.BBJ.Width = 2
        'PRESJ
        Me.PRESJ.DataPropertyName = "PRESJ"
        Me.PRESJ.HeaderText = "PRESJ"
        Me.PRESJ.MinimumWidth = 2
        Me.PRESJ.Name = "PRESJ"
        Me.PRESJ.Visible = False
        Me.PRESJ.Width = 2
        'Value1
        Me.Value1.DataPropertyName = "Value1"
        Me.Value1.HeaderText = "Value1"
        Me.Value1.MinimumWidth = 2
        Me.Value1.Name = "Value1"
        Me.Value1.Visible = False
        Me.Value1.Width = 2
        'Value2
        Me.Value2.DataPropertyName = "Value2"
        Me.Value2.HeaderText = "Value2"
        Me.Value2.MinimumWidth = 2
        Me.Value2.Name = "Value2"
        Me.Value2.Visible = False
        Me.Value2.Width = 2
        'Value3
        Me.Value3.DataPropertyName = "Value3"
        Me.Value3.HeaderText = "Value3"
        Me.Value3.MinimumWidth = 2
        Me.Value3.Name = "Value3"
        Me.Value3.Visible = False
        Me.Value3.Width = 2
        'Value4
        Me.Value4.DataPropertyName = "Value4"
        Me.Value4.HeaderText = "Value4"
        Me.Value4.MinimumWidth = 2
        Me.Value4.Name = "Value4"
        Me.Value4.Visible = False
        Me.Value4.Width = 2
        'Value5
        Me.Value5.DataPropertyName = "Value5"
        Me.Value5.HeaderText = "Value5"
        Me.Value5.MinimumWidth = 2
        Me.Value5.Name = "Value5"
        Me.Value5.Visible = False
        Me.Value5.Width = 2
        'Button21
        Me.Button21.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button21.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button21.ForeColor = System.Drawing.Color.Black
        Me.Button21.Location = New System.Drawing.Point(661, 102)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(378, 23)
        Me.Button21.TabIndex = 1115
        Me.Button21.Text = "Click   for   Shear   Failure   Mode"
        Me.Button21.UseVisualStyleBackColor = False
        'Button22
        Me.Button22.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button22.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button22.ForeColor = System.Drawing.Color.Black
        Me.Button22.Location = New System.Drawing.Point(661, 136)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(378, 23)
        Me.Button22.TabIndex = 1114
        Me.Button22.Text = "Click  for  Connection  Shear  Failure  Mode"
        Me.Button22.UseVisualStyleBackColor = False
        'Panel5
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Location = New System.Drawing.Point(661, 177)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(378, 361)
        Me.Panel5.TabIndex = 1113
        'Label84
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(480, 284)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(14, 20)
        Me.Label84.TabIndex = 1100
        Me.Label84.Text = "2"
        'Label62
        Me.Label62.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(303, 286)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(224, 20)
        Me.Label62.TabIndex = 1099
        Me.Label62.Text = "Torsional Rigidity GJ ( kip - in   )  :"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label3
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(393, 181)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 1098
        Me.Label3.Text = "-1"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(366, 182)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 19)
        Me.Label4.TabIndex = 1097
        Me.Label4.Text = "(  in     )  :"
        'Label42
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(393, 131)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(18, 15)
        Me.Label42.TabIndex = 1096
        Me.Label42.Text = "-1"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(366, 132)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(68, 19)
        Me.Label44.TabIndex = 1095
        Me.Label44.Text = "(  in     )  :"
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(337, 184)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 15)
        Me.Label47.TabIndex = 1087
        Me.Label47.Text = "u"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(337, 210)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(14, 15)
        Me.Label49.TabIndex = 1086
        Me.Label49.Text = "u"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label63.Location = New System.Drawing.Point(458, 233)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(17, 19)
        Me.Label63.TabIndex = 1085
        Me.Label63.Text = "q"
        'Label61
        Me.Label61.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(303, 260)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(224, 20)
        Me.Label61.TabIndex = 1083
        Me.Label61.Text = "Axial Rigidity  EA      ( kip )    :"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label60
        Me.Label60.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(303, 233)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(207, 20)
        Me.Label60.TabIndex = 1082
        Me.Label60.Text = "Plastic Rotation Capacity     p  :"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label45
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(303, 104)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(207, 20)
        Me.Label45.TabIndex = 1075
        Me.Label45.Text = "Plastic Hinge Length Lp   ( in )  :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(316, 207)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(127, 19)
        Me.Label50.TabIndex = 1081
        Me.Label50.Text = "M         ( kip - in ) :"
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(336, 161)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(14, 15)
        Me.Label46.TabIndex = 1079
        Me.Label46.Text = "n"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(334, 138)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(14, 15)
        Me.Label48.TabIndex = 1077
        Me.Label48.Text = "n"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label157
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label157.Location = New System.Drawing.Point(314, 128)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(19, 20)
        Me.Label157.TabIndex = 1076
        Me.Label157.Text = "j"
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label59.Location = New System.Drawing.Point(315, 177)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 20)
        Me.Label59.TabIndex = 1080
        Me.Label59.Text = "j"
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(315, 157)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(127, 19)
        Me.Label64.TabIndex = 1078
        Me.Label64.Text = "M         ( kip - in ) :"
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label73)
        Me.GroupBox4.Controls.Add(Me.Label82)
        Me.GroupBox4.Controls.Add(Me.Label83)
        Me.GroupBox4.Controls.Add(Me.Label122)
        Me.GroupBox4.Controls.Add(Me.Label123)
        Me.GroupBox4.Controls.Add(Me.TextBox55)
        Me.GroupBox4.Controls.Add(Me.Button13)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.TextBox54)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.TextBox53)
        Me.GroupBox4.Controls.Add(Me.Label80)
        Me.GroupBox4.Controls.Add(Me.Label81)
        Me.GroupBox4.Controls.Add(Me.TextBox52)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(341, 365)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(292, 173)
        Me.GroupBox4.TabIndex = 1010
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Plastic Rotation Capacity-Axial Load Interaction B0 - B3"
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(243, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 15)
        Me.Label10.TabIndex = 1093
        Me.Label10.Text = "-3"
        'Label73
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(208, 131)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(66, 19)
        Me.Label73.TabIndex = 1092
        Me.Label73.Text = "(  kip    ) "
        'Label82
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(243, 101)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(17, 15)
        Me.Label82.TabIndex = 1091
        Me.Label82.Text = "-2"
        'Label83
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(208, 105)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(66, 19)
        Me.Label83.TabIndex = 1090
        Me.Label83.Text = "(  kip    ) "
        'Label122
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(243, 76)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(17, 15)
        Me.Label122.TabIndex = 1089
        Me.Label122.Text = "-1"
        'Label123
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(208, 80)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(66, 19)
        Me.Label123.TabIndex = 1088
        Me.Label123.Text = "(  kip    ) "
        'TextBox55
        Me.TextBox55.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "B3", True))
        Me.TextBox55.Location = New System.Drawing.Point(87, 133)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(115, 20)
        Me.TextBox55.TabIndex = 691
        'Button13
        Me.Button13.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Crimson
        Me.Button13.Location = New System.Drawing.Point(38, 22)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(214, 22)
        Me.Button13.TabIndex = 657
        Me.Button13.Text = "Option to Calculate  B0,  B1,  B2,  B3 "
        Me.Button13.UseVisualStyleBackColor = True
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(34, 56)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(42, 19)
        Me.Label55.TabIndex = 683
        Me.Label55.Text = "B0   :"
        'TextBox54
        Me.TextBox54.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "B2", True))
        Me.TextBox54.Location = New System.Drawing.Point(87, 107)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(115, 20)
        Me.TextBox54.TabIndex = 690
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(34, 80)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(42, 19)
        Me.Label56.TabIndex = 684
        Me.Label56.Text = "B1   :"
        'TextBox53
        Me.TextBox53.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "B1", True))
        Me.TextBox53.Location = New System.Drawing.Point(87, 81)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(115, 20)
        Me.TextBox53.TabIndex = 689
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(34, 132)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(42, 19)
        Me.Label80.TabIndex = 686
        Me.Label80.Text = "B3   :"
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(34, 106)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(42, 19)
        Me.Label81.TabIndex = 685
        Me.Label81.Text = "B2   :"
        'TextBox52
        Me.TextBox52.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "B0", True))
        Me.TextBox52.Location = New System.Drawing.Point(87, 55)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(115, 20)
        Me.TextBox52.TabIndex = 687
        'GroupBox2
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
        Me.GroupBox2.Location = New System.Drawing.Point(41, 365)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(281, 173)
        Me.GroupBox2.TabIndex = 1009
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nominal Moment-Axial Load Interaction A0 - A3"
        'Label120
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Times New Roman", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(245, 129)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(8, 10)
        Me.Label120.TabIndex = 1085
        Me.Label120.Text = "2"
        'Label121
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(192, 131)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(76, 19)
        Me.Label121.TabIndex = 1084
        Me.Label121.Text = "( in / kip  ) "
        'Label119
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(192, 106)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(68, 19)
        Me.Label119.TabIndex = 1083
        Me.Label119.Text = "( in / kip )"
        'Label118
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(192, 81)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(69, 19)
        Me.Label118.TabIndex = 1082
        Me.Label118.Text = "(     in     )"
        'Label117
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(192, 56)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(70, 19)
        Me.Label117.TabIndex = 1081
        Me.Label117.Text = "( kip - in )"
        'Button7
        Me.Button7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Crimson
        Me.Button7.Location = New System.Drawing.Point(33, 22)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(217, 22)
        Me.Button7.TabIndex = 683
        Me.Button7.Text = "Option to Calculate  A0,  A1,  A2,  A3 "
        Me.Button7.UseVisualStyleBackColor = True
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(22, 56)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(43, 19)
        Me.Label51.TabIndex = 623
        Me.Label51.Text = "A0   :"
        'TextBox51
        Me.TextBox51.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A1", True))
        Me.TextBox51.Location = New System.Drawing.Point(71, 81)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(115, 20)
        Me.TextBox51.TabIndex = 680
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(22, 80)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(43, 19)
        Me.Label52.TabIndex = 625
        Me.Label52.Text = "A1   :"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(22, 131)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(43, 19)
        Me.Label54.TabIndex = 629
        Me.Label54.Text = "A3   :"
        'TextBox66
        Me.TextBox66.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A2", True))
        Me.TextBox66.Location = New System.Drawing.Point(71, 106)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(115, 20)
        Me.TextBox66.TabIndex = 681
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(22, 105)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(43, 19)
        Me.Label53.TabIndex = 627
        Me.Label53.Text = "A2   :"
        'TextBox50
        Me.TextBox50.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A0", True))
        Me.TextBox50.Location = New System.Drawing.Point(71, 55)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(115, 20)
        Me.TextBox50.TabIndex = 679
        'TextBox67
        Me.TextBox67.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "A3", True))
        Me.TextBox67.Location = New System.Drawing.Point(71, 132)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(115, 20)
        Me.TextBox67.TabIndex = 682
        'Button19
        Me.Button19.BackColor = System.Drawing.Color.LightCoral
        Me.Button19.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.Location = New System.Drawing.Point(882, 63)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(69, 23)
        Me.Button19.TabIndex = 1008
        Me.Button19.Text = " Help"
        Me.Button19.UseVisualStyleBackColor = False
        'Button11
        Me.Button11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Crimson
        Me.Button11.Location = New System.Drawing.Point(306, 61)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(327, 22)
        Me.Button11.TabIndex = 200
        Me.Button11.Text = "Calculate Member Bilinear Parameters by Program"
        Me.Button11.UseVisualStyleBackColor = True
        'Button8
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button8.Location = New System.Drawing.Point(970, 64)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(69, 22)
        Me.Button8.TabIndex = 699
        Me.Button8.Text = "Previous"
        Me.Button8.UseVisualStyleBackColor = True
        'BindingNavigator2
        Me.BindingNavigator2.AddNewItem = Nothing
        Me.BindingNavigator2.BindingSource = Me.InelasticBindingSource
        Me.BindingNavigator2.CountItem = Me.BindingNavigatorCountItem1
        Me.BindingNavigator2.DeleteItem = Nothing
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator4, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.BindingNavigatorSeparator5, Me.ToolStripLabel25, Me.ToolStripSeparator7, Me.ToolStripButton131, Me.ToolStripSeparator8})
        Me.BindingNavigator2.Location = New System.Drawing.Point(3, 3)
        Me.BindingNavigator2.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.BindingNavigator2.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.BindingNavigator2.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.BindingNavigator2.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Me.BindingNavigatorPositionItem1
        Me.BindingNavigator2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.BindingNavigator2.Size = New System.Drawing.Size(1262, 25)
        Me.BindingNavigator2.TabIndex = 694
        Me.BindingNavigator2.Text = "BindingNavigator2"
        'BindingNavigatorCountItem1
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Size = New System.Drawing.Size(36, 22)
        Me.BindingNavigatorCountItem1.Text = "of {0}"
        Me.BindingNavigatorCountItem1.ToolTipText = "Total number of items"
        'BindingNavigatorMoveFirstItem1
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem1.Text = "Move first"
        'BindingNavigatorMovePreviousItem1
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem1.Text = "Move previous"
        'BindingNavigatorSeparator3
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        Me.BindingNavigatorSeparator3.Size = New System.Drawing.Size(6, 25)
        'BindingNavigatorPositionItem1
        Me.BindingNavigatorPositionItem1.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem1.AutoSize = False
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.ToolTipText = "Current position"
        'BindingNavigatorSeparator4
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        Me.BindingNavigatorSeparator4.Size = New System.Drawing.Size(6, 25)
        'BindingNavigatorMoveNextItem1
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem1.Text = "Move next"
        'BindingNavigatorMoveLastItem1
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem1.Text = "Move last"
        'BindingNavigatorSeparator5
        Me.BindingNavigatorSeparator5.Name = "BindingNavigatorSeparator5"
        Me.BindingNavigatorSeparator5.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel25
        Me.ToolStripLabel25.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripLabel25.Name = "ToolStripLabel25"
        Me.ToolStripLabel25.Size = New System.Drawing.Size(451, 22)
        Me.ToolStripLabel25.Text = "                                                                                " & _
            "                                                                                " & _
            "                                       "
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        'ToolStripButton131
        Me.ToolStripButton131.AutoSize = False
        Me.ToolStripButton131.AutoToolTip = False
        Me.ToolStripButton131.BackColor = System.Drawing.Color.LightGray
        Me.ToolStripButton131.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton131.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ToolStripButton131.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripButton131.Image = CType(resources.GetObject("ToolStripButton131.Image"), System.Drawing.Image)
        Me.ToolStripButton131.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton131.Name = "ToolStripButton131"
        Me.ToolStripButton131.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripButton131.Text = "Execute"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        'ComboBox4
        Me.ComboBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Interaction", True))
        Me.ComboBox4.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"No Interaction", "Considering only Nominal Moment-Axial Load Interaction", "Considering only Plastic Rotation Capacity-Axial Load Interaction", "Considering both Interactions"})
        Me.ComboBox4.Location = New System.Drawing.Point(181, 327)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(451, 23)
        Me.ComboBox4.TabIndex = 679
        'Label58
        Me.Label58.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(38, 327)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(127, 20)
        Me.Label58.TabIndex = 683
        Me.Label58.Text = "Interaction Option :"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox44
        Me.TextBox44.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Mn", True))
        Me.TextBox44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.Location = New System.Drawing.Point(533, 157)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(100, 20)
        Me.TextBox44.TabIndex = 655
        'TextBox43
        Me.TextBox43.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Jn", True))
        Me.TextBox43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.Location = New System.Drawing.Point(533, 131)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(100, 20)
        Me.TextBox43.TabIndex = 630
        'TextBox49
        Me.TextBox49.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "JG", True))
        Me.TextBox49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.Location = New System.Drawing.Point(533, 287)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(100, 20)
        Me.TextBox49.TabIndex = 678
        'TextBox45
        Me.TextBox45.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Ju", True))
        Me.TextBox45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.Location = New System.Drawing.Point(533, 183)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(100, 20)
        Me.TextBox45.TabIndex = 656
        'TextBox47
        Me.TextBox47.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PRC", True))
        Me.TextBox47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.Location = New System.Drawing.Point(533, 235)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(100, 20)
        Me.TextBox47.TabIndex = 671
        'TextBox48
        Me.TextBox48.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "EA", True))
        Me.TextBox48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox48.Location = New System.Drawing.Point(533, 261)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(100, 20)
        Me.TextBox48.TabIndex = 677
        'TextBox42
        Me.TextBox42.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Lp", True))
        Me.TextBox42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.Location = New System.Drawing.Point(533, 105)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(100, 20)
        Me.TextBox42.TabIndex = 628
        'TextBox46
        Me.TextBox46.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Mu", True))
        Me.TextBox46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.Location = New System.Drawing.Point(533, 209)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(100, 20)
        Me.TextBox46.TabIndex = 669
        'Button12
        Me.Button12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button12.Location = New System.Drawing.Point(661, 63)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(187, 22)
        Me.Button12.TabIndex = 300
        Me.Button12.Text = "Copy Data from Another Column"
        Me.Button12.UseVisualStyleBackColor = True
        'TextBox68
        Me.TextBox68.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Col_Num", True))
        Me.TextBox68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox68.Location = New System.Drawing.Point(174, 63)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(100, 20)
        Me.TextBox68.TabIndex = 1000
        Me.TextBox68.TabStop = False
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label65
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(37, 62)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(131, 19)
        Me.Label65.TabIndex = 664
        Me.Label65.Text = "Coulmn Number :"
    End Sub

End Class

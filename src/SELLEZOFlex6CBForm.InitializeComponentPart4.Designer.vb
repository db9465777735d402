Partial Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFlex6CBForm))
        Me.TabPage4.Controls.Add(Me.Label84)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.Label129)
        Me.TabPage4.Controls.Add(Me.Label130)
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Controls.Add(Me.Label47)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.Label157)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Button19)
        Me.TabPage4.Controls.Add(Me.Button11)
        Me.TabPage4.Controls.Add(Me.Button8)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.BindingNavigator2)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.ComboBox4)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.TextBox44)
        Me.TabPage4.Controls.Add(Me.TextBox43)
        Me.TabPage4.Controls.Add(Me.TextBox49)
        Me.TabPage4.Controls.Add(Me.TextBox45)
        Me.TabPage4.Controls.Add(Me.TextBox47)
        Me.TabPage4.Controls.Add(Me.TextBox48)
        Me.TabPage4.Controls.Add(Me.TextBox42)
        Me.TabPage4.Controls.Add(Me.TextBox46)
        Me.TabPage4.Controls.Add(Me.Button12)
        Me.TabPage4.Controls.Add(Me.TextBox68)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1268, 909)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "   Column Properties   "
        '
        'InelasticDataGridView
        '
        Me.InelasticDataGridView.AllowUserToAddRows = False
        Me.InelasticDataGridView.AutoGenerateColumns = False
        Me.InelasticDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89, Me.DataGridViewTextBoxColumn90, Me.DataGridViewTextBoxColumn91, Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100, Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102, Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104, Me.DataGridViewTextBoxColumn105, Me.DataGridViewTextBoxColumn106, Me.DataGridViewTextBoxColumn107, Me.DataGridViewTextBoxColumn108, Me.DataGridViewTextBoxColumn109, Me.DataGridViewTextBoxColumn110, Me.DataGridViewTextBoxColumn111, Me.DataGridViewTextBoxColumn112, Me.DataGridViewTextBoxColumn113, Me.DataGridViewTextBoxColumn114, Me.DataGridViewTextBoxColumn115, Me.DataGridViewTextBoxColumn116, Me.DataGridViewTextBoxColumn117, Me.DataGridViewTextBoxColumn118, Me.DataGridViewTextBoxColumn119, Me.DataGridViewTextBoxColumn120, Me.DataGridViewTextBoxColumn121, Me.DataGridViewTextBoxColumn122, Me.DataGridViewTextBoxColumn123, Me.DataGridViewTextBoxColumn254, Me.DataGridViewTextBoxColumn255, Me.DataGridViewTextBoxColumn256, Me.DataGridViewTextBoxColumn257, Me.DataGridViewTextBoxColumn258, Me.DataGridViewTextBoxColumn259, Me.DataGridViewTextBoxColumn260, Me.DataGridViewTextBoxColumn261, Me.DataGridViewTextBoxColumn262, Me.DataGridViewTextBoxColumn263, Me.DataGridViewTextBoxColumn264, Me.DataGridViewTextBoxColumn265, Me.DataGridViewTextBoxColumn266, Me.DataGridViewTextBoxColumn267, Me.DataGridViewTextBoxColumn274, Me.DataGridViewTextBoxColumn275, Me.DataGridViewTextBoxColumn276, Me.DataGridViewTextBoxColumn277, Me.DataGridViewTextBoxColumn278, Me.DataGridViewTextBoxColumn279, Me.DataGridViewTextBoxColumn280, Me.DataGridViewTextBoxColumn281, Me.DataGridViewTextBoxColumn282, Me.DataGridViewTextBoxColumn283, Me.DataGridViewTextBoxColumn284, Me.DataGridViewTextBoxColumn285, Me.DataGridViewTextBoxColumn286, Me.C, Me.ALFA, Me.ENDI, Me.PTII, Me.HCI, Me.BCI, Me.HBI, Me.BBI, Me.PRESI, Me.ENDJ, Me.PTIJ, Me.HCJ, Me.BCJ, Me.HBJ, Me.BBJ, Me.PRESJ, Me.Value1, Me.Value2, Me.Value3, Me.Value4, Me.Value5})
        Me.InelasticDataGridView.DataSource = Me.InelasticBindingSource
        Me.InelasticDataGridView.Location = New System.Drawing.Point(40, 554)
        Me.InelasticDataGridView.Name = "InelasticDataGridView"
        Me.InelasticDataGridView.Size = New System.Drawing.Size(999, 220)
        Me.InelasticDataGridView.TabIndex = 1117
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Inelastic_ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Inelastic_ID"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 2
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Project_Name"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Project_Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 2
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Template_Type"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Template_Type"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 2
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Col_Num"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column No."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 85
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Lp"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Lp"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "Jn"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Phi (n)"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "Mn"
        Me.DataGridViewTextBoxColumn53.HeaderText = "Mn"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "Ju"
        Me.DataGridViewTextBoxColumn55.HeaderText = "Phi (u)"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "Mu"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Mu"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "PRC"
        Me.DataGridViewTextBoxColumn57.HeaderText = "PRC"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "EA"
        Me.DataGridViewTextBoxColumn58.HeaderText = "EA"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "JG"
        Me.DataGridViewTextBoxColumn60.HeaderText = "JG"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "Interaction"
        Me.DataGridViewTextBoxColumn61.HeaderText = "Interaction"
        Me.DataGridViewTextBoxColumn61.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Visible = False
        Me.DataGridViewTextBoxColumn61.Width = 2
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "A0"
        Me.DataGridViewTextBoxColumn62.HeaderText = "A0"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "A1"
        Me.DataGridViewTextBoxColumn63.HeaderText = "A1"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.DataPropertyName = "A2"
        Me.DataGridViewTextBoxColumn71.HeaderText = "A2"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.DataPropertyName = "A3"
        Me.DataGridViewTextBoxColumn72.HeaderText = "A3"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.DataPropertyName = "B0"
        Me.DataGridViewTextBoxColumn73.HeaderText = "B0"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.DataPropertyName = "B1"
        Me.DataGridViewTextBoxColumn74.HeaderText = "B1"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.DataPropertyName = "B2"
        Me.DataGridViewTextBoxColumn75.HeaderText = "B2"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.DataPropertyName = "B3"
        Me.DataGridViewTextBoxColumn76.HeaderText = "B3"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.DataPropertyName = "PA1"
        Me.DataGridViewTextBoxColumn77.HeaderText = "PA1"
        Me.DataGridViewTextBoxColumn77.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.Visible = False
        Me.DataGridViewTextBoxColumn77.Width = 2
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.DataPropertyName = "PA2"
        Me.DataGridViewTextBoxColumn78.HeaderText = "PA2"
        Me.DataGridViewTextBoxColumn78.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.Visible = False
        Me.DataGridViewTextBoxColumn78.Width = 2
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "PA3"
        Me.DataGridViewTextBoxColumn79.HeaderText = "PA3"
        Me.DataGridViewTextBoxColumn79.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.Visible = False
        Me.DataGridViewTextBoxColumn79.Width = 2
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "PA4"
        Me.DataGridViewTextBoxColumn80.HeaderText = "PA4"
        Me.DataGridViewTextBoxColumn80.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.Visible = False
        Me.DataGridViewTextBoxColumn80.Width = 2
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.DataPropertyName = "PA5"
        Me.DataGridViewTextBoxColumn81.HeaderText = "PA5"
        Me.DataGridViewTextBoxColumn81.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.Visible = False
        Me.DataGridViewTextBoxColumn81.Width = 2
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.DataPropertyName = "PA6"
        Me.DataGridViewTextBoxColumn82.HeaderText = "PA6"
        Me.DataGridViewTextBoxColumn82.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.Visible = False
        Me.DataGridViewTextBoxColumn82.Width = 2
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.DataPropertyName = "PA7"
        Me.DataGridViewTextBoxColumn83.HeaderText = "PA7"
        Me.DataGridViewTextBoxColumn83.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.Visible = False
        Me.DataGridViewTextBoxColumn83.Width = 2
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.DataPropertyName = "PB1"
        Me.DataGridViewTextBoxColumn84.HeaderText = "PB1"
        Me.DataGridViewTextBoxColumn84.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.Visible = False
        Me.DataGridViewTextBoxColumn84.Width = 2
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.DataPropertyName = "PB2"
        Me.DataGridViewTextBoxColumn85.HeaderText = "PB2"
        Me.DataGridViewTextBoxColumn85.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.Visible = False
        Me.DataGridViewTextBoxColumn85.Width = 2
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.DataPropertyName = "PB3"
        Me.DataGridViewTextBoxColumn86.HeaderText = "PB3"
        Me.DataGridViewTextBoxColumn86.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.Visible = False
        Me.DataGridViewTextBoxColumn86.Width = 2
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.DataPropertyName = "PB4"
        Me.DataGridViewTextBoxColumn87.HeaderText = "PB4"
        Me.DataGridViewTextBoxColumn87.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.Visible = False
        Me.DataGridViewTextBoxColumn87.Width = 2
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.DataPropertyName = "PB5"
        Me.DataGridViewTextBoxColumn88.HeaderText = "PB5"
        Me.DataGridViewTextBoxColumn88.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.Visible = False
        Me.DataGridViewTextBoxColumn88.Width = 2
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.DataPropertyName = "PB6"
        Me.DataGridViewTextBoxColumn89.HeaderText = "PB6"
        Me.DataGridViewTextBoxColumn89.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.Visible = False
        Me.DataGridViewTextBoxColumn89.Width = 2
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.DataPropertyName = "PB7"
        Me.DataGridViewTextBoxColumn90.HeaderText = "PB7"
        Me.DataGridViewTextBoxColumn90.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.Visible = False
        Me.DataGridViewTextBoxColumn90.Width = 2
        '
        'DataGridViewTextBoxColumn91
        '
        Me.DataGridViewTextBoxColumn91.DataPropertyName = "M1"
        Me.DataGridViewTextBoxColumn91.HeaderText = "M1"
        Me.DataGridViewTextBoxColumn91.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.Visible = False
        Me.DataGridViewTextBoxColumn91.Width = 2
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.DataPropertyName = "M2"
        Me.DataGridViewTextBoxColumn92.HeaderText = "M2"
        Me.DataGridViewTextBoxColumn92.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.Visible = False
        Me.DataGridViewTextBoxColumn92.Width = 2
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.DataPropertyName = "M3"
        Me.DataGridViewTextBoxColumn93.HeaderText = "M3"
        Me.DataGridViewTextBoxColumn93.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.Visible = False
        Me.DataGridViewTextBoxColumn93.Width = 2
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.DataPropertyName = "M4"
        Me.DataGridViewTextBoxColumn94.HeaderText = "M4"
        Me.DataGridViewTextBoxColumn94.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.Visible = False
        Me.DataGridViewTextBoxColumn94.Width = 2
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.DataPropertyName = "M5"
        Me.DataGridViewTextBoxColumn95.HeaderText = "M5"
        Me.DataGridViewTextBoxColumn95.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.Visible = False
        Me.DataGridViewTextBoxColumn95.Width = 2
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.DataPropertyName = "M6"
        Me.DataGridViewTextBoxColumn96.HeaderText = "M6"
        Me.DataGridViewTextBoxColumn96.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.Visible = False
        Me.DataGridViewTextBoxColumn96.Width = 2
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.DataPropertyName = "M7"
        Me.DataGridViewTextBoxColumn97.HeaderText = "M7"
        Me.DataGridViewTextBoxColumn97.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.Visible = False
        Me.DataGridViewTextBoxColumn97.Width = 2
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.DataPropertyName = "Qp1"
        Me.DataGridViewTextBoxColumn98.HeaderText = "Qp1"
        Me.DataGridViewTextBoxColumn98.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.Visible = False
        Me.DataGridViewTextBoxColumn98.Width = 2
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.DataPropertyName = "Qp2"
        Me.DataGridViewTextBoxColumn99.HeaderText = "Qp2"
        Me.DataGridViewTextBoxColumn99.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.Visible = False
        Me.DataGridViewTextBoxColumn99.Width = 2
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.DataPropertyName = "Qp3"
        Me.DataGridViewTextBoxColumn100.HeaderText = "Qp3"
        Me.DataGridViewTextBoxColumn100.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.Visible = False
        Me.DataGridViewTextBoxColumn100.Width = 2
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.DataPropertyName = "Qp4"
        Me.DataGridViewTextBoxColumn101.HeaderText = "Qp4"
        Me.DataGridViewTextBoxColumn101.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.Visible = False
        Me.DataGridViewTextBoxColumn101.Width = 2
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.DataPropertyName = "Qp5"
        Me.DataGridViewTextBoxColumn102.HeaderText = "Qp5"
        Me.DataGridViewTextBoxColumn102.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        Me.DataGridViewTextBoxColumn102.Visible = False
        Me.DataGridViewTextBoxColumn102.Width = 2
        '
        'DataGridViewTextBoxColumn103
        '
        Me.DataGridViewTextBoxColumn103.DataPropertyName = "Qp6"
        Me.DataGridViewTextBoxColumn103.HeaderText = "Qp6"
        Me.DataGridViewTextBoxColumn103.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        Me.DataGridViewTextBoxColumn103.Visible = False
        Me.DataGridViewTextBoxColumn103.Width = 2
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.DataPropertyName = "Qp7"
        Me.DataGridViewTextBoxColumn104.HeaderText = "Qp7"
        Me.DataGridViewTextBoxColumn104.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        Me.DataGridViewTextBoxColumn104.Visible = False
        Me.DataGridViewTextBoxColumn104.Width = 2
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.DataPropertyName = "HH"
        Me.DataGridViewTextBoxColumn105.HeaderText = "HH"
        Me.DataGridViewTextBoxColumn105.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        Me.DataGridViewTextBoxColumn105.Visible = False
        Me.DataGridViewTextBoxColumn105.Width = 2
        '
        'DataGridViewTextBoxColumn106
        '
        Me.DataGridViewTextBoxColumn106.DataPropertyName = "UU"
        Me.DataGridViewTextBoxColumn106.HeaderText = "UU"
        Me.DataGridViewTextBoxColumn106.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        Me.DataGridViewTextBoxColumn106.Visible = False
        Me.DataGridViewTextBoxColumn106.Width = 2
        '
        'DataGridViewTextBoxColumn107
        '
        Me.DataGridViewTextBoxColumn107.DataPropertyName = "ST"
        Me.DataGridViewTextBoxColumn107.HeaderText = "ST"
        Me.DataGridViewTextBoxColumn107.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        Me.DataGridViewTextBoxColumn107.Visible = False
        Me.DataGridViewTextBoxColumn107.Width = 2
        '
        'DataGridViewTextBoxColumn108
        '
        Me.DataGridViewTextBoxColumn108.DataPropertyName = "G"
        Me.DataGridViewTextBoxColumn108.HeaderText = "G"
        Me.DataGridViewTextBoxColumn108.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        Me.DataGridViewTextBoxColumn108.Visible = False
        Me.DataGridViewTextBoxColumn108.Width = 2
        '
        'DataGridViewTextBoxColumn109
        '
        Me.DataGridViewTextBoxColumn109.DataPropertyName = "IREV4"
        Me.DataGridViewTextBoxColumn109.HeaderText = "IREV4"
        Me.DataGridViewTextBoxColumn109.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        Me.DataGridViewTextBoxColumn109.Visible = False
        Me.DataGridViewTextBoxColumn109.Width = 2
        '
        'DataGridViewTextBoxColumn110
        '
        Me.DataGridViewTextBoxColumn110.DataPropertyName = "NLBAR"
        Me.DataGridViewTextBoxColumn110.HeaderText = "NLBAR"
        Me.DataGridViewTextBoxColumn110.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        Me.DataGridViewTextBoxColumn110.Visible = False
        Me.DataGridViewTextBoxColumn110.Width = 2
        '
        'DataGridViewTextBoxColumn111
        '
        Me.DataGridViewTextBoxColumn111.DataPropertyName = "YS"
        Me.DataGridViewTextBoxColumn111.HeaderText = "YS"
        Me.DataGridViewTextBoxColumn111.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        Me.DataGridViewTextBoxColumn111.Visible = False
        Me.DataGridViewTextBoxColumn111.Width = 2
        '
        'DataGridViewTextBoxColumn112
        '
        Me.DataGridViewTextBoxColumn112.DataPropertyName = "IREV1"
        Me.DataGridViewTextBoxColumn112.HeaderText = "IREV1"
        Me.DataGridViewTextBoxColumn112.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        Me.DataGridViewTextBoxColumn112.Visible = False
        Me.DataGridViewTextBoxColumn112.Width = 2
        '
        'DataGridViewTextBoxColumn113
        '
        Me.DataGridViewTextBoxColumn113.DataPropertyName = "IREV2"
        Me.DataGridViewTextBoxColumn113.HeaderText = "IREV2"
        Me.DataGridViewTextBoxColumn113.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn113.Name = "DataGridViewTextBoxColumn113"
        Me.DataGridViewTextBoxColumn113.Visible = False
        Me.DataGridViewTextBoxColumn113.Width = 2
        '
        'DataGridViewTextBoxColumn114
        '
        Me.DataGridViewTextBoxColumn114.DataPropertyName = "YSHOOP"
        Me.DataGridViewTextBoxColumn114.HeaderText = "YSHOOP"
        Me.DataGridViewTextBoxColumn114.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn114.Name = "DataGridViewTextBoxColumn114"
        Me.DataGridViewTextBoxColumn114.Visible = False
        Me.DataGridViewTextBoxColumn114.Width = 2
        '
        'DataGridViewTextBoxColumn115
        '
        Me.DataGridViewTextBoxColumn115.DataPropertyName = "EM"
        Me.DataGridViewTextBoxColumn115.HeaderText = "EM"
        Me.DataGridViewTextBoxColumn115.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn115.Name = "DataGridViewTextBoxColumn115"
        Me.DataGridViewTextBoxColumn115.Visible = False
        Me.DataGridViewTextBoxColumn115.Width = 2
        '
        'DataGridViewTextBoxColumn116
        '
        Me.DataGridViewTextBoxColumn116.DataPropertyName = "RATIO3"
        Me.DataGridViewTextBoxColumn116.HeaderText = "RATIO3"
        Me.DataGridViewTextBoxColumn116.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn116.Name = "DataGridViewTextBoxColumn116"
        Me.DataGridViewTextBoxColumn116.Visible = False
        Me.DataGridViewTextBoxColumn116.Width = 2
        '
        'DataGridViewTextBoxColumn117
        '
        Me.DataGridViewTextBoxColumn117.DataPropertyName = "PRC_replace"
        Me.DataGridViewTextBoxColumn117.HeaderText = "PRC_replace"
        Me.DataGridViewTextBoxColumn117.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn117.Name = "DataGridViewTextBoxColumn117"
        Me.DataGridViewTextBoxColumn117.Visible = False
        Me.DataGridViewTextBoxColumn117.Width = 2
        '
        'DataGridViewTextBoxColumn118
        '
        Me.DataGridViewTextBoxColumn118.DataPropertyName = "PHL_replace"
        Me.DataGridViewTextBoxColumn118.HeaderText = "PHL_replace"
        Me.DataGridViewTextBoxColumn118.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn118.Name = "DataGridViewTextBoxColumn118"
        Me.DataGridViewTextBoxColumn118.Visible = False
        Me.DataGridViewTextBoxColumn118.Width = 2
        '
        'DataGridViewTextBoxColumn119
        '
        Me.DataGridViewTextBoxColumn119.DataPropertyName = "SMAT31"
        Me.DataGridViewTextBoxColumn119.HeaderText = "SMAT31"
        Me.DataGridViewTextBoxColumn119.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn119.Name = "DataGridViewTextBoxColumn119"
        Me.DataGridViewTextBoxColumn119.Visible = False
        Me.DataGridViewTextBoxColumn119.Width = 2
        '
        'DataGridViewTextBoxColumn120
        '
        Me.DataGridViewTextBoxColumn120.DataPropertyName = "NLBARB"
        Me.DataGridViewTextBoxColumn120.HeaderText = "NLBARB"
        Me.DataGridViewTextBoxColumn120.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn120.Name = "DataGridViewTextBoxColumn120"
        Me.DataGridViewTextBoxColumn120.Visible = False
        Me.DataGridViewTextBoxColumn120.Width = 2
        '
        'DataGridViewTextBoxColumn121
        '
        Me.DataGridViewTextBoxColumn121.DataPropertyName = "SMAT33"
        Me.DataGridViewTextBoxColumn121.HeaderText = "SMAT33"
        Me.DataGridViewTextBoxColumn121.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn121.Name = "DataGridViewTextBoxColumn121"
        Me.DataGridViewTextBoxColumn121.Visible = False
        Me.DataGridViewTextBoxColumn121.Width = 2
        '
        'DataGridViewTextBoxColumn122
        '
        Me.DataGridViewTextBoxColumn122.DataPropertyName = "NLBARS"
        Me.DataGridViewTextBoxColumn122.HeaderText = "NLBARS"
        Me.DataGridViewTextBoxColumn122.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn122.Name = "DataGridViewTextBoxColumn122"
        Me.DataGridViewTextBoxColumn122.Visible = False
        Me.DataGridViewTextBoxColumn122.Width = 2
        '
        'DataGridViewTextBoxColumn123
        '
        Me.DataGridViewTextBoxColumn123.DataPropertyName = "SMAT35"
        Me.DataGridViewTextBoxColumn123.HeaderText = "SMAT35"
        Me.DataGridViewTextBoxColumn123.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn123.Name = "DataGridViewTextBoxColumn123"
        Me.DataGridViewTextBoxColumn123.Visible = False
        Me.DataGridViewTextBoxColumn123.Width = 2
        '
        'DataGridViewTextBoxColumn254
        '
        Me.DataGridViewTextBoxColumn254.DataPropertyName = "ECU"
        Me.DataGridViewTextBoxColumn254.HeaderText = "ECU"
        Me.DataGridViewTextBoxColumn254.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn254.Name = "DataGridViewTextBoxColumn254"
        Me.DataGridViewTextBoxColumn254.Visible = False
        Me.DataGridViewTextBoxColumn254.Width = 2
        '
        'DataGridViewTextBoxColumn255
        '
        Me.DataGridViewTextBoxColumn255.DataPropertyName = "ESU"
        Me.DataGridViewTextBoxColumn255.HeaderText = "ESU"
        Me.DataGridViewTextBoxColumn255.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn255.Name = "DataGridViewTextBoxColumn255"
        Me.DataGridViewTextBoxColumn255.Visible = False
        Me.DataGridViewTextBoxColumn255.Width = 2
        '
        'DataGridViewTextBoxColumn256
        '
        Me.DataGridViewTextBoxColumn256.DataPropertyName = "RHOOPDIA"
        Me.DataGridViewTextBoxColumn256.HeaderText = "RHOOPDIA"
        Me.DataGridViewTextBoxColumn256.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn256.Name = "DataGridViewTextBoxColumn256"
        Me.DataGridViewTextBoxColumn256.Visible = False
        Me.DataGridViewTextBoxColumn256.Width = 2
        '
        'DataGridViewTextBoxColumn257
        '
        Me.DataGridViewTextBoxColumn257.DataPropertyName = "RHOOPSPA"
        Me.DataGridViewTextBoxColumn257.HeaderText = "RHOOPSPA"
        Me.DataGridViewTextBoxColumn257.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn257.Name = "DataGridViewTextBoxColumn257"
        Me.DataGridViewTextBoxColumn257.Visible = False
        Me.DataGridViewTextBoxColumn257.Width = 2
        '
        'DataGridViewTextBoxColumn258
        '
        Me.DataGridViewTextBoxColumn258.DataPropertyName = "STRPERIOD"
        Me.DataGridViewTextBoxColumn258.HeaderText = "STRPERIOD"
        Me.DataGridViewTextBoxColumn258.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn258.Name = "DataGridViewTextBoxColumn258"
        Me.DataGridViewTextBoxColumn258.Visible = False
        Me.DataGridViewTextBoxColumn258.Width = 2
        '
        'DataGridViewTextBoxColumn259
        '
        Me.DataGridViewTextBoxColumn259.DataPropertyName = "SPLICELT"
        Me.DataGridViewTextBoxColumn259.HeaderText = "SPLICELT"
        Me.DataGridViewTextBoxColumn259.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn259.Name = "DataGridViewTextBoxColumn259"
        Me.DataGridViewTextBoxColumn259.Visible = False
        Me.DataGridViewTextBoxColumn259.Width = 2
        '
        'DataGridViewTextBoxColumn260
        '
        Me.DataGridViewTextBoxColumn260.DataPropertyName = "f1"
        Me.DataGridViewTextBoxColumn260.HeaderText = "f1"
        Me.DataGridViewTextBoxColumn260.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn260.Name = "DataGridViewTextBoxColumn260"
        Me.DataGridViewTextBoxColumn260.Visible = False
        Me.DataGridViewTextBoxColumn260.Width = 2
        '
        'DataGridViewTextBoxColumn261
        '
        Me.DataGridViewTextBoxColumn261.DataPropertyName = "f2"
        Me.DataGridViewTextBoxColumn261.HeaderText = "f2"
        Me.DataGridViewTextBoxColumn261.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn261.Name = "DataGridViewTextBoxColumn261"
        Me.DataGridViewTextBoxColumn261.Visible = False
        Me.DataGridViewTextBoxColumn261.Width = 2
        '
        'DataGridViewTextBoxColumn262
        '
        Me.DataGridViewTextBoxColumn262.DataPropertyName = "f3"
        Me.DataGridViewTextBoxColumn262.HeaderText = "f3"
        Me.DataGridViewTextBoxColumn262.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn262.Name = "DataGridViewTextBoxColumn262"
        Me.DataGridViewTextBoxColumn262.Visible = False
        Me.DataGridViewTextBoxColumn262.Width = 2
        '
        'DataGridViewTextBoxColumn263
        '
        Me.DataGridViewTextBoxColumn263.DataPropertyName = "f4"
        Me.DataGridViewTextBoxColumn263.HeaderText = "f4"
        Me.DataGridViewTextBoxColumn263.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn263.Name = "DataGridViewTextBoxColumn263"
        Me.DataGridViewTextBoxColumn263.Visible = False
        Me.DataGridViewTextBoxColumn263.Width = 2
        '
        'DataGridViewTextBoxColumn264
        '
        Me.DataGridViewTextBoxColumn264.DataPropertyName = "f5"
        Me.DataGridViewTextBoxColumn264.HeaderText = "f5"
        Me.DataGridViewTextBoxColumn264.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn264.Name = "DataGridViewTextBoxColumn264"
        Me.DataGridViewTextBoxColumn264.Visible = False
        Me.DataGridViewTextBoxColumn264.Width = 2
        '
        'DataGridViewTextBoxColumn265
        '
        Me.DataGridViewTextBoxColumn265.DataPropertyName = "f6"
        Me.DataGridViewTextBoxColumn265.HeaderText = "f6"
        Me.DataGridViewTextBoxColumn265.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn265.Name = "DataGridViewTextBoxColumn265"
        Me.DataGridViewTextBoxColumn265.Visible = False
        Me.DataGridViewTextBoxColumn265.Width = 2
        '
        'DataGridViewTextBoxColumn266
        '
        Me.DataGridViewTextBoxColumn266.DataPropertyName = "f7"
        Me.DataGridViewTextBoxColumn266.HeaderText = "f7"
        Me.DataGridViewTextBoxColumn266.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn266.Name = "DataGridViewTextBoxColumn266"
        Me.DataGridViewTextBoxColumn266.Visible = False
        Me.DataGridViewTextBoxColumn266.Width = 2
        '
        'DataGridViewTextBoxColumn267
        '
        Me.DataGridViewTextBoxColumn267.DataPropertyName = "f8"
        Me.DataGridViewTextBoxColumn267.HeaderText = "f8"
        Me.DataGridViewTextBoxColumn267.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn267.Name = "DataGridViewTextBoxColumn267"
        Me.DataGridViewTextBoxColumn267.Visible = False
        Me.DataGridViewTextBoxColumn267.Width = 2
        '
        'DataGridViewTextBoxColumn274
        '
        Me.DataGridViewTextBoxColumn274.DataPropertyName = "f9"
        Me.DataGridViewTextBoxColumn274.HeaderText = "f9"
        Me.DataGridViewTextBoxColumn274.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn274.Name = "DataGridViewTextBoxColumn274"
        Me.DataGridViewTextBoxColumn274.Visible = False
        Me.DataGridViewTextBoxColumn274.Width = 2
        '
        'DataGridViewTextBoxColumn275
        '
        Me.DataGridViewTextBoxColumn275.DataPropertyName = "f10"
        Me.DataGridViewTextBoxColumn275.HeaderText = "f10"
        Me.DataGridViewTextBoxColumn275.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn275.Name = "DataGridViewTextBoxColumn275"
        Me.DataGridViewTextBoxColumn275.Visible = False
        Me.DataGridViewTextBoxColumn275.Width = 2
        '
        'DataGridViewTextBoxColumn276
        '
        Me.DataGridViewTextBoxColumn276.DataPropertyName = "f11"
        Me.DataGridViewTextBoxColumn276.HeaderText = "f11"
        Me.DataGridViewTextBoxColumn276.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn276.Name = "DataGridViewTextBoxColumn276"
        Me.DataGridViewTextBoxColumn276.Visible = False
        Me.DataGridViewTextBoxColumn276.Width = 2
        '
        'DataGridViewTextBoxColumn277
        '
        Me.DataGridViewTextBoxColumn277.DataPropertyName = "f12"
        Me.DataGridViewTextBoxColumn277.HeaderText = "f12"
        Me.DataGridViewTextBoxColumn277.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn277.Name = "DataGridViewTextBoxColumn277"
        Me.DataGridViewTextBoxColumn277.Visible = False
        Me.DataGridViewTextBoxColumn277.Width = 2
        '
        'DataGridViewTextBoxColumn278
        '
        Me.DataGridViewTextBoxColumn278.DataPropertyName = "f13"
        Me.DataGridViewTextBoxColumn278.HeaderText = "f13"
        Me.DataGridViewTextBoxColumn278.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn278.Name = "DataGridViewTextBoxColumn278"
        Me.DataGridViewTextBoxColumn278.Visible = False
        Me.DataGridViewTextBoxColumn278.Width = 2
        '
        'DataGridViewTextBoxColumn279
        '
        Me.DataGridViewTextBoxColumn279.DataPropertyName = "f14"
        Me.DataGridViewTextBoxColumn279.HeaderText = "f14"
        Me.DataGridViewTextBoxColumn279.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn279.Name = "DataGridViewTextBoxColumn279"
        Me.DataGridViewTextBoxColumn279.Visible = False
        Me.DataGridViewTextBoxColumn279.Width = 2
        '
        'DataGridViewTextBoxColumn280
        '
        Me.DataGridViewTextBoxColumn280.DataPropertyName = "kx"
        Me.DataGridViewTextBoxColumn280.HeaderText = "kx"
        Me.DataGridViewTextBoxColumn280.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn280.Name = "DataGridViewTextBoxColumn280"
        Me.DataGridViewTextBoxColumn280.Visible = False
        Me.DataGridViewTextBoxColumn280.Width = 2
        '
        'DataGridViewTextBoxColumn281
        '
        Me.DataGridViewTextBoxColumn281.DataPropertyName = "kz"
        Me.DataGridViewTextBoxColumn281.HeaderText = "kz"
        Me.DataGridViewTextBoxColumn281.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn281.Name = "DataGridViewTextBoxColumn281"
        Me.DataGridViewTextBoxColumn281.Visible = False
        Me.DataGridViewTextBoxColumn281.Width = 2
        '
        'DataGridViewTextBoxColumn282
        '
        Me.DataGridViewTextBoxColumn282.DataPropertyName = "kry"
        Me.DataGridViewTextBoxColumn282.HeaderText = "kry"
        Me.DataGridViewTextBoxColumn282.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn282.Name = "DataGridViewTextBoxColumn282"
        Me.DataGridViewTextBoxColumn282.Visible = False
        Me.DataGridViewTextBoxColumn282.Width = 2
        '
        'DataGridViewTextBoxColumn283
        '
        Me.DataGridViewTextBoxColumn283.DataPropertyName = "ICHOICE3"
        Me.DataGridViewTextBoxColumn283.HeaderText = "ICHOICE3"
        Me.DataGridViewTextBoxColumn283.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn283.Name = "DataGridViewTextBoxColumn283"
        Me.DataGridViewTextBoxColumn283.Visible = False
        Me.DataGridViewTextBoxColumn283.Width = 2
        '
        'DataGridViewTextBoxColumn284
        '
        Me.DataGridViewTextBoxColumn284.DataPropertyName = "VCI"
        Me.DataGridViewTextBoxColumn284.HeaderText = "VCI"
        Me.DataGridViewTextBoxColumn284.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn284.Name = "DataGridViewTextBoxColumn284"
        Me.DataGridViewTextBoxColumn284.Visible = False
        Me.DataGridViewTextBoxColumn284.Width = 2
        '
        'DataGridViewTextBoxColumn285
        '
        Me.DataGridViewTextBoxColumn285.DataPropertyName = "VCF"
        Me.DataGridViewTextBoxColumn285.HeaderText = "VCF"
        Me.DataGridViewTextBoxColumn285.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn285.Name = "DataGridViewTextBoxColumn285"
        Me.DataGridViewTextBoxColumn285.Visible = False
        Me.DataGridViewTextBoxColumn285.Width = 2
        '
        'DataGridViewTextBoxColumn286
        '
        Me.DataGridViewTextBoxColumn286.DataPropertyName = "VS"
        Me.DataGridViewTextBoxColumn286.HeaderText = "VS"
        Me.DataGridViewTextBoxColumn286.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn286.Name = "DataGridViewTextBoxColumn286"
        Me.DataGridViewTextBoxColumn286.Visible = False
        Me.DataGridViewTextBoxColumn286.Width = 2
        '
        'C
        '
        Me.C.DataPropertyName = "C"
        Me.C.HeaderText = "C"
        Me.C.MinimumWidth = 2
        Me.C.Name = "C"
        Me.C.Visible = False
        Me.C.Width = 2
        '
        'ALFA
        '
        Me.ALFA.DataPropertyName = "ALFA"
        Me.ALFA.HeaderText = "ALFA"
        Me.ALFA.MinimumWidth = 2
        Me.ALFA.Name = "ALFA"
        Me.ALFA.Visible = False
        Me.ALFA.Width = 2
        '
        'ENDI
        '
        Me.ENDI.DataPropertyName = "ENDI"
        Me.ENDI.HeaderText = "ENDI"
        Me.ENDI.MinimumWidth = 2
        Me.ENDI.Name = "ENDI"
        Me.ENDI.Visible = False
        Me.ENDI.Width = 2
        '
        'PTII
        '
        Me.PTII.DataPropertyName = "PTII"
        Me.PTII.HeaderText = "PTII"
        Me.PTII.MinimumWidth = 2
        Me.PTII.Name = "PTII"
        Me.PTII.Visible = False
        Me.PTII.Width = 2
        '
        'HCI
        '
        Me.HCI.DataPropertyName = "HCI"
        Me.HCI.HeaderText = "HCI"
        Me.HCI.MinimumWidth = 2
        Me.HCI.Name = "HCI"
        Me.HCI.Visible = False
        Me.HCI.Width = 2
        '
        'BCI
        '
        Me.BCI.DataPropertyName = "BCI"
        Me.BCI.HeaderText = "BCI"
        Me.BCI.MinimumWidth = 2
        Me.BCI.Name = "BCI"
        Me.BCI.Visible = False
        Me.BCI.Width = 2
        '
        'HBI
        '
        Me.HBI.DataPropertyName = "HBI"
        Me.HBI.HeaderText = "HBI"
        Me.HBI.MinimumWidth = 2
        Me.HBI.Name = "HBI"
        Me.HBI.Visible = False
        Me.HBI.Width = 2
        '
        'BBI
        '
        Me.BBI.DataPropertyName = "BBI"
        Me.BBI.HeaderText = "BBI"
        Me.BBI.MinimumWidth = 2
        Me.BBI.Name = "BBI"
        Me.BBI.Visible = False
        Me.BBI.Width = 2
        '
        'PRESI
        '
        Me.PRESI.DataPropertyName = "PRESI"
        Me.PRESI.HeaderText = "PRESI"
        Me.PRESI.MinimumWidth = 2
        Me.PRESI.Name = "PRESI"
        Me.PRESI.Visible = False
        Me.PRESI.Width = 2
        '
        'ENDJ
        '
        Me.ENDJ.DataPropertyName = "ENDJ"
        Me.ENDJ.HeaderText = "ENDJ"
        Me.ENDJ.MinimumWidth = 2
        Me.ENDJ.Name = "ENDJ"
        Me.ENDJ.Visible = False
        Me.ENDJ.Width = 2
        '
        'PTIJ
        '
        Me.PTIJ.DataPropertyName = "PTIJ"
        Me.PTIJ.HeaderText = "PTIJ"
        Me.PTIJ.MinimumWidth = 2
        Me.PTIJ.Name = "PTIJ"
        Me.PTIJ.Visible = False
        Me.PTIJ.Width = 2
        '
        'HCJ
        '
        Me.HCJ.DataPropertyName = "HCJ"
        Me.HCJ.HeaderText = "HCJ"
        Me.HCJ.MinimumWidth = 2
        Me.HCJ.Name = "HCJ"
        Me.HCJ.Visible = False
        Me.HCJ.Width = 2
        '
        'BCJ
        '
        Me.BCJ.DataPropertyName = "BCJ"
        Me.BCJ.HeaderText = "BCJ"
        Me.BCJ.MinimumWidth = 2
        Me.BCJ.Name = "BCJ"
        Me.BCJ.Visible = False
        Me.BCJ.Width = 2
        '
        'HBJ
        '
        Me.HBJ.DataPropertyName = "HBJ"
        Me.HBJ.HeaderText = "HBJ"
        Me.HBJ.MinimumWidth = 2
        Me.HBJ.Name = "HBJ"
        Me.HBJ.Visible = False
        Me.HBJ.Width = 2
        '
        'BBJ
        '
        Me.BBJ.DataPropertyName = "BBJ"
        Me.BBJ.HeaderText = "BBJ"
        Me.BBJ.MinimumWidth = 2
        Me.BBJ.Name = "BBJ"
        Me.BBJ.Visible = False
        Me.BBJ.Width = 2
        '
        'PRESJ
        '
        Me.PRESJ.DataPropertyName = "PRESJ"
        Me.PRESJ.HeaderText = "PRESJ"
        Me.PRESJ.MinimumWidth = 2
        Me.PRESJ.Name = "PRESJ"
        Me.PRESJ.Visible = False
        Me.PRESJ.Width = 2
        '
        'Value1
        '
        Me.Value1.DataPropertyName = "Value1"
        Me.Value1.HeaderText = "Value1"
        Me.Value1.MinimumWidth = 2
        Me.Value1.Name = "Value1"
        Me.Value1.Visible = False
        Me.Value1.Width = 2
        '
        'Value2
        '
        Me.Value2.DataPropertyName = "Value2"
        Me.Value2.HeaderText = "Value2"
        Me.Value2.MinimumWidth = 2
        Me.Value2.Name = "Value2"
        Me.Value2.Visible = False
        Me.Value2.Width = 2
        '
        'Value3
        '
        Me.Value3.DataPropertyName = "Value3"
        Me.Value3.HeaderText = "Value3"
        Me.Value3.MinimumWidth = 2
        Me.Value3.Name = "Value3"
        Me.Value3.Visible = False
        Me.Value3.Width = 2
        '
        'Value4
        '
        Me.Value4.DataPropertyName = "Value4"
        Me.Value4.HeaderText = "Value4"
        Me.Value4.MinimumWidth = 2
        Me.Value4.Name = "Value4"
        Me.Value4.Visible = False
        Me.Value4.Width = 2
        '
        'Value5
        '
        Me.Value5.DataPropertyName = "Value5"
        Me.Value5.HeaderText = "Value5"
        Me.Value5.MinimumWidth = 2
        Me.Value5.Name = "Value5"
        Me.Value5.Visible = False
        Me.Value5.Width = 2
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button21.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button21.ForeColor = System.Drawing.Color.Black
        Me.Button21.Location = New System.Drawing.Point(661, 102)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(379, 23)
        Me.Button21.TabIndex = 1109
        Me.Button21.Text = "Click   for   Shear   Failure   Mode"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button22.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button22.ForeColor = System.Drawing.Color.Black
        Me.Button22.Location = New System.Drawing.Point(661, 135)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(379, 23)
        Me.Button22.TabIndex = 1108
        Me.Button22.Text = "Click  for  Connection  Shear  Failure  Mode"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Location = New System.Drawing.Point(661, 177)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(379, 361)
        Me.Panel5.TabIndex = 1107
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(480, 284)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(14, 20)
        Me.Label84.TabIndex = 1100
        Me.Label84.Text = "2"
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(303, 286)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(224, 20)
        Me.Label62.TabIndex = 1099
        Me.Label62.Text = "Torsional Rigidity GJ ( kip - in   )  :"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(393, 181)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(18, 15)
        Me.Label129.TabIndex = 1098
        Me.Label129.Text = "-1"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(366, 182)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(68, 19)
        Me.Label130.TabIndex = 1097
        Me.Label130.Text = "(  in     )  :"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(393, 131)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(18, 15)
        Me.Label42.TabIndex = 1096
        Me.Label42.Text = "-1"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(366, 132)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(68, 19)
        Me.Label44.TabIndex = 1095
        Me.Label44.Text = "(  in     )  :"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(337, 184)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 15)
        Me.Label47.TabIndex = 1069
        Me.Label47.Text = "u"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(337, 210)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(14, 15)
        Me.Label49.TabIndex = 1068
        Me.Label49.Text = "u"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label63.Location = New System.Drawing.Point(458, 233)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(17, 19)
        Me.Label63.TabIndex = 1067
        Me.Label63.Text = "q"
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(303, 260)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(224, 20)
        Me.Label61.TabIndex = 1065
        Me.Label61.Text = "Axial Rigidity  EA      ( kip )    :"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(303, 233)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(207, 20)
        Me.Label60.TabIndex = 1064
        Me.Label60.Text = "Plastic Rotation Capacity     p  :"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(303, 104)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(207, 20)
        Me.Label45.TabIndex = 1057
        Me.Label45.Text = "Plastic Hinge Length Lp   ( in )  :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(316, 207)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(127, 19)
        Me.Label50.TabIndex = 1063
        Me.Label50.Text = "M         ( kip - in ) :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(336, 161)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(14, 15)
        Me.Label46.TabIndex = 1061
        Me.Label46.Text = "n"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(334, 138)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(14, 15)
        Me.Label48.TabIndex = 1059
        Me.Label48.Text = "n"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label157.Location = New System.Drawing.Point(314, 128)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(19, 20)
        Me.Label157.TabIndex = 1058
        Me.Label157.Text = "j"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label59.Location = New System.Drawing.Point(315, 177)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 20)
        Me.Label59.TabIndex = 1062
        Me.Label59.Text = "j"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(315, 157)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(127, 19)
        Me.Label64.TabIndex = 1060
        Me.Label64.Text = "M         ( kip - in ) :"
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.LightCoral
        Me.Button19.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.Location = New System.Drawing.Point(880, 60)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(69, 23)
        Me.Button19.TabIndex = 1008
        Me.Button19.Text = " Help"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Crimson
        Me.Button11.Location = New System.Drawing.Point(306, 63)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(327, 22)
        Me.Button11.TabIndex = 200
        Me.Button11.Text = "Calculate Member Bilinear Parameters by Program"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button8.Location = New System.Drawing.Point(970, 61)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(69, 22)
        Me.Button8.TabIndex = 699
        Me.Button8.Text = "Previous"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label82)
        Me.GroupBox4.Controls.Add(Me.Label83)
        Me.GroupBox4.Controls.Add(Me.Label122)
        Me.GroupBox4.Controls.Add(Me.Label123)
        Me.GroupBox4.Controls.Add(Me.Label124)
        Me.GroupBox4.Controls.Add(Me.Label125)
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
        Me.GroupBox4.Location = New System.Drawing.Point(340, 365)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(292, 173)
        Me.GroupBox4.TabIndex = 698
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Plastic Rotation Capacity-Axial Load Interaction B0 - B3"
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
    End Sub

End Class

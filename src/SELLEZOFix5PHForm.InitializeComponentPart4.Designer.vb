Partial Public Class SELLEZOFix5PHForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFix5PHForm))

        '
        'InelasticDataGridView
        '
        Me.InelasticDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89, Me.DataGridViewTextBoxColumn90, Me.DataGridViewTextBoxColumn91, Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100, Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102, Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104, Me.DataGridViewTextBoxColumn105, Me.DataGridViewTextBoxColumn106, Me.DataGridViewTextBoxColumn107, Me.DataGridViewTextBoxColumn108, Me.DataGridViewTextBoxColumn109, Me.DataGridViewTextBoxColumn110, Me.DataGridViewTextBoxColumn111, Me.DataGridViewTextBoxColumn112, Me.DataGridViewTextBoxColumn113, Me.DataGridViewTextBoxColumn114, Me.DataGridViewTextBoxColumn115, Me.DataGridViewTextBoxColumn116, Me.DataGridViewTextBoxColumn117, Me.DataGridViewTextBoxColumn118, Me.DataGridViewTextBoxColumn119, Me.DataGridViewTextBoxColumn120, Me.DataGridViewTextBoxColumn121, Me.DataGridViewTextBoxColumn122, Me.DataGridViewTextBoxColumn123, Me.DataGridViewTextBoxColumn178, Me.DataGridViewTextBoxColumn179, Me.DataGridViewTextBoxColumn180, Me.DataGridViewTextBoxColumn181, Me.DataGridViewTextBoxColumn182, Me.DataGridViewTextBoxColumn183, Me.DataGridViewTextBoxColumn184, Me.DataGridViewTextBoxColumn185, Me.DataGridViewTextBoxColumn186, Me.DataGridViewTextBoxColumn187, Me.DataGridViewTextBoxColumn188, Me.DataGridViewTextBoxColumn189, Me.DataGridViewTextBoxColumn190, Me.DataGridViewTextBoxColumn191, Me.DataGridViewTextBoxColumn192, Me.DataGridViewTextBoxColumn193, Me.DataGridViewTextBoxColumn194, Me.DataGridViewTextBoxColumn195, Me.DataGridViewTextBoxColumn196, Me.DataGridViewTextBoxColumn197, Me.DataGridViewTextBoxColumn198, Me.DataGridViewTextBoxColumn199, Me.DataGridViewTextBoxColumn200, Me.DataGridViewTextBoxColumn201, Me.DataGridViewTextBoxColumn202, Me.DataGridViewTextBoxColumn203, Me.DataGridViewTextBoxColumn204, Me.C, Me.ALFA, Me.ENDI, Me.PTII, Me.HCI, Me.BCI, Me.HBI, Me.BBI, Me.PRESI, Me.ENDJ, Me.PTIJ, Me.HCJ, Me.BCJ, Me.HBJ, Me.BBJ, Me.PRESJ, Me.Value1, Me.Value2, Me.Value3, Me.Value4, Me.Value5})
        Me.InelasticDataGridView.DataSource = Me.InelasticBindingSource
        Me.InelasticDataGridView.Location = New System.Drawing.Point(41, 594)
        Me.InelasticDataGridView.Name = "InelasticDataGridView"
        Me.InelasticDataGridView.Size = New System.Drawing.Size(1019, 220)
        Me.InelasticDataGridView.TabIndex = 1001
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
        'DataGridViewTextBoxColumn178
        '
        Me.DataGridViewTextBoxColumn178.DataPropertyName = "ECU"
        Me.DataGridViewTextBoxColumn178.HeaderText = "ECU"
        Me.DataGridViewTextBoxColumn178.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn178.Name = "DataGridViewTextBoxColumn178"
        Me.DataGridViewTextBoxColumn178.Visible = False
        Me.DataGridViewTextBoxColumn178.Width = 2
        '
        'DataGridViewTextBoxColumn179
        '
        Me.DataGridViewTextBoxColumn179.DataPropertyName = "ESU"
        Me.DataGridViewTextBoxColumn179.HeaderText = "ESU"
        Me.DataGridViewTextBoxColumn179.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn179.Name = "DataGridViewTextBoxColumn179"
        Me.DataGridViewTextBoxColumn179.Visible = False
        Me.DataGridViewTextBoxColumn179.Width = 2
        '
        'DataGridViewTextBoxColumn180
        '
        Me.DataGridViewTextBoxColumn180.DataPropertyName = "RHOOPDIA"
        Me.DataGridViewTextBoxColumn180.HeaderText = "RHOOPDIA"
        Me.DataGridViewTextBoxColumn180.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn180.Name = "DataGridViewTextBoxColumn180"
        Me.DataGridViewTextBoxColumn180.Visible = False
        Me.DataGridViewTextBoxColumn180.Width = 2
        '
        'DataGridViewTextBoxColumn181
        '
        Me.DataGridViewTextBoxColumn181.DataPropertyName = "RHOOPSPA"
        Me.DataGridViewTextBoxColumn181.HeaderText = "RHOOPSPA"
        Me.DataGridViewTextBoxColumn181.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn181.Name = "DataGridViewTextBoxColumn181"
        Me.DataGridViewTextBoxColumn181.Visible = False
        Me.DataGridViewTextBoxColumn181.Width = 2
        '
        'DataGridViewTextBoxColumn182
        '
        Me.DataGridViewTextBoxColumn182.DataPropertyName = "STRPERIOD"
        Me.DataGridViewTextBoxColumn182.HeaderText = "STRPERIOD"
        Me.DataGridViewTextBoxColumn182.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn182.Name = "DataGridViewTextBoxColumn182"
        Me.DataGridViewTextBoxColumn182.Visible = False
        Me.DataGridViewTextBoxColumn182.Width = 2
        '
        'DataGridViewTextBoxColumn183
        '
        Me.DataGridViewTextBoxColumn183.DataPropertyName = "SPLICELT"
        Me.DataGridViewTextBoxColumn183.HeaderText = "SPLICELT"
        Me.DataGridViewTextBoxColumn183.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn183.Name = "DataGridViewTextBoxColumn183"
        Me.DataGridViewTextBoxColumn183.Visible = False
        Me.DataGridViewTextBoxColumn183.Width = 2
        '
        'DataGridViewTextBoxColumn184
        '
        Me.DataGridViewTextBoxColumn184.DataPropertyName = "f1"
        Me.DataGridViewTextBoxColumn184.HeaderText = "f1"
        Me.DataGridViewTextBoxColumn184.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn184.Name = "DataGridViewTextBoxColumn184"
        Me.DataGridViewTextBoxColumn184.Visible = False
        Me.DataGridViewTextBoxColumn184.Width = 2
        '
        'DataGridViewTextBoxColumn185
        '
        Me.DataGridViewTextBoxColumn185.DataPropertyName = "f2"
        Me.DataGridViewTextBoxColumn185.HeaderText = "f2"
        Me.DataGridViewTextBoxColumn185.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn185.Name = "DataGridViewTextBoxColumn185"
        Me.DataGridViewTextBoxColumn185.Visible = False
        Me.DataGridViewTextBoxColumn185.Width = 2
        '
        'DataGridViewTextBoxColumn186
        '
        Me.DataGridViewTextBoxColumn186.DataPropertyName = "f3"
        Me.DataGridViewTextBoxColumn186.HeaderText = "f3"
        Me.DataGridViewTextBoxColumn186.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn186.Name = "DataGridViewTextBoxColumn186"
        Me.DataGridViewTextBoxColumn186.Visible = False
        Me.DataGridViewTextBoxColumn186.Width = 2
        '
        'DataGridViewTextBoxColumn187
        '
        Me.DataGridViewTextBoxColumn187.DataPropertyName = "f4"
        Me.DataGridViewTextBoxColumn187.HeaderText = "f4"
        Me.DataGridViewTextBoxColumn187.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn187.Name = "DataGridViewTextBoxColumn187"
        Me.DataGridViewTextBoxColumn187.Visible = False
        Me.DataGridViewTextBoxColumn187.Width = 2
        '
        'DataGridViewTextBoxColumn188
        '
        Me.DataGridViewTextBoxColumn188.DataPropertyName = "f5"
        Me.DataGridViewTextBoxColumn188.HeaderText = "f5"
        Me.DataGridViewTextBoxColumn188.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn188.Name = "DataGridViewTextBoxColumn188"
        Me.DataGridViewTextBoxColumn188.Visible = False
        Me.DataGridViewTextBoxColumn188.Width = 2
        '
        'DataGridViewTextBoxColumn189
        '
        Me.DataGridViewTextBoxColumn189.DataPropertyName = "f6"
        Me.DataGridViewTextBoxColumn189.HeaderText = "f6"
        Me.DataGridViewTextBoxColumn189.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn189.Name = "DataGridViewTextBoxColumn189"
        Me.DataGridViewTextBoxColumn189.Visible = False
        Me.DataGridViewTextBoxColumn189.Width = 2
        '
        'DataGridViewTextBoxColumn190
        '
        Me.DataGridViewTextBoxColumn190.DataPropertyName = "f7"
        Me.DataGridViewTextBoxColumn190.HeaderText = "f7"
        Me.DataGridViewTextBoxColumn190.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn190.Name = "DataGridViewTextBoxColumn190"
        Me.DataGridViewTextBoxColumn190.Visible = False
        Me.DataGridViewTextBoxColumn190.Width = 2
        '
        'DataGridViewTextBoxColumn191
        '
        Me.DataGridViewTextBoxColumn191.DataPropertyName = "f8"
        Me.DataGridViewTextBoxColumn191.HeaderText = "f8"
        Me.DataGridViewTextBoxColumn191.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn191.Name = "DataGridViewTextBoxColumn191"
        Me.DataGridViewTextBoxColumn191.Visible = False
        Me.DataGridViewTextBoxColumn191.Width = 2
        '
        'DataGridViewTextBoxColumn192
        '
        Me.DataGridViewTextBoxColumn192.DataPropertyName = "f9"
        Me.DataGridViewTextBoxColumn192.HeaderText = "f9"
        Me.DataGridViewTextBoxColumn192.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn192.Name = "DataGridViewTextBoxColumn192"
        Me.DataGridViewTextBoxColumn192.Visible = False
        Me.DataGridViewTextBoxColumn192.Width = 2
        '
        'DataGridViewTextBoxColumn193
        '
        Me.DataGridViewTextBoxColumn193.DataPropertyName = "f10"
        Me.DataGridViewTextBoxColumn193.HeaderText = "f10"
        Me.DataGridViewTextBoxColumn193.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn193.Name = "DataGridViewTextBoxColumn193"
        Me.DataGridViewTextBoxColumn193.Visible = False
        Me.DataGridViewTextBoxColumn193.Width = 2
        '
        'DataGridViewTextBoxColumn194
        '
        Me.DataGridViewTextBoxColumn194.DataPropertyName = "f11"
        Me.DataGridViewTextBoxColumn194.HeaderText = "f11"
        Me.DataGridViewTextBoxColumn194.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn194.Name = "DataGridViewTextBoxColumn194"
        Me.DataGridViewTextBoxColumn194.Visible = False
        Me.DataGridViewTextBoxColumn194.Width = 2
        '
        'DataGridViewTextBoxColumn195
        '
        Me.DataGridViewTextBoxColumn195.DataPropertyName = "f12"
        Me.DataGridViewTextBoxColumn195.HeaderText = "f12"
        Me.DataGridViewTextBoxColumn195.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn195.Name = "DataGridViewTextBoxColumn195"
        Me.DataGridViewTextBoxColumn195.Visible = False
        Me.DataGridViewTextBoxColumn195.Width = 2
        '
        'DataGridViewTextBoxColumn196
        '
        Me.DataGridViewTextBoxColumn196.DataPropertyName = "f13"
        Me.DataGridViewTextBoxColumn196.HeaderText = "f13"
        Me.DataGridViewTextBoxColumn196.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn196.Name = "DataGridViewTextBoxColumn196"
        Me.DataGridViewTextBoxColumn196.Visible = False
        Me.DataGridViewTextBoxColumn196.Width = 2
        '
        'DataGridViewTextBoxColumn197
        '
        Me.DataGridViewTextBoxColumn197.DataPropertyName = "f14"
        Me.DataGridViewTextBoxColumn197.HeaderText = "f14"
        Me.DataGridViewTextBoxColumn197.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn197.Name = "DataGridViewTextBoxColumn197"
        Me.DataGridViewTextBoxColumn197.Visible = False
        Me.DataGridViewTextBoxColumn197.Width = 2
        '
        'DataGridViewTextBoxColumn198
        '
        Me.DataGridViewTextBoxColumn198.DataPropertyName = "kx"
        Me.DataGridViewTextBoxColumn198.HeaderText = "kx"
        Me.DataGridViewTextBoxColumn198.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn198.Name = "DataGridViewTextBoxColumn198"
        Me.DataGridViewTextBoxColumn198.Visible = False
        Me.DataGridViewTextBoxColumn198.Width = 2
        '
        'DataGridViewTextBoxColumn199
        '
        Me.DataGridViewTextBoxColumn199.DataPropertyName = "kz"
        Me.DataGridViewTextBoxColumn199.HeaderText = "kz"
        Me.DataGridViewTextBoxColumn199.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn199.Name = "DataGridViewTextBoxColumn199"
        Me.DataGridViewTextBoxColumn199.Visible = False
        Me.DataGridViewTextBoxColumn199.Width = 2
        '
        'DataGridViewTextBoxColumn200
        '
        Me.DataGridViewTextBoxColumn200.DataPropertyName = "kry"
        Me.DataGridViewTextBoxColumn200.HeaderText = "kry"
        Me.DataGridViewTextBoxColumn200.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn200.Name = "DataGridViewTextBoxColumn200"
        Me.DataGridViewTextBoxColumn200.Visible = False
        Me.DataGridViewTextBoxColumn200.Width = 2
        '
        'DataGridViewTextBoxColumn201
        '
        Me.DataGridViewTextBoxColumn201.DataPropertyName = "ICHOICE3"
        Me.DataGridViewTextBoxColumn201.HeaderText = "ICHOICE3"
        Me.DataGridViewTextBoxColumn201.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn201.Name = "DataGridViewTextBoxColumn201"
        Me.DataGridViewTextBoxColumn201.Visible = False
        Me.DataGridViewTextBoxColumn201.Width = 2
        '
        'DataGridViewTextBoxColumn202
        '
        Me.DataGridViewTextBoxColumn202.DataPropertyName = "VCI"
        Me.DataGridViewTextBoxColumn202.HeaderText = "VCI"
        Me.DataGridViewTextBoxColumn202.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn202.Name = "DataGridViewTextBoxColumn202"
        Me.DataGridViewTextBoxColumn202.Visible = False
        Me.DataGridViewTextBoxColumn202.Width = 2
        '
        'DataGridViewTextBoxColumn203
        '
        Me.DataGridViewTextBoxColumn203.DataPropertyName = "VCF"
        Me.DataGridViewTextBoxColumn203.HeaderText = "VCF"
        Me.DataGridViewTextBoxColumn203.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn203.Name = "DataGridViewTextBoxColumn203"
        Me.DataGridViewTextBoxColumn203.Visible = False
        Me.DataGridViewTextBoxColumn203.Width = 2
        '
        'DataGridViewTextBoxColumn204
        '
        Me.DataGridViewTextBoxColumn204.DataPropertyName = "VS"
        Me.DataGridViewTextBoxColumn204.HeaderText = "VS"
        Me.DataGridViewTextBoxColumn204.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn204.Name = "DataGridViewTextBoxColumn204"
        Me.DataGridViewTextBoxColumn204.Visible = False
        Me.DataGridViewTextBoxColumn204.Width = 2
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
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button8.Location = New System.Drawing.Point(1091, 142)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(69, 22)
        Me.Button8.TabIndex = 699
        Me.Button8.Text = "Previous"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'BindingNavigator2
        '
        Me.BindingNavigator2.AddNewItem = Nothing
        Me.BindingNavigator2.BindingSource = Me.InelasticBindingSource
        Me.BindingNavigator2.CountItem = Me.BindingNavigatorCountItem1
        Me.BindingNavigator2.DeleteItem = Nothing
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator4, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.BindingNavigatorSeparator5, Me.ToolStripLabel25, Me.ToolStripSeparator4, Me.ToolStripButton131, Me.ToolStripSeparator5})
        Me.BindingNavigator2.Location = New System.Drawing.Point(3, 3)
        Me.BindingNavigator2.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.BindingNavigator2.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.BindingNavigator2.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.BindingNavigator2.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Me.BindingNavigatorPositionItem1
        Me.BindingNavigator2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.BindingNavigator2.Size = New System.Drawing.Size(1270, 25)
        Me.BindingNavigator2.TabIndex = 694
        Me.BindingNavigator2.Text = "BindingNavigator2"
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Size = New System.Drawing.Size(36, 22)
        Me.BindingNavigatorCountItem1.Text = "of {0}"
        Me.BindingNavigatorCountItem1.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem1.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem1.Text = "Move previous"
        '
        'BindingNavigatorSeparator3
        '
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        Me.BindingNavigatorSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem1
        '
        Me.BindingNavigatorPositionItem1.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem1.AutoSize = False
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator4
        '
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        Me.BindingNavigatorSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem1.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem1.Text = "Move last"
        '
        'BindingNavigatorSeparator5
        '
        Me.BindingNavigatorSeparator5.Name = "BindingNavigatorSeparator5"
        Me.BindingNavigatorSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel25
        '
        Me.ToolStripLabel25.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripLabel25.Name = "ToolStripLabel25"
        Me.ToolStripLabel25.Size = New System.Drawing.Size(451, 22)
        Me.ToolStripLabel25.Text = "                                                                                                                                                    "
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton131
        '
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
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ComboBox4
        '
        Me.ComboBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Interaction", True))
        Me.ComboBox4.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"No Interaction", "Plastic Moment-Axial Load Interaction"})
        Me.ComboBox4.Location = New System.Drawing.Point(422, 264)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(209, 23)
        Me.ComboBox4.TabIndex = 679
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(301, 264)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(127, 20)
        Me.Label58.TabIndex = 683
        Me.Label58.Text = "Interaction Option :"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox44
        '
        Me.TextBox44.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Mn", True))
        Me.TextBox44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.Location = New System.Drawing.Point(531, 105)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(100, 20)
        Me.TextBox44.TabIndex = 655
        '
        'TextBox43
        '
        Me.TextBox43.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Jn", True))
        Me.TextBox43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.Location = New System.Drawing.Point(531, 79)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(100, 20)
        Me.TextBox43.TabIndex = 630
        '
        'TextBox45
        '
        Me.TextBox45.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Ju", True))
        Me.TextBox45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.Location = New System.Drawing.Point(531, 131)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(100, 20)
        Me.TextBox45.TabIndex = 656
        '
        'TextBox47
        '
        Me.TextBox47.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "PRC", True))
        Me.TextBox47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.Location = New System.Drawing.Point(531, 183)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(100, 20)
        Me.TextBox47.TabIndex = 671
        '
        'TextBox48
        '
        Me.TextBox48.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "EA", True))
        Me.TextBox48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox48.Location = New System.Drawing.Point(531, 209)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(100, 20)
        Me.TextBox48.TabIndex = 677
        '
        'TextBox42
        '
        Me.TextBox42.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Lp", True))
        Me.TextBox42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.Location = New System.Drawing.Point(61, 868)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(12, 20)
        Me.TextBox42.TabIndex = 3000
        '
        'TextBox46
        '
        Me.TextBox46.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Mu", True))
        Me.TextBox46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.Location = New System.Drawing.Point(531, 157)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(100, 20)
        Me.TextBox46.TabIndex = 669
        '
        'TextBox68
        '
        Me.TextBox68.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "Col_Num", True))
        Me.TextBox68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox68.Location = New System.Drawing.Point(41, 868)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(14, 20)
        Me.TextBox68.TabIndex = 1000
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Location = New System.Drawing.Point(41, 328)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(283, 219)
        Me.Panel5.TabIndex = 695
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Location = New System.Drawing.Point(41, 65)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(233, 225)
        Me.Panel4.TabIndex = 689
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(655, 177)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 20)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "L1 :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(655, 281)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 20)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Xs :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(655, 229)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 20)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "L3 :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(710, 549)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 23)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "Next"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(655, 463)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 20)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "D :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(655, 437)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 20)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "S5 :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(710, 177)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(100, 20)
        Me.TextBox13.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(655, 411)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 20)
        Me.Label18.TabIndex = 22
    End Sub

End Class

Partial Public Class SELLEZOFix6CBForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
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
        DataGridViewTextBoxColumn94.MinimumWidth = 2
        DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        DataGridViewTextBoxColumn94.Visible = False
        DataGridViewTextBoxColumn94.Width = 2
        '
        'DataGridViewTextBoxColumn95
        '
        DataGridViewTextBoxColumn95.DataPropertyName = "M5"
        DataGridViewTextBoxColumn95.HeaderText = "M5"
        DataGridViewTextBoxColumn95.MinimumWidth = 2
        DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        DataGridViewTextBoxColumn95.Visible = False
        DataGridViewTextBoxColumn95.Width = 2
        '
        'DataGridViewTextBoxColumn96
        '
        DataGridViewTextBoxColumn96.DataPropertyName = "M6"
        DataGridViewTextBoxColumn96.HeaderText = "M6"
        DataGridViewTextBoxColumn96.MinimumWidth = 2
        DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        DataGridViewTextBoxColumn96.Visible = False
        DataGridViewTextBoxColumn96.Width = 2
        '
        'DataGridViewTextBoxColumn97
        '
        DataGridViewTextBoxColumn97.DataPropertyName = "M7"
        DataGridViewTextBoxColumn97.HeaderText = "M7"
        DataGridViewTextBoxColumn97.MinimumWidth = 2
        DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        DataGridViewTextBoxColumn97.Visible = False
        DataGridViewTextBoxColumn97.Width = 2
        '
        'DataGridViewTextBoxColumn98
        '
        DataGridViewTextBoxColumn98.DataPropertyName = "Qp1"
        DataGridViewTextBoxColumn98.HeaderText = "Qp1"
        DataGridViewTextBoxColumn98.MinimumWidth = 2
        DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        DataGridViewTextBoxColumn98.Visible = False
        DataGridViewTextBoxColumn98.Width = 2
        '
        'DataGridViewTextBoxColumn99
        '
        DataGridViewTextBoxColumn99.DataPropertyName = "Qp2"
        DataGridViewTextBoxColumn99.HeaderText = "Qp2"
        DataGridViewTextBoxColumn99.MinimumWidth = 2
        DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        DataGridViewTextBoxColumn99.Visible = False
        DataGridViewTextBoxColumn99.Width = 2
        '
        'DataGridViewTextBoxColumn100
        '
        DataGridViewTextBoxColumn100.DataPropertyName = "Qp3"
        DataGridViewTextBoxColumn100.HeaderText = "Qp3"
        DataGridViewTextBoxColumn100.MinimumWidth = 2
        DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        DataGridViewTextBoxColumn100.Visible = False
        DataGridViewTextBoxColumn100.Width = 2
        '
        'DataGridViewTextBoxColumn101
        '
        DataGridViewTextBoxColumn101.DataPropertyName = "Qp4"
        DataGridViewTextBoxColumn101.HeaderText = "Qp4"
        DataGridViewTextBoxColumn101.MinimumWidth = 2
        DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        DataGridViewTextBoxColumn101.Visible = False
        DataGridViewTextBoxColumn101.Width = 2
        '
        'DataGridViewTextBoxColumn102
        '
        DataGridViewTextBoxColumn102.DataPropertyName = "Qp5"
        DataGridViewTextBoxColumn102.HeaderText = "Qp5"
        DataGridViewTextBoxColumn102.MinimumWidth = 2
        DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        DataGridViewTextBoxColumn102.Visible = False
        DataGridViewTextBoxColumn102.Width = 2
        '
        'DataGridViewTextBoxColumn103
        '
        DataGridViewTextBoxColumn103.DataPropertyName = "Qp6"
        DataGridViewTextBoxColumn103.HeaderText = "Qp6"
        DataGridViewTextBoxColumn103.MinimumWidth = 2
        DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        DataGridViewTextBoxColumn103.Visible = False
        DataGridViewTextBoxColumn103.Width = 2
        '
        'DataGridViewTextBoxColumn104
        '
        DataGridViewTextBoxColumn104.DataPropertyName = "Qp7"
        DataGridViewTextBoxColumn104.HeaderText = "Qp7"
        DataGridViewTextBoxColumn104.MinimumWidth = 2
        DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        DataGridViewTextBoxColumn104.Visible = False
        DataGridViewTextBoxColumn104.Width = 2
        '
        'DataGridViewTextBoxColumn105
        '
        DataGridViewTextBoxColumn105.DataPropertyName = "HH"
        DataGridViewTextBoxColumn105.HeaderText = "HH"
        DataGridViewTextBoxColumn105.MinimumWidth = 2
        DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        DataGridViewTextBoxColumn105.Visible = False
        DataGridViewTextBoxColumn105.Width = 2
        '
        'DataGridViewTextBoxColumn106
        '
        DataGridViewTextBoxColumn106.DataPropertyName = "UU"
        DataGridViewTextBoxColumn106.HeaderText = "UU"
        DataGridViewTextBoxColumn106.MinimumWidth = 2
        DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        DataGridViewTextBoxColumn106.Visible = False
        DataGridViewTextBoxColumn106.Width = 2
        '
        'DataGridViewTextBoxColumn107
        '
        DataGridViewTextBoxColumn107.DataPropertyName = "ST"
        DataGridViewTextBoxColumn107.HeaderText = "ST"
        DataGridViewTextBoxColumn107.MinimumWidth = 2
        DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        DataGridViewTextBoxColumn107.Visible = False
        DataGridViewTextBoxColumn107.Width = 2
        '
        'DataGridViewTextBoxColumn108
        '
        DataGridViewTextBoxColumn108.DataPropertyName = "G"
        DataGridViewTextBoxColumn108.HeaderText = "G"
        DataGridViewTextBoxColumn108.MinimumWidth = 2
        DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        DataGridViewTextBoxColumn108.Visible = False
        DataGridViewTextBoxColumn108.Width = 2
        '
        'DataGridViewTextBoxColumn109
        '
        DataGridViewTextBoxColumn109.DataPropertyName = "IREV4"
        DataGridViewTextBoxColumn109.HeaderText = "IREV4"
        DataGridViewTextBoxColumn109.MinimumWidth = 2
        DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        DataGridViewTextBoxColumn109.Visible = False
        DataGridViewTextBoxColumn109.Width = 2
        '
        'DataGridViewTextBoxColumn110
        '
        DataGridViewTextBoxColumn110.DataPropertyName = "NLBAR"
        DataGridViewTextBoxColumn110.HeaderText = "NLBAR"
        DataGridViewTextBoxColumn110.MinimumWidth = 2
        DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        DataGridViewTextBoxColumn110.Visible = False
        DataGridViewTextBoxColumn110.Width = 2
        '
        'DataGridViewTextBoxColumn111
        '
        DataGridViewTextBoxColumn111.DataPropertyName = "YS"
        DataGridViewTextBoxColumn111.HeaderText = "YS"
        DataGridViewTextBoxColumn111.MinimumWidth = 2
        DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        DataGridViewTextBoxColumn111.Visible = False
        DataGridViewTextBoxColumn111.Width = 2
        '
        'DataGridViewTextBoxColumn112
        '
        DataGridViewTextBoxColumn112.DataPropertyName = "IREV1"
        DataGridViewTextBoxColumn112.HeaderText = "IREV1"
        DataGridViewTextBoxColumn112.MinimumWidth = 2
        DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        DataGridViewTextBoxColumn112.Visible = False
        DataGridViewTextBoxColumn112.Width = 2
        '
        'DataGridViewTextBoxColumn113
        '
        DataGridViewTextBoxColumn113.DataPropertyName = "IREV2"
        DataGridViewTextBoxColumn113.HeaderText = "IREV2"
        DataGridViewTextBoxColumn113.MinimumWidth = 2
        DataGridViewTextBoxColumn113.Name = "DataGridViewTextBoxColumn113"
        DataGridViewTextBoxColumn113.Visible = False
        DataGridViewTextBoxColumn113.Width = 2
        '
        'DataGridViewTextBoxColumn114
        '
        DataGridViewTextBoxColumn114.DataPropertyName = "YSHOOP"
        DataGridViewTextBoxColumn114.HeaderText = "YSHOOP"
        DataGridViewTextBoxColumn114.MinimumWidth = 2
        DataGridViewTextBoxColumn114.Name = "DataGridViewTextBoxColumn114"
        DataGridViewTextBoxColumn114.Visible = False
        DataGridViewTextBoxColumn114.Width = 2
        '
        'DataGridViewTextBoxColumn115
        '
        DataGridViewTextBoxColumn115.DataPropertyName = "EM"
        DataGridViewTextBoxColumn115.HeaderText = "EM"
        DataGridViewTextBoxColumn115.MinimumWidth = 2
        DataGridViewTextBoxColumn115.Name = "DataGridViewTextBoxColumn115"
        DataGridViewTextBoxColumn115.Visible = False
        DataGridViewTextBoxColumn115.Width = 2
        '
        'DataGridViewTextBoxColumn116
        '
        DataGridViewTextBoxColumn116.DataPropertyName = "RATIO3"
        DataGridViewTextBoxColumn116.HeaderText = "RATIO3"
        DataGridViewTextBoxColumn116.MinimumWidth = 2
        DataGridViewTextBoxColumn116.Name = "DataGridViewTextBoxColumn116"
        DataGridViewTextBoxColumn116.Visible = False
        DataGridViewTextBoxColumn116.Width = 2
        '
        'DataGridViewTextBoxColumn117
        '
        DataGridViewTextBoxColumn117.DataPropertyName = "PRC_replace"
        DataGridViewTextBoxColumn117.HeaderText = "PRC_replace"
        DataGridViewTextBoxColumn117.MinimumWidth = 2
        DataGridViewTextBoxColumn117.Name = "DataGridViewTextBoxColumn117"
        DataGridViewTextBoxColumn117.Visible = False
        DataGridViewTextBoxColumn117.Width = 2
        '
        'DataGridViewTextBoxColumn118
        '
        DataGridViewTextBoxColumn118.DataPropertyName = "PHL_replace"
        DataGridViewTextBoxColumn118.HeaderText = "PHL_replace"
        DataGridViewTextBoxColumn118.MinimumWidth = 2
        DataGridViewTextBoxColumn118.Name = "DataGridViewTextBoxColumn118"
        DataGridViewTextBoxColumn118.Visible = False
        DataGridViewTextBoxColumn118.Width = 2
        '
        'DataGridViewTextBoxColumn119
        '
        DataGridViewTextBoxColumn119.DataPropertyName = "SMAT31"
        DataGridViewTextBoxColumn119.HeaderText = "SMAT31"
        DataGridViewTextBoxColumn119.MinimumWidth = 2
        DataGridViewTextBoxColumn119.Name = "DataGridViewTextBoxColumn119"
        DataGridViewTextBoxColumn119.Visible = False
        DataGridViewTextBoxColumn119.Width = 2
        '
        'DataGridViewTextBoxColumn120
        '
        DataGridViewTextBoxColumn120.DataPropertyName = "NLBARB"
        DataGridViewTextBoxColumn120.HeaderText = "NLBARB"
        DataGridViewTextBoxColumn120.MinimumWidth = 2
        DataGridViewTextBoxColumn120.Name = "DataGridViewTextBoxColumn120"
        DataGridViewTextBoxColumn120.Visible = False
        DataGridViewTextBoxColumn120.Width = 2
        '
        'DataGridViewTextBoxColumn121
        '
        DataGridViewTextBoxColumn121.DataPropertyName = "SMAT33"
        DataGridViewTextBoxColumn121.HeaderText = "SMAT33"
        DataGridViewTextBoxColumn121.MinimumWidth = 2
        DataGridViewTextBoxColumn121.Name = "DataGridViewTextBoxColumn121"
        DataGridViewTextBoxColumn121.Visible = False
        DataGridViewTextBoxColumn121.Width = 2
        '
        'DataGridViewTextBoxColumn122
        '
        DataGridViewTextBoxColumn122.DataPropertyName = "NLBARS"
        DataGridViewTextBoxColumn122.HeaderText = "NLBARS"
        DataGridViewTextBoxColumn122.MinimumWidth = 2
        DataGridViewTextBoxColumn122.Name = "DataGridViewTextBoxColumn122"
        DataGridViewTextBoxColumn122.Visible = False
        DataGridViewTextBoxColumn122.Width = 2
        '
        'DataGridViewTextBoxColumn123
        '
        DataGridViewTextBoxColumn123.DataPropertyName = "SMAT35"
        DataGridViewTextBoxColumn123.HeaderText = "SMAT35"
        DataGridViewTextBoxColumn123.MinimumWidth = 2
        DataGridViewTextBoxColumn123.Name = "DataGridViewTextBoxColumn123"
        DataGridViewTextBoxColumn123.Visible = False
        DataGridViewTextBoxColumn123.Width = 2
        '
        'DataGridViewTextBoxColumn178
        '
        DataGridViewTextBoxColumn178.DataPropertyName = "ECU"
        DataGridViewTextBoxColumn178.HeaderText = "ECU"
        DataGridViewTextBoxColumn178.MinimumWidth = 2
        DataGridViewTextBoxColumn178.Name = "DataGridViewTextBoxColumn178"
        DataGridViewTextBoxColumn178.Visible = False
        DataGridViewTextBoxColumn178.Width = 2
        '
        'DataGridViewTextBoxColumn179
        '
        DataGridViewTextBoxColumn179.DataPropertyName = "ESU"
        DataGridViewTextBoxColumn179.HeaderText = "ESU"
        DataGridViewTextBoxColumn179.MinimumWidth = 2
        DataGridViewTextBoxColumn179.Name = "DataGridViewTextBoxColumn179"
        DataGridViewTextBoxColumn179.Visible = False
        DataGridViewTextBoxColumn179.Width = 2
        '
        'DataGridViewTextBoxColumn180
        '
        DataGridViewTextBoxColumn180.DataPropertyName = "RHOOPDIA"
        DataGridViewTextBoxColumn180.HeaderText = "RHOOPDIA"
        DataGridViewTextBoxColumn180.MinimumWidth = 2
        DataGridViewTextBoxColumn180.Name = "DataGridViewTextBoxColumn180"
        DataGridViewTextBoxColumn180.Visible = False
        DataGridViewTextBoxColumn180.Width = 2
        '
        'DataGridViewTextBoxColumn181
        '
        DataGridViewTextBoxColumn181.DataPropertyName = "RHOOPSPA"
        DataGridViewTextBoxColumn181.HeaderText = "RHOOPSPA"
        DataGridViewTextBoxColumn181.MinimumWidth = 2
        DataGridViewTextBoxColumn181.Name = "DataGridViewTextBoxColumn181"
        DataGridViewTextBoxColumn181.Visible = False
        DataGridViewTextBoxColumn181.Width = 2
        '
        'DataGridViewTextBoxColumn182
        '
        DataGridViewTextBoxColumn182.DataPropertyName = "STRPERIOD"
        DataGridViewTextBoxColumn182.HeaderText = "STRPERIOD"
        DataGridViewTextBoxColumn182.MinimumWidth = 2
        DataGridViewTextBoxColumn182.Name = "DataGridViewTextBoxColumn182"
        DataGridViewTextBoxColumn182.Visible = False
        DataGridViewTextBoxColumn182.Width = 2
        '
        'DataGridViewTextBoxColumn183
        '
        DataGridViewTextBoxColumn183.DataPropertyName = "SPLICELT"
        DataGridViewTextBoxColumn183.HeaderText = "SPLICELT"
        DataGridViewTextBoxColumn183.MinimumWidth = 2
        DataGridViewTextBoxColumn183.Name = "DataGridViewTextBoxColumn183"
        DataGridViewTextBoxColumn183.Visible = False
        DataGridViewTextBoxColumn183.Width = 2
        '
        'DataGridViewTextBoxColumn184
        '
        DataGridViewTextBoxColumn184.DataPropertyName = "f1"
        DataGridViewTextBoxColumn184.HeaderText = "f1"
        DataGridViewTextBoxColumn184.MinimumWidth = 2
        DataGridViewTextBoxColumn184.Name = "DataGridViewTextBoxColumn184"
        DataGridViewTextBoxColumn184.Visible = False
        DataGridViewTextBoxColumn184.Width = 2
        '
        'DataGridViewTextBoxColumn185
        '
        DataGridViewTextBoxColumn185.DataPropertyName = "f2"
        DataGridViewTextBoxColumn185.HeaderText = "f2"
        DataGridViewTextBoxColumn185.MinimumWidth = 2
        DataGridViewTextBoxColumn185.Name = "DataGridViewTextBoxColumn185"
        DataGridViewTextBoxColumn185.Visible = False
        DataGridViewTextBoxColumn185.Width = 2
        '
        'DataGridViewTextBoxColumn186
        '
        DataGridViewTextBoxColumn186.DataPropertyName = "f3"
        DataGridViewTextBoxColumn186.HeaderText = "f3"
        DataGridViewTextBoxColumn186.MinimumWidth = 2
        DataGridViewTextBoxColumn186.Name = "DataGridViewTextBoxColumn186"
        DataGridViewTextBoxColumn186.Visible = False
        DataGridViewTextBoxColumn186.Width = 2
        '
        'DataGridViewTextBoxColumn187
        '
        DataGridViewTextBoxColumn187.DataPropertyName = "f4"
        DataGridViewTextBoxColumn187.HeaderText = "f4"
        DataGridViewTextBoxColumn187.MinimumWidth = 2
        DataGridViewTextBoxColumn187.Name = "DataGridViewTextBoxColumn187"
        DataGridViewTextBoxColumn187.Visible = False
        DataGridViewTextBoxColumn187.Width = 2
        '
        'DataGridViewTextBoxColumn188
        '
        DataGridViewTextBoxColumn188.DataPropertyName = "f5"
        DataGridViewTextBoxColumn188.HeaderText = "f5"
        DataGridViewTextBoxColumn188.MinimumWidth = 2
        DataGridViewTextBoxColumn188.Name = "DataGridViewTextBoxColumn188"
        DataGridViewTextBoxColumn188.Visible = False
        DataGridViewTextBoxColumn188.Width = 2
        '
        'DataGridViewTextBoxColumn189
        '
        DataGridViewTextBoxColumn189.DataPropertyName = "f6"
        DataGridViewTextBoxColumn189.HeaderText = "f6"
        DataGridViewTextBoxColumn189.MinimumWidth = 2
        DataGridViewTextBoxColumn189.Name = "DataGridViewTextBoxColumn189"
        DataGridViewTextBoxColumn189.Visible = False
        DataGridViewTextBoxColumn189.Width = 2
        '
        'DataGridViewTextBoxColumn190
        '
        DataGridViewTextBoxColumn190.DataPropertyName = "f7"
        DataGridViewTextBoxColumn190.HeaderText = "f7"
        DataGridViewTextBoxColumn190.MinimumWidth = 2
        DataGridViewTextBoxColumn190.Name = "DataGridViewTextBoxColumn190"
        DataGridViewTextBoxColumn190.Visible = False
        DataGridViewTextBoxColumn190.Width = 2
        '
        'DataGridViewTextBoxColumn191
        '
        DataGridViewTextBoxColumn191.DataPropertyName = "f8"
        DataGridViewTextBoxColumn191.HeaderText = "f8"
        DataGridViewTextBoxColumn191.MinimumWidth = 2
        DataGridViewTextBoxColumn191.Name = "DataGridViewTextBoxColumn191"
        DataGridViewTextBoxColumn191.Visible = False
        DataGridViewTextBoxColumn191.Width = 2
        '
        'DataGridViewTextBoxColumn192
        '
        DataGridViewTextBoxColumn192.DataPropertyName = "f9"
        DataGridViewTextBoxColumn192.HeaderText = "f9"
        DataGridViewTextBoxColumn192.MinimumWidth = 2
        DataGridViewTextBoxColumn192.Name = "DataGridViewTextBoxColumn192"
        DataGridViewTextBoxColumn192.Visible = False
        DataGridViewTextBoxColumn192.Width = 2
        '
        'DataGridViewTextBoxColumn193
        '
        DataGridViewTextBoxColumn193.DataPropertyName = "f10"
        DataGridViewTextBoxColumn193.HeaderText = "f10"
        DataGridViewTextBoxColumn193.MinimumWidth = 2
        DataGridViewTextBoxColumn193.Name = "DataGridViewTextBoxColumn193"
        DataGridViewTextBoxColumn193.Visible = False
        DataGridViewTextBoxColumn193.Width = 2
        '
        'DataGridViewTextBoxColumn194
        '
        DataGridViewTextBoxColumn194.DataPropertyName = "f11"
        DataGridViewTextBoxColumn194.HeaderText = "f11"
        DataGridViewTextBoxColumn194.MinimumWidth = 2
        DataGridViewTextBoxColumn194.Name = "DataGridViewTextBoxColumn194"
        DataGridViewTextBoxColumn194.Visible = False
        DataGridViewTextBoxColumn194.Width = 2
        '
        'DataGridViewTextBoxColumn195
        '
        DataGridViewTextBoxColumn195.DataPropertyName = "f12"
        DataGridViewTextBoxColumn195.HeaderText = "f12"
        DataGridViewTextBoxColumn195.MinimumWidth = 2
        DataGridViewTextBoxColumn195.Name = "DataGridViewTextBoxColumn195"
        DataGridViewTextBoxColumn195.Visible = False
        DataGridViewTextBoxColumn195.Width = 2
        '
        'DataGridViewTextBoxColumn196
        '
        DataGridViewTextBoxColumn196.DataPropertyName = "f13"
        DataGridViewTextBoxColumn196.HeaderText = "f13"
        DataGridViewTextBoxColumn196.MinimumWidth = 2
        DataGridViewTextBoxColumn196.Name = "DataGridViewTextBoxColumn196"
        DataGridViewTextBoxColumn196.Visible = False
        DataGridViewTextBoxColumn196.Width = 2
        '
        'DataGridViewTextBoxColumn197
        '
        DataGridViewTextBoxColumn197.DataPropertyName = "f14"
        DataGridViewTextBoxColumn197.HeaderText = "f14"
        DataGridViewTextBoxColumn197.MinimumWidth = 2
        DataGridViewTextBoxColumn197.Name = "DataGridViewTextBoxColumn197"
        DataGridViewTextBoxColumn197.Visible = False
        DataGridViewTextBoxColumn197.Width = 2
        '
        'DataGridViewTextBoxColumn198
        '
        DataGridViewTextBoxColumn198.DataPropertyName = "kx"
        DataGridViewTextBoxColumn198.HeaderText = "kx"
        DataGridViewTextBoxColumn198.MinimumWidth = 2
        DataGridViewTextBoxColumn198.Name = "DataGridViewTextBoxColumn198"
        DataGridViewTextBoxColumn198.Visible = False
        DataGridViewTextBoxColumn198.Width = 2
        '
        'DataGridViewTextBoxColumn199
        '
        DataGridViewTextBoxColumn199.DataPropertyName = "kz"
        DataGridViewTextBoxColumn199.HeaderText = "kz"
        DataGridViewTextBoxColumn199.MinimumWidth = 2
        DataGridViewTextBoxColumn199.Name = "DataGridViewTextBoxColumn199"
        DataGridViewTextBoxColumn199.Visible = False
        DataGridViewTextBoxColumn199.Width = 2
        '
        'DataGridViewTextBoxColumn200
        '
        DataGridViewTextBoxColumn200.DataPropertyName = "kry"
        DataGridViewTextBoxColumn200.HeaderText = "kry"
        DataGridViewTextBoxColumn200.MinimumWidth = 2
        DataGridViewTextBoxColumn200.Name = "DataGridViewTextBoxColumn200"
        DataGridViewTextBoxColumn200.Visible = False
        DataGridViewTextBoxColumn200.Width = 2
        '
        'DataGridViewTextBoxColumn201
        '
        DataGridViewTextBoxColumn201.DataPropertyName = "ICHOICE3"
        DataGridViewTextBoxColumn201.HeaderText = "ICHOICE3"
        DataGridViewTextBoxColumn201.MinimumWidth = 2
        DataGridViewTextBoxColumn201.Name = "DataGridViewTextBoxColumn201"
        DataGridViewTextBoxColumn201.Visible = False
        DataGridViewTextBoxColumn201.Width = 2
        '
        'DataGridViewTextBoxColumn202
        '
        DataGridViewTextBoxColumn202.DataPropertyName = "VCI"
        DataGridViewTextBoxColumn202.HeaderText = "VCI"
        DataGridViewTextBoxColumn202.MinimumWidth = 2
        DataGridViewTextBoxColumn202.Name = "DataGridViewTextBoxColumn202"
        DataGridViewTextBoxColumn202.Visible = False
        DataGridViewTextBoxColumn202.Width = 2
        '
        'DataGridViewTextBoxColumn203
        '
        DataGridViewTextBoxColumn203.DataPropertyName = "VCF"
        DataGridViewTextBoxColumn203.HeaderText = "VCF"
        DataGridViewTextBoxColumn203.MinimumWidth = 2
        DataGridViewTextBoxColumn203.Name = "DataGridViewTextBoxColumn203"
        DataGridViewTextBoxColumn203.Visible = False
        DataGridViewTextBoxColumn203.Width = 2
        '
        'DataGridViewTextBoxColumn204
        '
        DataGridViewTextBoxColumn204.DataPropertyName = "VS"
        DataGridViewTextBoxColumn204.HeaderText = "VS"
        DataGridViewTextBoxColumn204.MinimumWidth = 2
        DataGridViewTextBoxColumn204.Name = "DataGridViewTextBoxColumn204"
        DataGridViewTextBoxColumn204.Visible = False
        DataGridViewTextBoxColumn204.Width = 2
        '
        'C
        '
        C.DataPropertyName = "C"
        C.HeaderText = "C"
        C.MinimumWidth = 2
        C.Name = "C"
        C.Visible = False
        C.Width = 2
        '
        'ALFA
        '
        ALFA.DataPropertyName = "ALFA"
        ALFA.HeaderText = "ALFA"
        ALFA.MinimumWidth = 2
        ALFA.Name = "ALFA"
        ALFA.Visible = False
        ALFA.Width = 2
        '
        'ENDI
        '
        ENDI.DataPropertyName = "ENDI"
        ENDI.HeaderText = "ENDI"
        ENDI.MinimumWidth = 2
        ENDI.Name = "ENDI"
        ENDI.Visible = False
        ENDI.Width = 2
        '
        'PTII
        '
        PTII.DataPropertyName = "PTII"
        PTII.HeaderText = "PTII"
        PTII.MinimumWidth = 2
        PTII.Name = "PTII"
        PTII.Visible = False
        PTII.Width = 2
        '
        'HCI
        '
        HCI.DataPropertyName = "HCI"
        HCI.HeaderText = "HCI"
        HCI.MinimumWidth = 2
        HCI.Name = "HCI"
        HCI.Visible = False
        HCI.Width = 2
        '
        'BCI
        '
        BCI.DataPropertyName = "BCI"
        BCI.HeaderText = "BCI"
        BCI.MinimumWidth = 2
        BCI.Name = "BCI"
        BCI.Visible = False
        BCI.Width = 2
        '
        'HBI
        '
        HBI.DataPropertyName = "HBI"
        HBI.HeaderText = "HBI"
        HBI.MinimumWidth = 2
        HBI.Name = "HBI"
        HBI.Visible = False
        HBI.Width = 2
        '
        'BBI
        '
        BBI.DataPropertyName = "BBI"
        BBI.HeaderText = "BBI"
        BBI.MinimumWidth = 2
        BBI.Name = "BBI"
        BBI.Visible = False
        BBI.Width = 2
        '
        'PRESI
        '
        PRESI.DataPropertyName = "PRESI"
        PRESI.HeaderText = "PRESI"
        PRESI.MinimumWidth = 2
        PRESI.Name = "PRESI"
        PRESI.Visible = False
        PRESI.Width = 2
        '
        'ENDJ
        '
        ENDJ.DataPropertyName = "ENDJ"
        ENDJ.HeaderText = "ENDJ"
        ENDJ.MinimumWidth = 2
        ENDJ.Name = "ENDJ"
        ENDJ.Visible = False
        ENDJ.Width = 2
        '
        'PTIJ
        '
        PTIJ.DataPropertyName = "PTIJ"
        PTIJ.HeaderText = "PTIJ"
        PTIJ.MinimumWidth = 2
        PTIJ.Name = "PTIJ"
        PTIJ.Visible = False
        PTIJ.Width = 2
        '
        'HCJ
        '
        HCJ.DataPropertyName = "HCJ"
        HCJ.HeaderText = "HCJ"
        HCJ.MinimumWidth = 2
        HCJ.Name = "HCJ"
        HCJ.Visible = False
        HCJ.Width = 2
        '
        'BCJ
        '
        BCJ.DataPropertyName = "BCJ"
        BCJ.HeaderText = "BCJ"
        BCJ.MinimumWidth = 2
        BCJ.Name = "BCJ"
        BCJ.Visible = False
        BCJ.Width = 2
        '
        'HBJ
        '
        HBJ.DataPropertyName = "HBJ"
        HBJ.HeaderText = "HBJ"
        HBJ.MinimumWidth = 2
        HBJ.Name = "HBJ"
        HBJ.Visible = False
        HBJ.Width = 2
        '
        'BBJ
        '
        BBJ.DataPropertyName = "BBJ"
        BBJ.HeaderText = "BBJ"
        BBJ.MinimumWidth = 2
        BBJ.Name = "BBJ"
        BBJ.Visible = False
        BBJ.Width = 2
        '
        'PRESJ
        '
        PRESJ.DataPropertyName = "PRESJ"
        PRESJ.HeaderText = "PRESJ"
        PRESJ.MinimumWidth = 2
        PRESJ.Name = "PRESJ"
        PRESJ.Visible = False
        PRESJ.Width = 2
        '
        'Value1
        '
        Value1.DataPropertyName = "Value1"
        Value1.HeaderText = "Value1"
        Value1.MinimumWidth = 2
        Value1.Name = "Value1"
        Value1.Visible = False
        Value1.Width = 2
        '
        'Value2
        '
        Value2.DataPropertyName = "Value2"
        Value2.HeaderText = "Value2"
        Value2.MinimumWidth = 2
        Value2.Name = "Value2"
        Value2.Visible = False
        Value2.Width = 2
        '
        'Value3
        '
        Value3.DataPropertyName = "Value3"
        Value3.HeaderText = "Value3"
        Value3.MinimumWidth = 2
        Value3.Name = "Value3"
        Value3.Visible = False
        Value3.Width = 2
        '
        'Value4
        '
        Value4.DataPropertyName = "Value4"
        Value4.HeaderText = "Value4"
        Value4.MinimumWidth = 2
        Value4.Name = "Value4"
        Value4.Visible = False
        Value4.Width = 2
        '
        'Value5
        '
        Value5.DataPropertyName = "Value5"
        Value5.HeaderText = "Value5"
        Value5.MinimumWidth = 2
        Value5.Name = "Value5"
        Value5.Visible = False
        Value5.Width = 2
        '
        'SELLEZOFix6CBForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1276, 936)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SELLEZOFix6CBForm"
        Me.Text = "SELLEZOFix6CBForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.TemplateDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.DeadLoadDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeadLoadBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        CType(Me.Project_InfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoordinatesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CosinesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RestraintsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaterialBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InelasticDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

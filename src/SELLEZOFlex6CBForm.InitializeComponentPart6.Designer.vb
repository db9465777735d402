Partial Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'DataGridViewTextBoxColumn131
        '
        Me.DataGridViewTextBoxColumn131.DataPropertyName = "Ju"
        Me.DataGridViewTextBoxColumn131.HeaderText = "Ju"
        Me.DataGridViewTextBoxColumn131.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn131.Name = "DataGridViewTextBoxColumn131"
        Me.DataGridViewTextBoxColumn131.Visible = False
        Me.DataGridViewTextBoxColumn131.Width = 2
        '
        'DataGridViewTextBoxColumn132
        '
        Me.DataGridViewTextBoxColumn132.DataPropertyName = "Mu"
        Me.DataGridViewTextBoxColumn132.HeaderText = "Mu"
        Me.DataGridViewTextBoxColumn132.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn132.Name = "DataGridViewTextBoxColumn132"
        Me.DataGridViewTextBoxColumn132.Visible = False
        Me.DataGridViewTextBoxColumn132.Width = 2
        '
        'DataGridViewTextBoxColumn133
        '
        Me.DataGridViewTextBoxColumn133.DataPropertyName = "PRC"
        Me.DataGridViewTextBoxColumn133.HeaderText = "PRC"
        Me.DataGridViewTextBoxColumn133.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn133.Name = "DataGridViewTextBoxColumn133"
        Me.DataGridViewTextBoxColumn133.Visible = False
        Me.DataGridViewTextBoxColumn133.Width = 2
        '
        'DataGridViewTextBoxColumn134
        '
        Me.DataGridViewTextBoxColumn134.DataPropertyName = "EA"
        Me.DataGridViewTextBoxColumn134.HeaderText = "EA"
        Me.DataGridViewTextBoxColumn134.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn134.Name = "DataGridViewTextBoxColumn134"
        Me.DataGridViewTextBoxColumn134.Visible = False
        Me.DataGridViewTextBoxColumn134.Width = 2
        '
        'DataGridViewTextBoxColumn135
        '
        Me.DataGridViewTextBoxColumn135.DataPropertyName = "JG"
        Me.DataGridViewTextBoxColumn135.HeaderText = "JG"
        Me.DataGridViewTextBoxColumn135.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn135.Name = "DataGridViewTextBoxColumn135"
        Me.DataGridViewTextBoxColumn135.Visible = False
        Me.DataGridViewTextBoxColumn135.Width = 2
        '
        'DataGridViewTextBoxColumn136
        '
        Me.DataGridViewTextBoxColumn136.DataPropertyName = "Interaction"
        Me.DataGridViewTextBoxColumn136.HeaderText = "Interaction"
        Me.DataGridViewTextBoxColumn136.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn136.Name = "DataGridViewTextBoxColumn136"
        Me.DataGridViewTextBoxColumn136.Visible = False
        Me.DataGridViewTextBoxColumn136.Width = 2
        '
        'DataGridViewTextBoxColumn137
        '
        Me.DataGridViewTextBoxColumn137.DataPropertyName = "A0"
        Me.DataGridViewTextBoxColumn137.HeaderText = "A0"
        Me.DataGridViewTextBoxColumn137.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn137.Name = "DataGridViewTextBoxColumn137"
        Me.DataGridViewTextBoxColumn137.Visible = False
        Me.DataGridViewTextBoxColumn137.Width = 2
        '
        'DataGridViewTextBoxColumn138
        '
        Me.DataGridViewTextBoxColumn138.DataPropertyName = "A1"
        Me.DataGridViewTextBoxColumn138.HeaderText = "A1"
        Me.DataGridViewTextBoxColumn138.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn138.Name = "DataGridViewTextBoxColumn138"
        Me.DataGridViewTextBoxColumn138.Visible = False
        Me.DataGridViewTextBoxColumn138.Width = 2
        '
        'DataGridViewTextBoxColumn139
        '
        Me.DataGridViewTextBoxColumn139.DataPropertyName = "A2"
        Me.DataGridViewTextBoxColumn139.HeaderText = "A2"
        Me.DataGridViewTextBoxColumn139.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn139.Name = "DataGridViewTextBoxColumn139"
        Me.DataGridViewTextBoxColumn139.Visible = False
        Me.DataGridViewTextBoxColumn139.Width = 2
        '
        'DataGridViewTextBoxColumn140
        '
        Me.DataGridViewTextBoxColumn140.DataPropertyName = "A3"
        Me.DataGridViewTextBoxColumn140.HeaderText = "A3"
        Me.DataGridViewTextBoxColumn140.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn140.Name = "DataGridViewTextBoxColumn140"
        Me.DataGridViewTextBoxColumn140.Visible = False
        Me.DataGridViewTextBoxColumn140.Width = 2
        '
        'DataGridViewTextBoxColumn141
        '
        Me.DataGridViewTextBoxColumn141.DataPropertyName = "B0"
        Me.DataGridViewTextBoxColumn141.HeaderText = "B0"
        Me.DataGridViewTextBoxColumn141.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn141.Name = "DataGridViewTextBoxColumn141"
        Me.DataGridViewTextBoxColumn141.Visible = False
        Me.DataGridViewTextBoxColumn141.Width = 2
        '
        'DataGridViewTextBoxColumn142
        '
        Me.DataGridViewTextBoxColumn142.DataPropertyName = "B1"
        Me.DataGridViewTextBoxColumn142.HeaderText = "B1"
        Me.DataGridViewTextBoxColumn142.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn142.Name = "DataGridViewTextBoxColumn142"
        Me.DataGridViewTextBoxColumn142.Visible = False
        Me.DataGridViewTextBoxColumn142.Width = 2
        '
        'DataGridViewTextBoxColumn143
        '
        Me.DataGridViewTextBoxColumn143.DataPropertyName = "B2"
        Me.DataGridViewTextBoxColumn143.HeaderText = "B2"
        Me.DataGridViewTextBoxColumn143.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn143.Name = "DataGridViewTextBoxColumn143"
        Me.DataGridViewTextBoxColumn143.Visible = False
        Me.DataGridViewTextBoxColumn143.Width = 2
        '
        'DataGridViewTextBoxColumn144
        '
        Me.DataGridViewTextBoxColumn144.DataPropertyName = "B3"
        Me.DataGridViewTextBoxColumn144.HeaderText = "B3"
        Me.DataGridViewTextBoxColumn144.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn144.Name = "DataGridViewTextBoxColumn144"
        Me.DataGridViewTextBoxColumn144.Visible = False
        Me.DataGridViewTextBoxColumn144.Width = 2
        '
        'DataGridViewTextBoxColumn145
        '
        Me.DataGridViewTextBoxColumn145.DataPropertyName = "PA1"
        Me.DataGridViewTextBoxColumn145.HeaderText = "PA1"
        Me.DataGridViewTextBoxColumn145.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn145.Name = "DataGridViewTextBoxColumn145"
        Me.DataGridViewTextBoxColumn145.Visible = False
        Me.DataGridViewTextBoxColumn145.Width = 2
        '
        'DataGridViewTextBoxColumn146
        '
        Me.DataGridViewTextBoxColumn146.DataPropertyName = "PA2"
        Me.DataGridViewTextBoxColumn146.HeaderText = "PA2"
        Me.DataGridViewTextBoxColumn146.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn146.Name = "DataGridViewTextBoxColumn146"
        Me.DataGridViewTextBoxColumn146.Visible = False
        Me.DataGridViewTextBoxColumn146.Width = 2
        '
        'DataGridViewTextBoxColumn147
        '
        Me.DataGridViewTextBoxColumn147.DataPropertyName = "PA3"
        Me.DataGridViewTextBoxColumn147.HeaderText = "PA3"
        Me.DataGridViewTextBoxColumn147.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn147.Name = "DataGridViewTextBoxColumn147"
        Me.DataGridViewTextBoxColumn147.Visible = False
        Me.DataGridViewTextBoxColumn147.Width = 2
        '
        'DataGridViewTextBoxColumn148
        '
        Me.DataGridViewTextBoxColumn148.DataPropertyName = "PA4"
        Me.DataGridViewTextBoxColumn148.HeaderText = "PA4"
        Me.DataGridViewTextBoxColumn148.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn148.Name = "DataGridViewTextBoxColumn148"
        Me.DataGridViewTextBoxColumn148.Visible = False
        Me.DataGridViewTextBoxColumn148.Width = 2
        '
        'DataGridViewTextBoxColumn149
        '
        Me.DataGridViewTextBoxColumn149.DataPropertyName = "PA5"
        Me.DataGridViewTextBoxColumn149.HeaderText = "PA5"
        Me.DataGridViewTextBoxColumn149.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn149.Name = "DataGridViewTextBoxColumn149"
        Me.DataGridViewTextBoxColumn149.Visible = False
        Me.DataGridViewTextBoxColumn149.Width = 2
        '
        'DataGridViewTextBoxColumn150
        '
        Me.DataGridViewTextBoxColumn150.DataPropertyName = "PA6"
        Me.DataGridViewTextBoxColumn150.HeaderText = "PA6"
        Me.DataGridViewTextBoxColumn150.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn150.Name = "DataGridViewTextBoxColumn150"
        Me.DataGridViewTextBoxColumn150.Visible = False
        Me.DataGridViewTextBoxColumn150.Width = 2
        '
        'DataGridViewTextBoxColumn151
        '
        Me.DataGridViewTextBoxColumn151.DataPropertyName = "PA7"
        Me.DataGridViewTextBoxColumn151.HeaderText = "PA7"
        Me.DataGridViewTextBoxColumn151.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn151.Name = "DataGridViewTextBoxColumn151"
        Me.DataGridViewTextBoxColumn151.Visible = False
        Me.DataGridViewTextBoxColumn151.Width = 2
        '
        'DataGridViewTextBoxColumn152
        '
        Me.DataGridViewTextBoxColumn152.DataPropertyName = "PB1"
        Me.DataGridViewTextBoxColumn152.HeaderText = "PB1"
        Me.DataGridViewTextBoxColumn152.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn152.Name = "DataGridViewTextBoxColumn152"
        Me.DataGridViewTextBoxColumn152.Visible = False
        Me.DataGridViewTextBoxColumn152.Width = 2
        '
        'DataGridViewTextBoxColumn153
        '
        Me.DataGridViewTextBoxColumn153.DataPropertyName = "PB2"
        Me.DataGridViewTextBoxColumn153.HeaderText = "PB2"
        Me.DataGridViewTextBoxColumn153.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn153.Name = "DataGridViewTextBoxColumn153"
        Me.DataGridViewTextBoxColumn153.Visible = False
        Me.DataGridViewTextBoxColumn153.Width = 2
        '
        'DataGridViewTextBoxColumn154
        '
        Me.DataGridViewTextBoxColumn154.DataPropertyName = "PB3"
        Me.DataGridViewTextBoxColumn154.HeaderText = "PB3"
        Me.DataGridViewTextBoxColumn154.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn154.Name = "DataGridViewTextBoxColumn154"
        Me.DataGridViewTextBoxColumn154.Visible = False
        Me.DataGridViewTextBoxColumn154.Width = 2
        '
        'DataGridViewTextBoxColumn155
        '
        Me.DataGridViewTextBoxColumn155.DataPropertyName = "PB4"
        Me.DataGridViewTextBoxColumn155.HeaderText = "PB4"
        Me.DataGridViewTextBoxColumn155.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn155.Name = "DataGridViewTextBoxColumn155"
        Me.DataGridViewTextBoxColumn155.Visible = False
        Me.DataGridViewTextBoxColumn155.Width = 2
        '
        'DataGridViewTextBoxColumn156
        '
        Me.DataGridViewTextBoxColumn156.DataPropertyName = "PB5"
        Me.DataGridViewTextBoxColumn156.HeaderText = "PB5"
        Me.DataGridViewTextBoxColumn156.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn156.Name = "DataGridViewTextBoxColumn156"
        Me.DataGridViewTextBoxColumn156.Visible = False
        Me.DataGridViewTextBoxColumn156.Width = 2
        '
        'DataGridViewTextBoxColumn157
        '
        Me.DataGridViewTextBoxColumn157.DataPropertyName = "PB6"
        Me.DataGridViewTextBoxColumn157.HeaderText = "PB6"
        Me.DataGridViewTextBoxColumn157.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn157.Name = "DataGridViewTextBoxColumn157"
        Me.DataGridViewTextBoxColumn157.Visible = False
        Me.DataGridViewTextBoxColumn157.Width = 2
        '
        'DataGridViewTextBoxColumn158
        '
        Me.DataGridViewTextBoxColumn158.DataPropertyName = "PB7"
        Me.DataGridViewTextBoxColumn158.HeaderText = "PB7"
        Me.DataGridViewTextBoxColumn158.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn158.Name = "DataGridViewTextBoxColumn158"
        Me.DataGridViewTextBoxColumn158.Visible = False
        Me.DataGridViewTextBoxColumn158.Width = 2
        '
        'DataGridViewTextBoxColumn159
        '
        Me.DataGridViewTextBoxColumn159.DataPropertyName = "M1"
        Me.DataGridViewTextBoxColumn159.HeaderText = "M1"
        Me.DataGridViewTextBoxColumn159.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn159.Name = "DataGridViewTextBoxColumn159"
        Me.DataGridViewTextBoxColumn159.Visible = False
        Me.DataGridViewTextBoxColumn159.Width = 2
        '
        'DataGridViewTextBoxColumn160
        '
        Me.DataGridViewTextBoxColumn160.DataPropertyName = "M2"
        Me.DataGridViewTextBoxColumn160.HeaderText = "M2"
        Me.DataGridViewTextBoxColumn160.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn160.Name = "DataGridViewTextBoxColumn160"
        Me.DataGridViewTextBoxColumn160.Visible = False
        Me.DataGridViewTextBoxColumn160.Width = 2
        '
        'DataGridViewTextBoxColumn161
        '
        Me.DataGridViewTextBoxColumn161.DataPropertyName = "M3"
        Me.DataGridViewTextBoxColumn161.HeaderText = "M3"
        Me.DataGridViewTextBoxColumn161.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn161.Name = "DataGridViewTextBoxColumn161"
        Me.DataGridViewTextBoxColumn161.Visible = False
        Me.DataGridViewTextBoxColumn161.Width = 2
        '
        'DataGridViewTextBoxColumn162
        '
        Me.DataGridViewTextBoxColumn162.DataPropertyName = "M4"
        Me.DataGridViewTextBoxColumn162.HeaderText = "M4"
        Me.DataGridViewTextBoxColumn162.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn162.Name = "DataGridViewTextBoxColumn162"
        Me.DataGridViewTextBoxColumn162.Visible = False
        Me.DataGridViewTextBoxColumn162.Width = 2
        '
        'DataGridViewTextBoxColumn163
        '
        Me.DataGridViewTextBoxColumn163.DataPropertyName = "M5"
        Me.DataGridViewTextBoxColumn163.HeaderText = "M5"
        Me.DataGridViewTextBoxColumn163.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn163.Name = "DataGridViewTextBoxColumn163"
        Me.DataGridViewTextBoxColumn163.Visible = False
        Me.DataGridViewTextBoxColumn163.Width = 2
        '
        'DataGridViewTextBoxColumn164
        '
        Me.DataGridViewTextBoxColumn164.DataPropertyName = "M6"
        Me.DataGridViewTextBoxColumn164.HeaderText = "M6"
        Me.DataGridViewTextBoxColumn164.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn164.Name = "DataGridViewTextBoxColumn164"
        Me.DataGridViewTextBoxColumn164.Visible = False
        Me.DataGridViewTextBoxColumn164.Width = 2
        '
        'DataGridViewTextBoxColumn165
        '
        Me.DataGridViewTextBoxColumn165.DataPropertyName = "M7"
        Me.DataGridViewTextBoxColumn165.HeaderText = "M7"
        Me.DataGridViewTextBoxColumn165.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn165.Name = "DataGridViewTextBoxColumn165"
        Me.DataGridViewTextBoxColumn165.Visible = False
        Me.DataGridViewTextBoxColumn165.Width = 2
        '
        'DataGridViewTextBoxColumn166
        '
        Me.DataGridViewTextBoxColumn166.DataPropertyName = "Qp1"
        Me.DataGridViewTextBoxColumn166.HeaderText = "Qp1"
        Me.DataGridViewTextBoxColumn166.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn166.Name = "DataGridViewTextBoxColumn166"
        Me.DataGridViewTextBoxColumn166.Visible = False
        Me.DataGridViewTextBoxColumn166.Width = 2
        '
        'DataGridViewTextBoxColumn167
        '
        Me.DataGridViewTextBoxColumn167.DataPropertyName = "Qp2"
        Me.DataGridViewTextBoxColumn167.HeaderText = "Qp2"
        Me.DataGridViewTextBoxColumn167.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn167.Name = "DataGridViewTextBoxColumn167"
        Me.DataGridViewTextBoxColumn167.Visible = False
        Me.DataGridViewTextBoxColumn167.Width = 2
        '
        'DataGridViewTextBoxColumn168
        '
        Me.DataGridViewTextBoxColumn168.DataPropertyName = "Qp3"
        Me.DataGridViewTextBoxColumn168.HeaderText = "Qp3"
        Me.DataGridViewTextBoxColumn168.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn168.Name = "DataGridViewTextBoxColumn168"
        Me.DataGridViewTextBoxColumn168.Visible = False
        Me.DataGridViewTextBoxColumn168.Width = 2
        '
        'DataGridViewTextBoxColumn169
        '
        Me.DataGridViewTextBoxColumn169.DataPropertyName = "Qp4"
        Me.DataGridViewTextBoxColumn169.HeaderText = "Qp4"
        Me.DataGridViewTextBoxColumn169.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn169.Name = "DataGridViewTextBoxColumn169"
        Me.DataGridViewTextBoxColumn169.Visible = False
        Me.DataGridViewTextBoxColumn169.Width = 2
        '
        'DataGridViewTextBoxColumn170
        '
        Me.DataGridViewTextBoxColumn170.DataPropertyName = "Qp5"
        Me.DataGridViewTextBoxColumn170.HeaderText = "Qp5"
        Me.DataGridViewTextBoxColumn170.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn170.Name = "DataGridViewTextBoxColumn170"
        Me.DataGridViewTextBoxColumn170.Visible = False
        Me.DataGridViewTextBoxColumn170.Width = 2
        '
        'DataGridViewTextBoxColumn171
        '
        Me.DataGridViewTextBoxColumn171.DataPropertyName = "Qp6"
        Me.DataGridViewTextBoxColumn171.HeaderText = "Qp6"
        Me.DataGridViewTextBoxColumn171.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn171.Name = "DataGridViewTextBoxColumn171"
        Me.DataGridViewTextBoxColumn171.Visible = False
        Me.DataGridViewTextBoxColumn171.Width = 2
        '
        'DataGridViewTextBoxColumn172
        '
        Me.DataGridViewTextBoxColumn172.DataPropertyName = "Qp7"
        Me.DataGridViewTextBoxColumn172.HeaderText = "Qp7"
        Me.DataGridViewTextBoxColumn172.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn172.Name = "DataGridViewTextBoxColumn172"
        Me.DataGridViewTextBoxColumn172.Visible = False
        Me.DataGridViewTextBoxColumn172.Width = 2
        '
        'DataGridViewTextBoxColumn173
        '
        Me.DataGridViewTextBoxColumn173.DataPropertyName = "HH"
        Me.DataGridViewTextBoxColumn173.HeaderText = "HH"
        Me.DataGridViewTextBoxColumn173.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn173.Name = "DataGridViewTextBoxColumn173"
        Me.DataGridViewTextBoxColumn173.Visible = False
        Me.DataGridViewTextBoxColumn173.Width = 2
        '
        'DataGridViewTextBoxColumn174
        '
        Me.DataGridViewTextBoxColumn174.DataPropertyName = "UU"
        Me.DataGridViewTextBoxColumn174.HeaderText = "UU"
        Me.DataGridViewTextBoxColumn174.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn174.Name = "DataGridViewTextBoxColumn174"
        Me.DataGridViewTextBoxColumn174.Visible = False
        Me.DataGridViewTextBoxColumn174.Width = 2
        '
        'DataGridViewTextBoxColumn175
        '
        Me.DataGridViewTextBoxColumn175.DataPropertyName = "ST"
        Me.DataGridViewTextBoxColumn175.HeaderText = "ST"
        Me.DataGridViewTextBoxColumn175.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn175.Name = "DataGridViewTextBoxColumn175"
        Me.DataGridViewTextBoxColumn175.Visible = False
        Me.DataGridViewTextBoxColumn175.Width = 2
        '
        'DataGridViewTextBoxColumn176
        '
        Me.DataGridViewTextBoxColumn176.DataPropertyName = "G"
        Me.DataGridViewTextBoxColumn176.HeaderText = "G"
        Me.DataGridViewTextBoxColumn176.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn176.Name = "DataGridViewTextBoxColumn176"
        Me.DataGridViewTextBoxColumn176.Visible = False
        Me.DataGridViewTextBoxColumn176.Width = 2
        '
        'DataGridViewTextBoxColumn177
        '
        Me.DataGridViewTextBoxColumn177.DataPropertyName = "IREV4"
        Me.DataGridViewTextBoxColumn177.HeaderText = "IREV4"
        Me.DataGridViewTextBoxColumn177.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn177.Name = "DataGridViewTextBoxColumn177"
        Me.DataGridViewTextBoxColumn177.Visible = False
        Me.DataGridViewTextBoxColumn177.Width = 2
        '
        'DataGridViewTextBoxColumn178
        '
        Me.DataGridViewTextBoxColumn178.DataPropertyName = "NLBAR"
        Me.DataGridViewTextBoxColumn178.HeaderText = "NLBAR"
        Me.DataGridViewTextBoxColumn178.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn178.Name = "DataGridViewTextBoxColumn178"
        Me.DataGridViewTextBoxColumn178.Visible = False
        Me.DataGridViewTextBoxColumn178.Width = 2
        '
        'DataGridViewTextBoxColumn179
        '
        Me.DataGridViewTextBoxColumn179.DataPropertyName = "YS"
        Me.DataGridViewTextBoxColumn179.HeaderText = "YS"
        Me.DataGridViewTextBoxColumn179.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn179.Name = "DataGridViewTextBoxColumn179"
        Me.DataGridViewTextBoxColumn179.Visible = False
        Me.DataGridViewTextBoxColumn179.Width = 2
        '
        'DataGridViewTextBoxColumn180
        '
        Me.DataGridViewTextBoxColumn180.DataPropertyName = "IREV1"
        Me.DataGridViewTextBoxColumn180.HeaderText = "IREV1"
        Me.DataGridViewTextBoxColumn180.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn180.Name = "DataGridViewTextBoxColumn180"
        Me.DataGridViewTextBoxColumn180.Visible = False
        Me.DataGridViewTextBoxColumn180.Width = 2
        '
        'DataGridViewTextBoxColumn181
        '
        Me.DataGridViewTextBoxColumn181.DataPropertyName = "IREV2"
        Me.DataGridViewTextBoxColumn181.HeaderText = "IREV2"
        Me.DataGridViewTextBoxColumn181.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn181.Name = "DataGridViewTextBoxColumn181"
        Me.DataGridViewTextBoxColumn181.Visible = False
        Me.DataGridViewTextBoxColumn181.Width = 2
        '
        'DataGridViewTextBoxColumn182
        '
        Me.DataGridViewTextBoxColumn182.DataPropertyName = "YSHOOP"
        Me.DataGridViewTextBoxColumn182.HeaderText = "YSHOOP"
        Me.DataGridViewTextBoxColumn182.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn182.Name = "DataGridViewTextBoxColumn182"
        Me.DataGridViewTextBoxColumn182.Visible = False
        Me.DataGridViewTextBoxColumn182.Width = 2
        '
        'DataGridViewTextBoxColumn183
        '
        Me.DataGridViewTextBoxColumn183.DataPropertyName = "EM"
        Me.DataGridViewTextBoxColumn183.HeaderText = "EM"
        Me.DataGridViewTextBoxColumn183.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn183.Name = "DataGridViewTextBoxColumn183"
        Me.DataGridViewTextBoxColumn183.Visible = False
        Me.DataGridViewTextBoxColumn183.Width = 2
        '
        'DataGridViewTextBoxColumn184
        '
        Me.DataGridViewTextBoxColumn184.DataPropertyName = "RATIO3"
        Me.DataGridViewTextBoxColumn184.HeaderText = "RATIO3"
        Me.DataGridViewTextBoxColumn184.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn184.Name = "DataGridViewTextBoxColumn184"
        Me.DataGridViewTextBoxColumn184.Visible = False
        Me.DataGridViewTextBoxColumn184.Width = 2
        '
        'DataGridViewTextBoxColumn185
        '
        Me.DataGridViewTextBoxColumn185.DataPropertyName = "PRC_replace"
        Me.DataGridViewTextBoxColumn185.HeaderText = "PRC_replace"
        Me.DataGridViewTextBoxColumn185.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn185.Name = "DataGridViewTextBoxColumn185"
        Me.DataGridViewTextBoxColumn185.Visible = False
        Me.DataGridViewTextBoxColumn185.Width = 2
        '
        'DataGridViewTextBoxColumn186
        '
        Me.DataGridViewTextBoxColumn186.DataPropertyName = "PHL_replace"
        Me.DataGridViewTextBoxColumn186.HeaderText = "PHL_replace"
        Me.DataGridViewTextBoxColumn186.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn186.Name = "DataGridViewTextBoxColumn186"
        Me.DataGridViewTextBoxColumn186.Visible = False
        Me.DataGridViewTextBoxColumn186.Width = 2
        '
        'DataGridViewTextBoxColumn187
        '
        Me.DataGridViewTextBoxColumn187.DataPropertyName = "SMAT31"
        Me.DataGridViewTextBoxColumn187.HeaderText = "SMAT31"
        Me.DataGridViewTextBoxColumn187.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn187.Name = "DataGridViewTextBoxColumn187"
        Me.DataGridViewTextBoxColumn187.Visible = False
        Me.DataGridViewTextBoxColumn187.Width = 2
        '
        'DataGridViewTextBoxColumn188
        '
        Me.DataGridViewTextBoxColumn188.DataPropertyName = "NLBARB"
        Me.DataGridViewTextBoxColumn188.HeaderText = "NLBARB"
        Me.DataGridViewTextBoxColumn188.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn188.Name = "DataGridViewTextBoxColumn188"
        Me.DataGridViewTextBoxColumn188.Visible = False
        Me.DataGridViewTextBoxColumn188.Width = 2
        '
        'DataGridViewTextBoxColumn189
        '
        Me.DataGridViewTextBoxColumn189.DataPropertyName = "SMAT33"
        Me.DataGridViewTextBoxColumn189.HeaderText = "SMAT33"
        Me.DataGridViewTextBoxColumn189.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn189.Name = "DataGridViewTextBoxColumn189"
        Me.DataGridViewTextBoxColumn189.Visible = False
        Me.DataGridViewTextBoxColumn189.Width = 2
        '
        'DataGridViewTextBoxColumn190
        '
        Me.DataGridViewTextBoxColumn190.DataPropertyName = "NLBARS"
        Me.DataGridViewTextBoxColumn190.HeaderText = "NLBARS"
        Me.DataGridViewTextBoxColumn190.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn190.Name = "DataGridViewTextBoxColumn190"
        Me.DataGridViewTextBoxColumn190.Visible = False
        Me.DataGridViewTextBoxColumn190.Width = 2
        '
        'DataGridViewTextBoxColumn191
        '
        Me.DataGridViewTextBoxColumn191.DataPropertyName = "SMAT35"
        Me.DataGridViewTextBoxColumn191.HeaderText = "SMAT35"
        Me.DataGridViewTextBoxColumn191.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn191.Name = "DataGridViewTextBoxColumn191"
        Me.DataGridViewTextBoxColumn191.Visible = False
        Me.DataGridViewTextBoxColumn191.Width = 2
        '
        'DataGridViewTextBoxColumn246
        '
        Me.DataGridViewTextBoxColumn246.DataPropertyName = "ECU"
        Me.DataGridViewTextBoxColumn246.HeaderText = "ECU"
        Me.DataGridViewTextBoxColumn246.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn246.Name = "DataGridViewTextBoxColumn246"
        Me.DataGridViewTextBoxColumn246.Visible = False
        Me.DataGridViewTextBoxColumn246.Width = 2
        '
        'DataGridViewTextBoxColumn247
        '
        Me.DataGridViewTextBoxColumn247.DataPropertyName = "ESU"
        Me.DataGridViewTextBoxColumn247.HeaderText = "ESU"
        Me.DataGridViewTextBoxColumn247.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn247.Name = "DataGridViewTextBoxColumn247"
        Me.DataGridViewTextBoxColumn247.Visible = False
        Me.DataGridViewTextBoxColumn247.Width = 2
        '
        'DataGridViewTextBoxColumn248
        '
        Me.DataGridViewTextBoxColumn248.DataPropertyName = "RHOOPDIA"
        Me.DataGridViewTextBoxColumn248.HeaderText = "RHOOPDIA"
        Me.DataGridViewTextBoxColumn248.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn248.Name = "DataGridViewTextBoxColumn248"
        Me.DataGridViewTextBoxColumn248.Visible = False
        Me.DataGridViewTextBoxColumn248.Width = 2
        '
        'DataGridViewTextBoxColumn249
        '
        Me.DataGridViewTextBoxColumn249.DataPropertyName = "RHOOPSPA"
        Me.DataGridViewTextBoxColumn249.HeaderText = "RHOOPSPA"
        Me.DataGridViewTextBoxColumn249.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn249.Name = "DataGridViewTextBoxColumn249"
        Me.DataGridViewTextBoxColumn249.Visible = False
        Me.DataGridViewTextBoxColumn249.Width = 2
        '
        'DataGridViewTextBoxColumn250
        '
        Me.DataGridViewTextBoxColumn250.DataPropertyName = "STRPERIOD"
        Me.DataGridViewTextBoxColumn250.HeaderText = "STRPERIOD"
        Me.DataGridViewTextBoxColumn250.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn250.Name = "DataGridViewTextBoxColumn250"
        Me.DataGridViewTextBoxColumn250.Visible = False
        Me.DataGridViewTextBoxColumn250.Width = 2
        '
        'DataGridViewTextBoxColumn251
        '
        Me.DataGridViewTextBoxColumn251.DataPropertyName = "SPLICELT"
        Me.DataGridViewTextBoxColumn251.HeaderText = "SPLICELT"
        Me.DataGridViewTextBoxColumn251.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn251.Name = "DataGridViewTextBoxColumn251"
        Me.DataGridViewTextBoxColumn251.Visible = False
        Me.DataGridViewTextBoxColumn251.Width = 2
        '
        'DataGridViewTextBoxColumn252
        '
        Me.DataGridViewTextBoxColumn252.DataPropertyName = "f1"
        Me.DataGridViewTextBoxColumn252.HeaderText = "f1"
        Me.DataGridViewTextBoxColumn252.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn252.Name = "DataGridViewTextBoxColumn252"
        Me.DataGridViewTextBoxColumn252.Visible = False
        Me.DataGridViewTextBoxColumn252.Width = 2
        '
        'DataGridViewTextBoxColumn253
        '
        Me.DataGridViewTextBoxColumn253.DataPropertyName = "f2"
        Me.DataGridViewTextBoxColumn253.HeaderText = "f2"
        Me.DataGridViewTextBoxColumn253.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn253.Name = "DataGridViewTextBoxColumn253"
        Me.DataGridViewTextBoxColumn253.Visible = False
        Me.DataGridViewTextBoxColumn253.Width = 2
        '
        'DataGridViewTextBoxColumn268
        '
        Me.DataGridViewTextBoxColumn268.DataPropertyName = "f3"
        Me.DataGridViewTextBoxColumn268.HeaderText = "f3"
        Me.DataGridViewTextBoxColumn268.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn268.Name = "DataGridViewTextBoxColumn268"
        Me.DataGridViewTextBoxColumn268.Visible = False
        Me.DataGridViewTextBoxColumn268.Width = 2
        '
        'DataGridViewTextBoxColumn269
        '
        Me.DataGridViewTextBoxColumn269.DataPropertyName = "f4"
        Me.DataGridViewTextBoxColumn269.HeaderText = "f4"
        Me.DataGridViewTextBoxColumn269.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn269.Name = "DataGridViewTextBoxColumn269"
        Me.DataGridViewTextBoxColumn269.Visible = False
        Me.DataGridViewTextBoxColumn269.Width = 2
        '
        'DataGridViewTextBoxColumn270
        '
        Me.DataGridViewTextBoxColumn270.DataPropertyName = "f5"
        Me.DataGridViewTextBoxColumn270.HeaderText = "f5"
        Me.DataGridViewTextBoxColumn270.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn270.Name = "DataGridViewTextBoxColumn270"
        Me.DataGridViewTextBoxColumn270.Visible = False
        Me.DataGridViewTextBoxColumn270.Width = 2
        '
        'DataGridViewTextBoxColumn271
        '
        Me.DataGridViewTextBoxColumn271.DataPropertyName = "f6"
        Me.DataGridViewTextBoxColumn271.HeaderText = "f6"
        Me.DataGridViewTextBoxColumn271.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn271.Name = "DataGridViewTextBoxColumn271"
        Me.DataGridViewTextBoxColumn271.Visible = False
        Me.DataGridViewTextBoxColumn271.Width = 2
        '
        'DataGridViewTextBoxColumn272
        '
        Me.DataGridViewTextBoxColumn272.DataPropertyName = "f7"
        Me.DataGridViewTextBoxColumn272.HeaderText = "f7"
        Me.DataGridViewTextBoxColumn272.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn272.Name = "DataGridViewTextBoxColumn272"
        Me.DataGridViewTextBoxColumn272.Visible = False
        Me.DataGridViewTextBoxColumn272.Width = 2
        '
        'DataGridViewTextBoxColumn273
        '
        Me.DataGridViewTextBoxColumn273.DataPropertyName = "f8"
        Me.DataGridViewTextBoxColumn273.HeaderText = "f8"
        Me.DataGridViewTextBoxColumn273.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn273.Name = "DataGridViewTextBoxColumn273"
        Me.DataGridViewTextBoxColumn273.Visible = False
        Me.DataGridViewTextBoxColumn273.Width = 2
        '
        'DataGridViewTextBoxColumn288
        '
        Me.DataGridViewTextBoxColumn288.DataPropertyName = "f9"
        Me.DataGridViewTextBoxColumn288.HeaderText = "f9"
        Me.DataGridViewTextBoxColumn288.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn288.Name = "DataGridViewTextBoxColumn288"
        Me.DataGridViewTextBoxColumn288.Visible = False
        Me.DataGridViewTextBoxColumn288.Width = 2
        '
        'DataGridViewTextBoxColumn289
        '
        Me.DataGridViewTextBoxColumn289.DataPropertyName = "f10"
        Me.DataGridViewTextBoxColumn289.HeaderText = "f10"
        Me.DataGridViewTextBoxColumn289.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn289.Name = "DataGridViewTextBoxColumn289"
        Me.DataGridViewTextBoxColumn289.Visible = False
        Me.DataGridViewTextBoxColumn289.Width = 2
        '
        'DataGridViewTextBoxColumn290
        '
        Me.DataGridViewTextBoxColumn290.DataPropertyName = "f11"
        Me.DataGridViewTextBoxColumn290.HeaderText = "f11"
        Me.DataGridViewTextBoxColumn290.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn290.Name = "DataGridViewTextBoxColumn290"
        Me.DataGridViewTextBoxColumn290.Visible = False
        Me.DataGridViewTextBoxColumn290.Width = 2
        '
        'DataGridViewTextBoxColumn291
        '
        Me.DataGridViewTextBoxColumn291.DataPropertyName = "f12"
        Me.DataGridViewTextBoxColumn291.HeaderText = "f12"
        Me.DataGridViewTextBoxColumn291.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn291.Name = "DataGridViewTextBoxColumn291"
        Me.DataGridViewTextBoxColumn291.Visible = False
        Me.DataGridViewTextBoxColumn291.Width = 2
        '
        'DataGridViewTextBoxColumn292
        '
        Me.DataGridViewTextBoxColumn292.DataPropertyName = "f13"
        Me.DataGridViewTextBoxColumn292.HeaderText = "f13"
        Me.DataGridViewTextBoxColumn292.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn292.Name = "DataGridViewTextBoxColumn292"
        Me.DataGridViewTextBoxColumn292.Visible = False
        Me.DataGridViewTextBoxColumn292.Width = 2
        '
        'DataGridViewTextBoxColumn293
        '
        Me.DataGridViewTextBoxColumn293.DataPropertyName = "f14"
        Me.DataGridViewTextBoxColumn293.HeaderText = "f14"
        Me.DataGridViewTextBoxColumn293.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn293.Name = "DataGridViewTextBoxColumn293"
        Me.DataGridViewTextBoxColumn293.Visible = False
        Me.DataGridViewTextBoxColumn293.Width = 2
        '
        'DataGridViewTextBoxColumn294
        '
        Me.DataGridViewTextBoxColumn294.DataPropertyName = "kx"
        Me.DataGridViewTextBoxColumn294.HeaderText = "  kx    ( kip/in )"
        Me.DataGridViewTextBoxColumn294.Name = "DataGridViewTextBoxColumn294"
        Me.DataGridViewTextBoxColumn294.Width = 95
        '
        'DataGridViewTextBoxColumn295
        '
        Me.DataGridViewTextBoxColumn295.DataPropertyName = "kz"
        Me.DataGridViewTextBoxColumn295.HeaderText = "  kz    ( kip/in )"
        Me.DataGridViewTextBoxColumn295.Name = "DataGridViewTextBoxColumn295"
        Me.DataGridViewTextBoxColumn295.Width = 95
        '
        'DataGridViewTextBoxColumn296
        '
        Me.DataGridViewTextBoxColumn296.DataPropertyName = "kry"
        Me.DataGridViewTextBoxColumn296.HeaderText = "kry  ( kip-in/rad. )"
        Me.DataGridViewTextBoxColumn296.Name = "DataGridViewTextBoxColumn296"
        Me.DataGridViewTextBoxColumn296.Width = 115
        '
        'DataGridViewTextBoxColumn297
        '
        Me.DataGridViewTextBoxColumn297.DataPropertyName = "Value1"
        Me.DataGridViewTextBoxColumn297.HeaderText = "Value1"
        Me.DataGridViewTextBoxColumn297.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn297.Name = "DataGridViewTextBoxColumn297"
        Me.DataGridViewTextBoxColumn297.Visible = False
        Me.DataGridViewTextBoxColumn297.Width = 2
        '
        'DataGridViewTextBoxColumn298
        '
        Me.DataGridViewTextBoxColumn298.DataPropertyName = "Value2"
        Me.DataGridViewTextBoxColumn298.HeaderText = "Value2"
        Me.DataGridViewTextBoxColumn298.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn298.Name = "DataGridViewTextBoxColumn298"
        Me.DataGridViewTextBoxColumn298.Visible = False
        Me.DataGridViewTextBoxColumn298.Width = 2
        '
        'DataGridViewTextBoxColumn299
        '
        Me.DataGridViewTextBoxColumn299.DataPropertyName = "Value3"
        Me.DataGridViewTextBoxColumn299.HeaderText = "Value3"
        Me.DataGridViewTextBoxColumn299.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn299.Name = "DataGridViewTextBoxColumn299"
        Me.DataGridViewTextBoxColumn299.Visible = False
        Me.DataGridViewTextBoxColumn299.Width = 2
        '
        'DataGridViewTextBoxColumn300
        '
        Me.DataGridViewTextBoxColumn300.DataPropertyName = "Value4"
        Me.DataGridViewTextBoxColumn300.HeaderText = "Value4"
        Me.DataGridViewTextBoxColumn300.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn300.Name = "DataGridViewTextBoxColumn300"
        Me.DataGridViewTextBoxColumn300.Visible = False
        Me.DataGridViewTextBoxColumn300.Width = 2
        '
        'DataGridViewTextBoxColumn301
        '
        Me.DataGridViewTextBoxColumn301.DataPropertyName = "Value5"
        Me.DataGridViewTextBoxColumn301.HeaderText = "Value5"
        Me.DataGridViewTextBoxColumn301.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn301.Name = "DataGridViewTextBoxColumn301"
        Me.DataGridViewTextBoxColumn301.Visible = False
        Me.DataGridViewTextBoxColumn301.Width = 2
        '
        'SELLEZOFlex6CBForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 936)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        ' Its own BindingContext, as every form has on Windows: Mono gives an MDI child its parent's.
        Me.BindingContext = New System.Windows.Forms.BindingContext
        Me.Name = "SELLEZOFlex6CBForm"
        Me.Text = "SELLEZOFlex6CBForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.InelasticDataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator3.ResumeLayout(False)
        Me.BindingNavigator3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
        Me.Panel6.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.InelasticDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Project_InfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoordinatesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CosinesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RestraintsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaterialBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

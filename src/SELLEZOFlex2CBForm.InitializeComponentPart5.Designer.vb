Partial Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFlex2CBForm))
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Location = New System.Drawing.Point(41, 105)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(233, 202)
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
        Me.Label18.Text = "S4 :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(710, 203)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(100, 20)
        Me.TextBox14.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(655, 385)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 20)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "S3 :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(710, 229)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(100, 20)
        Me.TextBox15.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(655, 359)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 20)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "S2 :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(710, 255)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(100, 20)
        Me.TextBox16.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(655, 333)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 20)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "S1 :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(710, 281)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(100, 20)
        Me.TextBox17.TabIndex = 5
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(655, 307)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 20)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "Es :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(710, 307)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(100, 20)
        Me.TextBox18.TabIndex = 6
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(710, 333)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(100, 20)
        Me.TextBox19.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(655, 255)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 20)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "L4 :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(710, 359)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(100, 20)
        Me.TextBox20.TabIndex = 8
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(710, 385)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(100, 20)
        Me.TextBox21.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(655, 203)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 20)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "L2 :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(710, 411)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(100, 20)
        Me.TextBox22.TabIndex = 10
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(710, 437)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(100, 20)
        Me.TextBox23.TabIndex = 11
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(710, 463)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(100, 20)
        Me.TextBox24.TabIndex = 12
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(655, 177)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 20)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "L1 :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(655, 281)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 20)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "Xs :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(655, 229)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 20)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "L3 :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(710, 549)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 23)
        Me.Button6.TabIndex = 25
        Me.Button6.Text = "Next"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(655, 463)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 20)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "D :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(655, 437)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 20)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "S5 :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(710, 177)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(100, 20)
        Me.TextBox25.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(655, 411)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 20)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "S4 :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(710, 203)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(100, 20)
        Me.TextBox26.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(655, 385)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 20)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "S3 :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(710, 229)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(100, 20)
        Me.TextBox27.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(655, 359)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 20)
        Me.Label32.TabIndex = 20
        Me.Label32.Text = "S2 :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(710, 255)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(100, 20)
        Me.TextBox28.TabIndex = 4
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(655, 333)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 20)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "S1 :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(710, 281)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(100, 20)
        Me.TextBox29.TabIndex = 5
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(655, 307)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 20)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "Es :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(710, 307)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(100, 20)
        Me.TextBox30.TabIndex = 6
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(710, 333)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(100, 20)
        Me.TextBox31.TabIndex = 7
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(655, 255)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 20)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "L4 :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(710, 359)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(100, 20)
        Me.TextBox32.TabIndex = 8
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(710, 385)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(100, 20)
        Me.TextBox33.TabIndex = 9
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(655, 203)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 20)
        Me.Label36.TabIndex = 14
        Me.Label36.Text = "L2 :"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(710, 411)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(100, 20)
        Me.TextBox34.TabIndex = 10
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(710, 437)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(100, 20)
        Me.TextBox35.TabIndex = 11
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(710, 463)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(100, 20)
        Me.TextBox36.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.Enhancement2a
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(44, 165)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(565, 441)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.Enhancement2a
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(44, 165)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(565, 441)
        Me.Panel3.TabIndex = 0
        '
        'InelasticTableAdapter
        '
        Me.InelasticTableAdapter.ClearBeforeFill = True
        '
        'DeadLoadTableAdapter
        '
        Me.DeadLoadTableAdapter.ClearBeforeFill = True
        '
        'TemplateTableAdapter
        '
        Me.TemplateTableAdapter.ClearBeforeFill = True
        '
        'Project_InfoBindingSource
        '
        Me.Project_InfoBindingSource.DataMember = "Project_Info"
        Me.Project_InfoBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'Project_InfoTableAdapter
        '
        Me.Project_InfoTableAdapter.ClearBeforeFill = True
        '
        'CoordinatesBindingSource
        '
        Me.CoordinatesBindingSource.DataMember = "Coordinates"
        Me.CoordinatesBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'CoordinatesTableAdapter
        '
        Me.CoordinatesTableAdapter.ClearBeforeFill = True
        '
        'CosinesBindingSource
        '
        Me.CosinesBindingSource.DataMember = "Cosines"
        Me.CosinesBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'CosinesTableAdapter
        '
        Me.CosinesTableAdapter.ClearBeforeFill = True
        '
        'RestraintsBindingSource
        '
        Me.RestraintsBindingSource.DataMember = "Restraints"
        Me.RestraintsBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'RestraintsTableAdapter
        '
        Me.RestraintsTableAdapter.ClearBeforeFill = True
        '
        'MaterialBindingSource
        '
        Me.MaterialBindingSource.DataMember = "Material"
        Me.MaterialBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'MaterialTableAdapter
        '
        Me.MaterialTableAdapter.ClearBeforeFill = True
        '
        'DataGridViewTextBoxColumn124
        '
        Me.DataGridViewTextBoxColumn124.DataPropertyName = "Inelastic_ID"
        Me.DataGridViewTextBoxColumn124.HeaderText = "Inelastic_ID"
        Me.DataGridViewTextBoxColumn124.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn124.Name = "DataGridViewTextBoxColumn124"
        Me.DataGridViewTextBoxColumn124.Visible = False
        Me.DataGridViewTextBoxColumn124.Width = 2
        '
        'DataGridViewTextBoxColumn125
        '
        Me.DataGridViewTextBoxColumn125.DataPropertyName = "Project_Name"
        Me.DataGridViewTextBoxColumn125.HeaderText = "Project_Name"
        Me.DataGridViewTextBoxColumn125.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn125.Name = "DataGridViewTextBoxColumn125"
        Me.DataGridViewTextBoxColumn125.Visible = False
        Me.DataGridViewTextBoxColumn125.Width = 2
        '
        'DataGridViewTextBoxColumn126
        '
        Me.DataGridViewTextBoxColumn126.DataPropertyName = "Template_Type"
        Me.DataGridViewTextBoxColumn126.HeaderText = "Template_Type"
        Me.DataGridViewTextBoxColumn126.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn126.Name = "DataGridViewTextBoxColumn126"
        Me.DataGridViewTextBoxColumn126.Visible = False
        Me.DataGridViewTextBoxColumn126.Width = 2
        '
        'DataGridViewTextBoxColumn127
        '
        Me.DataGridViewTextBoxColumn127.DataPropertyName = "Col_Num"
        Me.DataGridViewTextBoxColumn127.HeaderText = "Column No."
        Me.DataGridViewTextBoxColumn127.Name = "DataGridViewTextBoxColumn127"
        Me.DataGridViewTextBoxColumn127.Width = 85
        '
        'DataGridViewTextBoxColumn128
        '
        Me.DataGridViewTextBoxColumn128.DataPropertyName = "Lp"
        Me.DataGridViewTextBoxColumn128.HeaderText = "Lp"
        Me.DataGridViewTextBoxColumn128.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn128.Name = "DataGridViewTextBoxColumn128"
        Me.DataGridViewTextBoxColumn128.Visible = False
        Me.DataGridViewTextBoxColumn128.Width = 2
        '
        'DataGridViewTextBoxColumn129
        '
        Me.DataGridViewTextBoxColumn129.DataPropertyName = "Jn"
        Me.DataGridViewTextBoxColumn129.HeaderText = "Jn"
        Me.DataGridViewTextBoxColumn129.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn129.Name = "DataGridViewTextBoxColumn129"
        Me.DataGridViewTextBoxColumn129.Visible = False
        Me.DataGridViewTextBoxColumn129.Width = 2
        '
        'DataGridViewTextBoxColumn130
        '
        Me.DataGridViewTextBoxColumn130.DataPropertyName = "Mn"
        Me.DataGridViewTextBoxColumn130.HeaderText = "Mn"
        Me.DataGridViewTextBoxColumn130.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn130.Name = "DataGridViewTextBoxColumn130"
        Me.DataGridViewTextBoxColumn130.Visible = False
        Me.DataGridViewTextBoxColumn130.Width = 2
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
    End Sub

End Class

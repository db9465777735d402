Partial Class SELLEZOFix5PHForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFix5PHForm))
        Me.TemplateDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn124, Me.DataGridViewTextBoxColumn125, Me.DataGridViewTextBoxColumn126, Me.DataGridViewTextBoxColumn127, Me.DataGridViewTextBoxColumn128, Me.DataGridViewTextBoxColumn129, Me.DataGridViewTextBoxColumn130, Me.DataGridViewTextBoxColumn131, Me.DataGridViewTextBoxColumn132, Me.DataGridViewTextBoxColumn133, Me.DataGridViewTextBoxColumn134, Me.DataGridViewTextBoxColumn135, Me.DataGridViewTextBoxColumn136, Me.DataGridViewTextBoxColumn137, Me.DataGridViewTextBoxColumn138, Me.DataGridViewTextBoxColumn139, Me.DataGridViewTextBoxColumn140, Me.DataGridViewTextBoxColumn141, Me.DataGridViewTextBoxColumn142, Me.DataGridViewTextBoxColumn143, Me.DataGridViewTextBoxColumn144, Me.DataGridViewTextBoxColumn145, Me.DataGridViewTextBoxColumn146, Me.DataGridViewTextBoxColumn147, Me.DataGridViewTextBoxColumn148, Me.DataGridViewTextBoxColumn149, Me.DataGridViewTextBoxColumn150, Me.DataGridViewTextBoxColumn151, Me.DataGridViewTextBoxColumn152, Me.DataGridViewTextBoxColumn153, Me.DataGridViewTextBoxColumn154, Me.DataGridViewTextBoxColumn155, Me.DataGridViewTextBoxColumn156, Me.DataGridViewTextBoxColumn157, Me.DataGridViewTextBoxColumn158, Me.DataGridViewTextBoxColumn159, Me.DataGridViewTextBoxColumn160, Me.DataGridViewTextBoxColumn161, Me.DataGridViewTextBoxColumn162, Me.DataGridViewTextBoxColumn163, Me.DataGridViewTextBoxColumn164, Me.DataGridViewTextBoxColumn165, Me.DataGridViewTextBoxColumn166, Me.DataGridViewTextBoxColumn167, Me.DataGridViewTextBoxColumn168, Me.DataGridViewTextBoxColumn169, Me.DataGridViewTextBoxColumn170, Me.DataGridViewTextBoxColumn171, Me.DataGridViewTextBoxColumn172, Me.DataGridViewTextBoxColumn173, Me.DataGridViewTextBoxColumn174, Me.DataGridViewTextBoxColumn175, Me.DataGridViewTextBoxColumn176, Me.DataGridViewTextBoxColumn177})
        Me.TemplateDataGridView.DataSource = Me.TemplateBindingSource
        Me.TemplateDataGridView.Location = New System.Drawing.Point(35, 770)
        Me.TemplateDataGridView.Name = "TemplateDataGridView"
        Me.TemplateDataGridView.Size = New System.Drawing.Size(42, 25)
        Me.TemplateDataGridView.TabIndex = 28
        '
        'DataGridViewTextBoxColumn124
        '
        Me.DataGridViewTextBoxColumn124.DataPropertyName = "Template_ID"
        Me.DataGridViewTextBoxColumn124.HeaderText = "Template_ID"
        Me.DataGridViewTextBoxColumn124.Name = "DataGridViewTextBoxColumn124"
        '
        'DataGridViewTextBoxColumn125
        '
        Me.DataGridViewTextBoxColumn125.DataPropertyName = "Project_Name"
        Me.DataGridViewTextBoxColumn125.HeaderText = "Project_Name"
        Me.DataGridViewTextBoxColumn125.Name = "DataGridViewTextBoxColumn125"
        '
        'DataGridViewTextBoxColumn126
        '
        Me.DataGridViewTextBoxColumn126.DataPropertyName = "Template_Type"
        Me.DataGridViewTextBoxColumn126.HeaderText = "Template_Type"
        Me.DataGridViewTextBoxColumn126.Name = "DataGridViewTextBoxColumn126"
        '
        'DataGridViewTextBoxColumn127
        '
        Me.DataGridViewTextBoxColumn127.DataPropertyName = "Model"
        Me.DataGridViewTextBoxColumn127.HeaderText = "Model"
        Me.DataGridViewTextBoxColumn127.Name = "DataGridViewTextBoxColumn127"
        '
        'DataGridViewTextBoxColumn128
        '
        Me.DataGridViewTextBoxColumn128.DataPropertyName = "Title"
        Me.DataGridViewTextBoxColumn128.HeaderText = "Title"
        Me.DataGridViewTextBoxColumn128.Name = "DataGridViewTextBoxColumn128"
        '
        'DataGridViewTextBoxColumn129
        '
        Me.DataGridViewTextBoxColumn129.DataPropertyName = "L1"
        Me.DataGridViewTextBoxColumn129.HeaderText = "L1"
        Me.DataGridViewTextBoxColumn129.Name = "DataGridViewTextBoxColumn129"
        '
        'DataGridViewTextBoxColumn130
        '
        Me.DataGridViewTextBoxColumn130.DataPropertyName = "L2"
        Me.DataGridViewTextBoxColumn130.HeaderText = "L2"
        Me.DataGridViewTextBoxColumn130.Name = "DataGridViewTextBoxColumn130"
        '
        'DataGridViewTextBoxColumn131
        '
        Me.DataGridViewTextBoxColumn131.DataPropertyName = "L3"
        Me.DataGridViewTextBoxColumn131.HeaderText = "L3"
        Me.DataGridViewTextBoxColumn131.Name = "DataGridViewTextBoxColumn131"
        '
        'DataGridViewTextBoxColumn132
        '
        Me.DataGridViewTextBoxColumn132.DataPropertyName = "L4"
        Me.DataGridViewTextBoxColumn132.HeaderText = "L4"
        Me.DataGridViewTextBoxColumn132.Name = "DataGridViewTextBoxColumn132"
        '
        'DataGridViewTextBoxColumn133
        '
        Me.DataGridViewTextBoxColumn133.DataPropertyName = "L5"
        Me.DataGridViewTextBoxColumn133.HeaderText = "L5"
        Me.DataGridViewTextBoxColumn133.Name = "DataGridViewTextBoxColumn133"
        '
        'DataGridViewTextBoxColumn134
        '
        Me.DataGridViewTextBoxColumn134.DataPropertyName = "L6"
        Me.DataGridViewTextBoxColumn134.HeaderText = "L6"
        Me.DataGridViewTextBoxColumn134.Name = "DataGridViewTextBoxColumn134"
        '
        'DataGridViewTextBoxColumn135
        '
        Me.DataGridViewTextBoxColumn135.DataPropertyName = "Xs"
        Me.DataGridViewTextBoxColumn135.HeaderText = "Xs"
        Me.DataGridViewTextBoxColumn135.Name = "DataGridViewTextBoxColumn135"
        '
        'DataGridViewTextBoxColumn136
        '
        Me.DataGridViewTextBoxColumn136.DataPropertyName = "Es"
        Me.DataGridViewTextBoxColumn136.HeaderText = "Es"
        Me.DataGridViewTextBoxColumn136.Name = "DataGridViewTextBoxColumn136"
        '
        'DataGridViewTextBoxColumn137
        '
        Me.DataGridViewTextBoxColumn137.DataPropertyName = "S1"
        Me.DataGridViewTextBoxColumn137.HeaderText = "S1"
        Me.DataGridViewTextBoxColumn137.Name = "DataGridViewTextBoxColumn137"
        '
        'DataGridViewTextBoxColumn138
        '
        Me.DataGridViewTextBoxColumn138.DataPropertyName = "S2"
        Me.DataGridViewTextBoxColumn138.HeaderText = "S2"
        Me.DataGridViewTextBoxColumn138.Name = "DataGridViewTextBoxColumn138"
        '
        'DataGridViewTextBoxColumn139
        '
        Me.DataGridViewTextBoxColumn139.DataPropertyName = "S3"
        Me.DataGridViewTextBoxColumn139.HeaderText = "S3"
        Me.DataGridViewTextBoxColumn139.Name = "DataGridViewTextBoxColumn139"
        '
        'DataGridViewTextBoxColumn140
        '
        Me.DataGridViewTextBoxColumn140.DataPropertyName = "S4"
        Me.DataGridViewTextBoxColumn140.HeaderText = "S4"
        Me.DataGridViewTextBoxColumn140.Name = "DataGridViewTextBoxColumn140"
        '
        'DataGridViewTextBoxColumn141
        '
        Me.DataGridViewTextBoxColumn141.DataPropertyName = "S5"
        Me.DataGridViewTextBoxColumn141.HeaderText = "S5"
        Me.DataGridViewTextBoxColumn141.Name = "DataGridViewTextBoxColumn141"
        '
        'DataGridViewTextBoxColumn142
        '
        Me.DataGridViewTextBoxColumn142.DataPropertyName = "S6"
        Me.DataGridViewTextBoxColumn142.HeaderText = "S6"
        Me.DataGridViewTextBoxColumn142.Name = "DataGridViewTextBoxColumn142"
        '
        'DataGridViewTextBoxColumn143
        '
        Me.DataGridViewTextBoxColumn143.DataPropertyName = "S7"
        Me.DataGridViewTextBoxColumn143.HeaderText = "S7"
        Me.DataGridViewTextBoxColumn143.Name = "DataGridViewTextBoxColumn143"
        '
        'DataGridViewTextBoxColumn144
        '
        Me.DataGridViewTextBoxColumn144.DataPropertyName = "D"
        Me.DataGridViewTextBoxColumn144.HeaderText = "D"
        Me.DataGridViewTextBoxColumn144.Name = "DataGridViewTextBoxColumn144"
        '
        'DataGridViewTextBoxColumn145
        '
        Me.DataGridViewTextBoxColumn145.DataPropertyName = "CS"
        Me.DataGridViewTextBoxColumn145.HeaderText = "CS"
        Me.DataGridViewTextBoxColumn145.Name = "DataGridViewTextBoxColumn145"
        '
        'DataGridViewTextBoxColumn146
        '
        Me.DataGridViewTextBoxColumn146.DataPropertyName = "C1"
        Me.DataGridViewTextBoxColumn146.HeaderText = "C1"
        Me.DataGridViewTextBoxColumn146.Name = "DataGridViewTextBoxColumn146"
        '
        'DataGridViewTextBoxColumn147
        '
        Me.DataGridViewTextBoxColumn147.DataPropertyName = "C2"
        Me.DataGridViewTextBoxColumn147.HeaderText = "C2"
        Me.DataGridViewTextBoxColumn147.Name = "DataGridViewTextBoxColumn147"
        '
        'DataGridViewTextBoxColumn148
        '
        Me.DataGridViewTextBoxColumn148.DataPropertyName = "C3"
        Me.DataGridViewTextBoxColumn148.HeaderText = "C3"
        Me.DataGridViewTextBoxColumn148.Name = "DataGridViewTextBoxColumn148"
        '
        'DataGridViewTextBoxColumn149
        '
        Me.DataGridViewTextBoxColumn149.DataPropertyName = "C4"
        Me.DataGridViewTextBoxColumn149.HeaderText = "C4"
        Me.DataGridViewTextBoxColumn149.Name = "DataGridViewTextBoxColumn149"
        '
        'DataGridViewTextBoxColumn150
        '
        Me.DataGridViewTextBoxColumn150.DataPropertyName = "C5"
        Me.DataGridViewTextBoxColumn150.HeaderText = "C5"
        Me.DataGridViewTextBoxColumn150.Name = "DataGridViewTextBoxColumn150"
        '
        'DataGridViewTextBoxColumn151
        '
        Me.DataGridViewTextBoxColumn151.DataPropertyName = "C6"
        Me.DataGridViewTextBoxColumn151.HeaderText = "C6"
        Me.DataGridViewTextBoxColumn151.Name = "DataGridViewTextBoxColumn151"
        '
        'DataGridViewTextBoxColumn152
        '
        Me.DataGridViewTextBoxColumn152.DataPropertyName = "CE"
        Me.DataGridViewTextBoxColumn152.HeaderText = "CE"
        Me.DataGridViewTextBoxColumn152.Name = "DataGridViewTextBoxColumn152"
        '
        'DataGridViewTextBoxColumn153
        '
        Me.DataGridViewTextBoxColumn153.DataPropertyName = "W1"
        Me.DataGridViewTextBoxColumn153.HeaderText = "W1"
        Me.DataGridViewTextBoxColumn153.Name = "DataGridViewTextBoxColumn153"
        '
        'DataGridViewTextBoxColumn154
        '
        Me.DataGridViewTextBoxColumn154.DataPropertyName = "W2"
        Me.DataGridViewTextBoxColumn154.HeaderText = "W2"
        Me.DataGridViewTextBoxColumn154.Name = "DataGridViewTextBoxColumn154"
        '
        'DataGridViewTextBoxColumn155
        '
        Me.DataGridViewTextBoxColumn155.DataPropertyName = "W3"
        Me.DataGridViewTextBoxColumn155.HeaderText = "W3"
        Me.DataGridViewTextBoxColumn155.Name = "DataGridViewTextBoxColumn155"
        '
        'DataGridViewTextBoxColumn156
        '
        Me.DataGridViewTextBoxColumn156.DataPropertyName = "W4"
        Me.DataGridViewTextBoxColumn156.HeaderText = "W4"
        Me.DataGridViewTextBoxColumn156.Name = "DataGridViewTextBoxColumn156"
        '
        'DataGridViewTextBoxColumn157
        '
        Me.DataGridViewTextBoxColumn157.DataPropertyName = "W5"
        Me.DataGridViewTextBoxColumn157.HeaderText = "W5"
        Me.DataGridViewTextBoxColumn157.Name = "DataGridViewTextBoxColumn157"
        '
        'DataGridViewTextBoxColumn158
        '
        Me.DataGridViewTextBoxColumn158.DataPropertyName = "W6"
        Me.DataGridViewTextBoxColumn158.HeaderText = "W6"
        Me.DataGridViewTextBoxColumn158.Name = "DataGridViewTextBoxColumn158"
        '
        'DataGridViewTextBoxColumn159
        '
        Me.DataGridViewTextBoxColumn159.DataPropertyName = "W7"
        Me.DataGridViewTextBoxColumn159.HeaderText = "W7"
        Me.DataGridViewTextBoxColumn159.Name = "DataGridViewTextBoxColumn159"
        '
        'DataGridViewTextBoxColumn160
        '
        Me.DataGridViewTextBoxColumn160.DataPropertyName = "Xc"
        Me.DataGridViewTextBoxColumn160.HeaderText = "Xc"
        Me.DataGridViewTextBoxColumn160.Name = "DataGridViewTextBoxColumn160"
        '
        'DataGridViewTextBoxColumn161
        '
        Me.DataGridViewTextBoxColumn161.DataPropertyName = "N"
        Me.DataGridViewTextBoxColumn161.HeaderText = "N"
        Me.DataGridViewTextBoxColumn161.Name = "DataGridViewTextBoxColumn161"
        '
        'DataGridViewTextBoxColumn162
        '
        Me.DataGridViewTextBoxColumn162.DataPropertyName = "I"
        Me.DataGridViewTextBoxColumn162.HeaderText = "I"
        Me.DataGridViewTextBoxColumn162.Name = "DataGridViewTextBoxColumn162"
        '
        'DataGridViewTextBoxColumn163
        '
        Me.DataGridViewTextBoxColumn163.DataPropertyName = "E"
        Me.DataGridViewTextBoxColumn163.HeaderText = "E"
        Me.DataGridViewTextBoxColumn163.Name = "DataGridViewTextBoxColumn163"
        '
        'DataGridViewTextBoxColumn164
        '
        Me.DataGridViewTextBoxColumn164.DataPropertyName = "G"
        Me.DataGridViewTextBoxColumn164.HeaderText = "G"
        Me.DataGridViewTextBoxColumn164.Name = "DataGridViewTextBoxColumn164"
        '
        'DataGridViewTextBoxColumn165
        '
        Me.DataGridViewTextBoxColumn165.DataPropertyName = "Izz"
        Me.DataGridViewTextBoxColumn165.HeaderText = "Izz"
        Me.DataGridViewTextBoxColumn165.Name = "DataGridViewTextBoxColumn165"
        '
        'DataGridViewTextBoxColumn166
        '
        Me.DataGridViewTextBoxColumn166.DataPropertyName = "Iyy"
        Me.DataGridViewTextBoxColumn166.HeaderText = "Iyy"
        Me.DataGridViewTextBoxColumn166.Name = "DataGridViewTextBoxColumn166"
        '
        'DataGridViewTextBoxColumn167
        '
        Me.DataGridViewTextBoxColumn167.DataPropertyName = "A"
        Me.DataGridViewTextBoxColumn167.HeaderText = "A"
        Me.DataGridViewTextBoxColumn167.Name = "DataGridViewTextBoxColumn167"
        '
        'DataGridViewTextBoxColumn168
        '
        Me.DataGridViewTextBoxColumn168.DataPropertyName = "V1"
        Me.DataGridViewTextBoxColumn168.HeaderText = "V1"
        Me.DataGridViewTextBoxColumn168.Name = "DataGridViewTextBoxColumn168"
        '
        'DataGridViewTextBoxColumn169
        '
        Me.DataGridViewTextBoxColumn169.DataPropertyName = "V2"
        Me.DataGridViewTextBoxColumn169.HeaderText = "V2"
        Me.DataGridViewTextBoxColumn169.Name = "DataGridViewTextBoxColumn169"
        '
        'DataGridViewTextBoxColumn170
        '
        Me.DataGridViewTextBoxColumn170.DataPropertyName = "V3"
        Me.DataGridViewTextBoxColumn170.HeaderText = "V3"
        Me.DataGridViewTextBoxColumn170.Name = "DataGridViewTextBoxColumn170"
        '
        'DataGridViewTextBoxColumn171
        '
        Me.DataGridViewTextBoxColumn171.DataPropertyName = "V4"
        Me.DataGridViewTextBoxColumn171.HeaderText = "V4"
        Me.DataGridViewTextBoxColumn171.Name = "DataGridViewTextBoxColumn171"
        '
        'DataGridViewTextBoxColumn172
        '
        Me.DataGridViewTextBoxColumn172.DataPropertyName = "V5"
        Me.DataGridViewTextBoxColumn172.HeaderText = "V5"
        Me.DataGridViewTextBoxColumn172.Name = "DataGridViewTextBoxColumn172"
        '
        'DataGridViewTextBoxColumn173
        '
        Me.DataGridViewTextBoxColumn173.DataPropertyName = "V6"
        Me.DataGridViewTextBoxColumn173.HeaderText = "V6"
        Me.DataGridViewTextBoxColumn173.Name = "DataGridViewTextBoxColumn173"
        '
        'DataGridViewTextBoxColumn174
        '
        Me.DataGridViewTextBoxColumn174.DataPropertyName = "V7"
        Me.DataGridViewTextBoxColumn174.HeaderText = "V7"
        Me.DataGridViewTextBoxColumn174.Name = "DataGridViewTextBoxColumn174"
        '
        'DataGridViewTextBoxColumn175
        '
        Me.DataGridViewTextBoxColumn175.DataPropertyName = "V8"
        Me.DataGridViewTextBoxColumn175.HeaderText = "V8"
        Me.DataGridViewTextBoxColumn175.Name = "DataGridViewTextBoxColumn175"
        '
        'DataGridViewTextBoxColumn176
        '
        Me.DataGridViewTextBoxColumn176.DataPropertyName = "V9"
        Me.DataGridViewTextBoxColumn176.HeaderText = "V9"
        Me.DataGridViewTextBoxColumn176.Name = "DataGridViewTextBoxColumn176"
        '
        'DataGridViewTextBoxColumn177
        '
        Me.DataGridViewTextBoxColumn177.DataPropertyName = "V10"
        Me.DataGridViewTextBoxColumn177.HeaderText = "V10"
        Me.DataGridViewTextBoxColumn177.Name = "DataGridViewTextBoxColumn177"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(605, 586)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 20)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "D :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label128)
        Me.GroupBox9.Controls.Add(Me.Label76)
        Me.GroupBox9.Controls.Add(Me.ModelRichTextBox)
        Me.GroupBox9.Controls.Add(Me.TitleRichTextBox)
        Me.GroupBox9.Controls.Add(Me.Label77)
        Me.GroupBox9.Controls.Add(Me.Label78)
        Me.GroupBox9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(35, 21)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(602, 262)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Define the structural model to be analyzed :"
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(225, 148)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(339, 20)
        Me.Label128.TabIndex = 9
        Me.Label128.Text = "(  Example : Project No. : 123456,  I - 40 Bridge over...Road. )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(225, 40)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(374, 16)
        Me.Label76.TabIndex = 8
        Me.Label76.Text = "(  Example :  Four-Column Bent with AASHTO Girders. )"
        '
        'ModelRichTextBox
        '
        Me.ModelRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Model", True))
        Me.ModelRichTextBox.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModelRichTextBox.Location = New System.Drawing.Point(29, 60)
        Me.ModelRichTextBox.MaxLength = 80
        Me.ModelRichTextBox.Name = "ModelRichTextBox"
        Me.ModelRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.ModelRichTextBox.Size = New System.Drawing.Size(535, 59)
        Me.ModelRichTextBox.TabIndex = 0
        Me.ModelRichTextBox.Text = ""
        '
        'TitleRichTextBox
        '
        Me.TitleRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Title", True))
        Me.TitleRichTextBox.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleRichTextBox.Location = New System.Drawing.Point(29, 171)
        Me.TitleRichTextBox.MaxLength = 80
        Me.TitleRichTextBox.Name = "TitleRichTextBox"
        Me.TitleRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TitleRichTextBox.Size = New System.Drawing.Size(535, 59)
        Me.TitleRichTextBox.TabIndex = 0
        Me.TitleRichTextBox.Text = ""
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(26, 37)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(189, 21)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "Name of  Structural  Model :"
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(26, 148)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(146, 21)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Project Title / Remark :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button1.Location = New System.Drawing.Point(674, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 22)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "Next"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.Location = New System.Drawing.Point(35, 308)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(515, 406)
        Me.Panel1.TabIndex = 20
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.AutoScrollMinSize = New System.Drawing.Size(1, 1)
        Me.TabPage2.BackColor = System.Drawing.Color.Linen
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Button14)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.ComboBox3)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.ComboBox1)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1276, 909)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "             Load             "
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = CType(resources.GetObject("Panel6.BackgroundImage"), System.Drawing.Image)
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel6.Controls.Add(Me.Label39)
        Me.Panel6.Location = New System.Drawing.Point(32, 41)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(546, 365)
        Me.Panel6.TabIndex = 1012
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(135, 333)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(330, 20)
        Me.Label39.TabIndex = 682
        Me.Label39.Text = "Note  :  All  vertical  loads  are  downward  positive ."
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label99)
        Me.GroupBox5.Controls.Add(Me.Label98)
        Me.GroupBox5.Controls.Add(Me.Label97)
        Me.GroupBox5.Controls.Add(Me.Label96)
        Me.GroupBox5.Controls.Add(Me.Label95)
        Me.GroupBox5.Controls.Add(Me.W6TextBox)
        Me.GroupBox5.Controls.Add(Me.W6Label)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.TextBox76)
        Me.GroupBox5.Controls.Add(Me.Label73)
        Me.GroupBox5.Controls.Add(Me.TextBox75)
        Me.GroupBox5.Controls.Add(Me.TextBox77)
        Me.GroupBox5.Controls.Add(Me.Label72)
        Me.GroupBox5.Controls.Add(Me.TextBox74)
        Me.GroupBox5.Controls.Add(Me.TextBox73)
        Me.GroupBox5.Controls.Add(Me.Label71)
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(651, 425)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(277, 230)
        Me.GroupBox5.TabIndex = 1011
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Distributed load on capbeam"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(194, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 20)
        Me.Label3.TabIndex = 1042
        Me.Label3.Text = "( kip/in )"
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(194, 148)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(68, 20)
        Me.Label99.TabIndex = 1045
        Me.Label99.Text = "( kip/in )"
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(194, 122)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(68, 20)
        Me.Label98.TabIndex = 1044
        Me.Label98.Text = "( kip/in )"
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(194, 96)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(68, 20)
        Me.Label97.TabIndex = 1043
        Me.Label97.Text = "( kip/in )"
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(194, 70)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(68, 20)
        Me.Label96.TabIndex = 1041
        Me.Label96.Text = "( kip/in )"
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(194, 46)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(68, 20)
        Me.Label95.TabIndex = 1040
        Me.Label95.Text = "( kip/in )"
        '
        'W6TextBox
        '
        Me.W6TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W6", True))
        Me.W6TextBox.Location = New System.Drawing.Point(88, 176)
        Me.W6TextBox.Name = "W6TextBox"
        Me.W6TextBox.Size = New System.Drawing.Size(100, 20)
        Me.W6TextBox.TabIndex = 675
        '
        'W6Label
        '
        Me.W6Label.AutoSize = True
        Me.W6Label.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W6Label.Location = New System.Drawing.Point(24, 175)
        Me.W6Label.Name = "W6Label"
        Me.W6Label.Size = New System.Drawing.Size(47, 19)
        Me.W6Label.TabIndex = 685
        Me.W6Label.Text = "W6   :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(24, 46)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(47, 19)
        Me.Label69.TabIndex = 665
        Me.Label69.Text = "W1   :"
        '
        'TextBox76
        '
        Me.TextBox76.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W4", True))
        Me.TextBox76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox76.Location = New System.Drawing.Point(88, 124)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(100, 20)
        Me.TextBox76.TabIndex = 672
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(24, 149)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(47, 19)
        Me.Label73.TabIndex = 673
        Me.Label73.Text = "W5   :"
        '
        'TextBox75
        '
        Me.TextBox75.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W3", True))
        Me.TextBox75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox75.Location = New System.Drawing.Point(88, 98)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(100, 20)
        Me.TextBox75.TabIndex = 671
        '
        'TextBox77
        '
        Me.TextBox77.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W5", True))
        Me.TextBox77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox77.Location = New System.Drawing.Point(88, 150)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(100, 20)
        Me.TextBox77.TabIndex = 674
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(24, 97)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 19)
        Me.Label72.TabIndex = 667
        Me.Label72.Text = "W3   :"
        '
        'TextBox74
        '
        Me.TextBox74.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W2", True))
        Me.TextBox74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox74.Location = New System.Drawing.Point(88, 72)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(100, 20)
        Me.TextBox74.TabIndex = 670
        '
        'TextBox73
        '
        Me.TextBox73.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W1", True))
        Me.TextBox73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox73.Location = New System.Drawing.Point(88, 46)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(100, 20)
        Me.TextBox73.TabIndex = 668
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(24, 123)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(47, 19)
        Me.Label71.TabIndex = 669
        Me.Label71.Text = "W4   :"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(24, 71)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(47, 19)
        Me.Label70.TabIndex = 666
        Me.Label70.Text = "W2   :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label92)
        Me.GroupBox1.Controls.Add(Me.Label91)
        Me.GroupBox1.Controls.Add(Me.Label90)
        Me.GroupBox1.Controls.Add(Me.Label89)
        Me.GroupBox1.Controls.Add(Me.Label88)
        Me.GroupBox1.Controls.Add(Me.Label87)
        Me.GroupBox1.Controls.Add(Me.TextBox79)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.C5Label)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.TextBox72)
        Me.GroupBox1.Controls.Add(Me.TextBox78)
        Me.GroupBox1.Controls.Add(Me.TextBox71)
        Me.GroupBox1.Controls.Add(Me.TextBox69)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.TextBox70)
        Me.GroupBox1.Controls.Add(Me.C5TextBox)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(337, 425)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 230)
        Me.GroupBox1.TabIndex = 1010
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Concentrated load over column"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(188, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 20)
        Me.Label4.TabIndex = 1047
        Me.Label4.Text = "( kip )"
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(188, 155)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(48, 20)
        Me.Label92.TabIndex = 1046
        Me.Label92.Text = "( kip )"
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(188, 129)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(48, 20)
        Me.Label91.TabIndex = 1045
        Me.Label91.Text = "( kip )"
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(188, 103)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(48, 20)
        Me.Label90.TabIndex = 1044
        Me.Label90.Text = "( kip )"
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(188, 78)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(48, 20)
        Me.Label89.TabIndex = 1043
        Me.Label89.Text = "( kip )"
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(188, 52)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(48, 20)
        Me.Label88.TabIndex = 1042
        Me.Label88.Text = "( kip )"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(188, 26)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(48, 20)
        Me.Label87.TabIndex = 1041
        Me.Label87.Text = "( kip )"
        '
        'TextBox79
        '
        Me.TextBox79.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "CE", True))
        Me.TextBox79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox79.Location = New System.Drawing.Point(82, 183)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(100, 20)
        Me.TextBox79.TabIndex = 667
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(24, 182)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 19)
        Me.Label75.TabIndex = 661
        Me.Label75.Text = "CE  :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 19)
        Me.Label5.TabIndex = 657
        Me.Label5.Text = "CS  :"
        '
        'C5Label
        '
        Me.C5Label.AutoSize = True
        Me.C5Label.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C5Label.Location = New System.Drawing.Point(24, 156)
        Me.C5Label.Name = "C5Label"
        Me.C5Label.Size = New System.Drawing.Size(39, 19)
        Me.C5Label.TabIndex = 685
        Me.C5Label.Text = "C5  :"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(24, 52)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(39, 19)
        Me.Label43.TabIndex = 657
        Me.Label43.Text = "C1  :"
        '
        'TextBox72
        '
        Me.TextBox72.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "C4", True))
        Me.TextBox72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox72.Location = New System.Drawing.Point(82, 131)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(100, 20)
        Me.TextBox72.TabIndex = 664
        '
        'TextBox78
        '
        Me.TextBox78.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "CS", True))
        Me.TextBox78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox78.Location = New System.Drawing.Point(82, 27)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(100, 20)
        Me.TextBox78.TabIndex = 660
        '
        'TextBox71
        '
        Me.TextBox71.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "C3", True))
        Me.TextBox71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox71.Location = New System.Drawing.Point(82, 105)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(100, 20)
        Me.TextBox71.TabIndex = 663
        '
        'TextBox69
        '
        Me.TextBox69.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "C1", True))
        Me.TextBox69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox69.Location = New System.Drawing.Point(82, 53)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(100, 20)
        Me.TextBox69.TabIndex = 661
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(24, 104)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(39, 19)
        Me.Label68.TabIndex = 659
        Me.Label68.Text = "C3  :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(24, 78)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(39, 19)
        Me.Label66.TabIndex = 658
        Me.Label66.Text = "C2  :"
        '
        'TextBox70
        '
        Me.TextBox70.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "C2", True))
        Me.TextBox70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox70.Location = New System.Drawing.Point(82, 79)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(100, 20)
        Me.TextBox70.TabIndex = 662
        '
        'C5TextBox
        '
        Me.C5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "C5", True))
        Me.C5TextBox.Location = New System.Drawing.Point(82, 157)
        Me.C5TextBox.Name = "C5TextBox"
        Me.C5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.C5TextBox.TabIndex = 665
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(24, 130)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(39, 19)
        Me.Label67.TabIndex = 661
        Me.Label67.Text = "C4  :"
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.LightCoral
        Me.Button14.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Location = New System.Drawing.Point(966, 75)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(84, 23)
        Me.Button14.TabIndex = 1006
        Me.Button14.Text = " Help"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.ComboBox6)
        Me.GroupBox10.Controls.Add(Me.Label79)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(31, 590)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(258, 65)
        Me.GroupBox10.TabIndex = 680
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Step Increment for Plotting Data"
        '
        'ComboBox6
        '
        Me.ComboBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "I", True))
        Me.ComboBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"1", "2", "3"})
        Me.ComboBox6.Location = New System.Drawing.Point(116, 26)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(100, 22)
        Me.ComboBox6.TabIndex = 682
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(24, 26)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(58, 19)
        Me.Label79.TabIndex = 659
        Me.Label79.Text = " dNxc  :"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.ComboBox5)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(31, 509)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(258, 65)
        Me.GroupBox8.TabIndex = 679
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Total Number of Incremental Steps"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(36, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 19)
        Me.Label6.TabIndex = 659
        Me.Label6.Text = "Nxc  :"
        '
        'ComboBox5
        '
        Me.ComboBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "N", True))
        Me.ComboBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"100", "200", "300", "500", "600", "900", "1000", "1500"})
        Me.ComboBox5.Location = New System.Drawing.Point(116, 28)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(100, 22)
        Me.ComboBox5.TabIndex = 681
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox11)
        Me.GroupBox7.Controls.Add(Me.Label74)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(31, 425)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(258, 65)
        Me.GroupBox7.TabIndex = 678
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "User-Defined Maximum Pushover Displacement "
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Xc", True))
        Me.TextBox11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(116, 26)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(100, 20)
        Me.TextBox11.TabIndex = 663
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(36, 25)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(74, 19)
        Me.Label74.TabIndex = 658
        Me.Label74.Text = "Xc  ( in )  :"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.DeadLoadDataGridView)
        Me.GroupBox6.Controls.Add(Me.BindingNavigator1)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(594, 41)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(334, 365)
        Me.GroupBox6.TabIndex = 677
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Concentrated load on capbeam"
        '
        'DeadLoadDataGridView
        '
        Me.DeadLoadDataGridView.AutoGenerateColumns = False
        Me.DeadLoadDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52})
        Me.DeadLoadDataGridView.DataSource = Me.DeadLoadBindingSource
        Me.DeadLoadDataGridView.Location = New System.Drawing.Point(35, 34)
        Me.DeadLoadDataGridView.Name = "DeadLoadDataGridView"
        Me.DeadLoadDataGridView.Size = New System.Drawing.Size(269, 272)
        Me.DeadLoadDataGridView.TabIndex = 676
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn48.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn48.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Visible = False
        Me.DataGridViewTextBoxColumn48.Width = 2
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "Project_Name"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Project_Name"
        Me.DataGridViewTextBoxColumn49.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Visible = False
        Me.DataGridViewTextBoxColumn49.Width = 2
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "Pi"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Magnitude Pi  (kip)"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "Ri"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Location Ri  (in)"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        '
        'DeadLoadBindingSource
        '
        Me.DeadLoadBindingSource.DataMember = "DeadLoad"
        Me.DeadLoadBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator1.BindingSource = Me.DeadLoadBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.ToolStripSeparator3})
    End Sub

End Class

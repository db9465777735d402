Partial Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFlex6CBForm))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label103.Location = New System.Drawing.Point(801, 360)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(37, 20)
        Me.Label103.TabIndex = 1051
        Me.Label103.Text = "( in )"
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(801, 334)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(37, 20)
        Me.Label102.TabIndex = 1050
        Me.Label102.Text = "( in )"
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(801, 308)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(37, 20)
        Me.Label57.TabIndex = 1049
        Me.Label57.Text = "( in )"
        Me.EsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Es", True))
        Me.EsTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EsTextBox.Location = New System.Drawing.Point(695, 698)
        Me.EsTextBox.Name = "EsTextBox"
        Me.EsTextBox.Size = New System.Drawing.Size(100, 20)
        Me.EsTextBox.TabIndex = 55
        '
        'TemplateBindingSource
        '
        Me.TemplateBindingSource.DataMember = "Template"
        Me.TemplateBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'AccessDatabase1DataSet
        '
        Me.AccessDatabase1DataSet.DataSetName = "AccessDatabase1DataSet"
        Me.AccessDatabase1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'XsTextBox
        '
        Me.XsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Xs", True))
        Me.XsTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XsTextBox.Location = New System.Drawing.Point(695, 672)
        Me.XsTextBox.Name = "XsTextBox"
        Me.XsTextBox.Size = New System.Drawing.Size(100, 20)
        Me.XsTextBox.TabIndex = 54
        '
        'EsLabel
        '
        Me.EsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EsLabel.Location = New System.Drawing.Point(648, 698)
        Me.EsLabel.Name = "EsLabel"
        Me.EsLabel.Size = New System.Drawing.Size(32, 20)
        Me.EsLabel.TabIndex = 1015
        Me.EsLabel.Text = "Es"
        Me.EsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XsLabel
        '
        Me.XsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XsLabel.Location = New System.Drawing.Point(648, 672)
        Me.XsLabel.Name = "XsLabel"
        Me.XsLabel.Size = New System.Drawing.Size(32, 20)
        Me.XsLabel.TabIndex = 1014
        Me.XsLabel.Text = "Xs"
        Me.XsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightCoral
        Me.Button4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(711, 58)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 23)
        Me.Button4.TabIndex = 1008
        Me.Button4.Text = " Help"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'S7Label
        '
        Me.S7Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S7Label.Location = New System.Drawing.Point(648, 620)
        Me.S7Label.Name = "S7Label"
        Me.S7Label.Size = New System.Drawing.Size(32, 20)
        Me.S7Label.TabIndex = 65
        Me.S7Label.Text = "S7 :"
        Me.S7Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'S6Label
        '
        Me.S6Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S6Label.Location = New System.Drawing.Point(648, 594)
        Me.S6Label.Name = "S6Label"
        Me.S6Label.Size = New System.Drawing.Size(32, 20)
        Me.S6Label.TabIndex = 64
        Me.S6Label.Text = "S6 :"
        Me.S6Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L6Label
        '
        Me.L6Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L6Label.Location = New System.Drawing.Point(648, 438)
        Me.L6Label.Name = "L6Label"
        Me.L6Label.Size = New System.Drawing.Size(32, 20)
        Me.L6Label.TabIndex = 63
        Me.L6Label.Text = "L6 :"
        Me.L6Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L5Label
        '
        Me.L5Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L5Label.Location = New System.Drawing.Point(648, 412)
        Me.L5Label.Name = "L5Label"
        Me.L5Label.Size = New System.Drawing.Size(32, 20)
        Me.L5Label.TabIndex = 62
        Me.L5Label.Text = "L5 :"
        Me.L5Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'S7TextBox
        '
        Me.S7TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "S7", True))
        Me.S7TextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S7TextBox.Location = New System.Drawing.Point(695, 620)
        Me.S7TextBox.Name = "S7TextBox"
        Me.S7TextBox.Size = New System.Drawing.Size(100, 20)
        Me.S7TextBox.TabIndex = 50
        '
        'S6TextBox
        '
        Me.S6TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "S6", True))
        Me.S6TextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S6TextBox.Location = New System.Drawing.Point(695, 594)
        Me.S6TextBox.Name = "S6TextBox"
        Me.S6TextBox.Size = New System.Drawing.Size(100, 20)
        Me.S6TextBox.TabIndex = 49
        '
        'L6TextBox
        '
        Me.L6TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "L6", True))
        Me.L6TextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L6TextBox.Location = New System.Drawing.Point(695, 438)
        Me.L6TextBox.Name = "L6TextBox"
        Me.L6TextBox.Size = New System.Drawing.Size(100, 20)
        Me.L6TextBox.TabIndex = 43
        '
        'L5TextBox
        '
        Me.L5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "L5", True))
        Me.L5TextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L5TextBox.Location = New System.Drawing.Point(695, 412)
        Me.L5TextBox.Name = "L5TextBox"
        Me.L5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.L5TextBox.TabIndex = 42
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(648, 646)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 20)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "D :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(648, 308)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "L1 :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(648, 568)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 20)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "S5 :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "L1", True))
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(695, 308)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 38
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(648, 542)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 20)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "S4 :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "L2", True))
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(695, 334)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 39
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(648, 516)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 20)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "S3 :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "L3", True))
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(695, 360)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 40
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(648, 490)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 20)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "S2 :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "L4", True))
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(695, 386)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 41
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(648, 464)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 20)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "S1 :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "S1", True))
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(695, 464)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 44
        '
        'TextBox6
        '
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "S2", True))
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(695, 490)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 45
        '
        'TextBox7
        '
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "S3", True))
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(695, 516)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 20)
        Me.TextBox7.TabIndex = 46
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(648, 386)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 20)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "L4 :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "S4", True))
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(695, 542)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 47
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(648, 360)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 20)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "L3 :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "S5", True))
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(695, 568)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 20)
        Me.TextBox9.TabIndex = 48
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(648, 334)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 20)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "L2 :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "D", True))
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(695, 646)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(100, 20)
        Me.TextBox10.TabIndex = 53
        '
        'V1TextBox
        '
        Me.V1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "V1", True))
        Me.V1TextBox.Location = New System.Drawing.Point(83, 777)
        Me.V1TextBox.Name = "V1TextBox"
        Me.V1TextBox.ReadOnly = True
        Me.V1TextBox.Size = New System.Drawing.Size(10, 20)
        Me.V1TextBox.TabIndex = 29
        '
        'TemplateDataGridView
        '
        Me.TemplateDataGridView.AllowUserToAddRows = False
        Me.TemplateDataGridView.AutoGenerateColumns = False
        Me.TemplateDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn192, Me.DataGridViewTextBoxColumn193, Me.DataGridViewTextBoxColumn194, Me.DataGridViewTextBoxColumn195, Me.DataGridViewTextBoxColumn196, Me.DataGridViewTextBoxColumn197, Me.DataGridViewTextBoxColumn198, Me.DataGridViewTextBoxColumn199, Me.DataGridViewTextBoxColumn200, Me.DataGridViewTextBoxColumn201, Me.DataGridViewTextBoxColumn202, Me.DataGridViewTextBoxColumn203, Me.DataGridViewTextBoxColumn204, Me.DataGridViewTextBoxColumn205, Me.DataGridViewTextBoxColumn206, Me.DataGridViewTextBoxColumn207, Me.DataGridViewTextBoxColumn208, Me.DataGridViewTextBoxColumn209, Me.DataGridViewTextBoxColumn210, Me.DataGridViewTextBoxColumn211, Me.DataGridViewTextBoxColumn212, Me.DataGridViewTextBoxColumn213, Me.DataGridViewTextBoxColumn214, Me.DataGridViewTextBoxColumn215, Me.DataGridViewTextBoxColumn216, Me.DataGridViewTextBoxColumn217, Me.DataGridViewTextBoxColumn218, Me.DataGridViewTextBoxColumn219, Me.DataGridViewTextBoxColumn220, Me.DataGridViewTextBoxColumn221, Me.DataGridViewTextBoxColumn222, Me.DataGridViewTextBoxColumn223, Me.DataGridViewTextBoxColumn224, Me.DataGridViewTextBoxColumn225, Me.DataGridViewTextBoxColumn226, Me.DataGridViewTextBoxColumn227, Me.DataGridViewTextBoxColumn228, Me.DataGridViewTextBoxColumn229, Me.DataGridViewTextBoxColumn230, Me.DataGridViewTextBoxColumn231, Me.DataGridViewTextBoxColumn232, Me.DataGridViewTextBoxColumn233, Me.DataGridViewTextBoxColumn234, Me.DataGridViewTextBoxColumn235, Me.DataGridViewTextBoxColumn236, Me.DataGridViewTextBoxColumn237, Me.DataGridViewTextBoxColumn238, Me.DataGridViewTextBoxColumn239, Me.DataGridViewTextBoxColumn240, Me.DataGridViewTextBoxColumn241, Me.DataGridViewTextBoxColumn242, Me.DataGridViewTextBoxColumn243, Me.DataGridViewTextBoxColumn244, Me.DataGridViewTextBoxColumn245})
        Me.TemplateDataGridView.DataSource = Me.TemplateBindingSource
        Me.TemplateDataGridView.Location = New System.Drawing.Point(35, 772)
        Me.TemplateDataGridView.Name = "TemplateDataGridView"
        Me.TemplateDataGridView.Size = New System.Drawing.Size(42, 25)
        Me.TemplateDataGridView.TabIndex = 28
        '
        'DataGridViewTextBoxColumn192
        '
        Me.DataGridViewTextBoxColumn192.DataPropertyName = "Template_ID"
        Me.DataGridViewTextBoxColumn192.HeaderText = "Template_ID"
        Me.DataGridViewTextBoxColumn192.Name = "DataGridViewTextBoxColumn192"
        '
        'DataGridViewTextBoxColumn193
        '
        Me.DataGridViewTextBoxColumn193.DataPropertyName = "Project_Name"
        Me.DataGridViewTextBoxColumn193.HeaderText = "Project_Name"
        Me.DataGridViewTextBoxColumn193.Name = "DataGridViewTextBoxColumn193"
        '
        'DataGridViewTextBoxColumn194
        '
        Me.DataGridViewTextBoxColumn194.DataPropertyName = "Template_Type"
        Me.DataGridViewTextBoxColumn194.HeaderText = "Template_Type"
        Me.DataGridViewTextBoxColumn194.Name = "DataGridViewTextBoxColumn194"
        '
        'DataGridViewTextBoxColumn195
        '
        Me.DataGridViewTextBoxColumn195.DataPropertyName = "Model"
        Me.DataGridViewTextBoxColumn195.HeaderText = "Model"
        Me.DataGridViewTextBoxColumn195.Name = "DataGridViewTextBoxColumn195"
        '
        'DataGridViewTextBoxColumn196
        '
        Me.DataGridViewTextBoxColumn196.DataPropertyName = "Title"
        Me.DataGridViewTextBoxColumn196.HeaderText = "Title"
        Me.DataGridViewTextBoxColumn196.Name = "DataGridViewTextBoxColumn196"
        '
        'DataGridViewTextBoxColumn197
        '
        Me.DataGridViewTextBoxColumn197.DataPropertyName = "L1"
        Me.DataGridViewTextBoxColumn197.HeaderText = "L1"
        Me.DataGridViewTextBoxColumn197.Name = "DataGridViewTextBoxColumn197"
        '
        'DataGridViewTextBoxColumn198
        '
        Me.DataGridViewTextBoxColumn198.DataPropertyName = "L2"
        Me.DataGridViewTextBoxColumn198.HeaderText = "L2"
        Me.DataGridViewTextBoxColumn198.Name = "DataGridViewTextBoxColumn198"
        '
        'DataGridViewTextBoxColumn199
        '
        Me.DataGridViewTextBoxColumn199.DataPropertyName = "L3"
        Me.DataGridViewTextBoxColumn199.HeaderText = "L3"
        Me.DataGridViewTextBoxColumn199.Name = "DataGridViewTextBoxColumn199"
        '
        'DataGridViewTextBoxColumn200
        '
        Me.DataGridViewTextBoxColumn200.DataPropertyName = "L4"
        Me.DataGridViewTextBoxColumn200.HeaderText = "L4"
        Me.DataGridViewTextBoxColumn200.Name = "DataGridViewTextBoxColumn200"
        '
        'DataGridViewTextBoxColumn201
        '
        Me.DataGridViewTextBoxColumn201.DataPropertyName = "L5"
        Me.DataGridViewTextBoxColumn201.HeaderText = "L5"
        Me.DataGridViewTextBoxColumn201.Name = "DataGridViewTextBoxColumn201"
        '
        'DataGridViewTextBoxColumn202
        '
        Me.DataGridViewTextBoxColumn202.DataPropertyName = "L6"
        Me.DataGridViewTextBoxColumn202.HeaderText = "L6"
        Me.DataGridViewTextBoxColumn202.Name = "DataGridViewTextBoxColumn202"
        '
        'DataGridViewTextBoxColumn203
        '
        Me.DataGridViewTextBoxColumn203.DataPropertyName = "Xs"
        Me.DataGridViewTextBoxColumn203.HeaderText = "Xs"
        Me.DataGridViewTextBoxColumn203.Name = "DataGridViewTextBoxColumn203"
        '
        'DataGridViewTextBoxColumn204
        '
        Me.DataGridViewTextBoxColumn204.DataPropertyName = "Es"
        Me.DataGridViewTextBoxColumn204.HeaderText = "Es"
        Me.DataGridViewTextBoxColumn204.Name = "DataGridViewTextBoxColumn204"
        '
        'DataGridViewTextBoxColumn205
        '
        Me.DataGridViewTextBoxColumn205.DataPropertyName = "S1"
        Me.DataGridViewTextBoxColumn205.HeaderText = "S1"
        Me.DataGridViewTextBoxColumn205.Name = "DataGridViewTextBoxColumn205"
        '
        'DataGridViewTextBoxColumn206
        '
        Me.DataGridViewTextBoxColumn206.DataPropertyName = "S2"
        Me.DataGridViewTextBoxColumn206.HeaderText = "S2"
        Me.DataGridViewTextBoxColumn206.Name = "DataGridViewTextBoxColumn206"
        '
        'DataGridViewTextBoxColumn207
        '
        Me.DataGridViewTextBoxColumn207.DataPropertyName = "S3"
        Me.DataGridViewTextBoxColumn207.HeaderText = "S3"
        Me.DataGridViewTextBoxColumn207.Name = "DataGridViewTextBoxColumn207"
        '
        'DataGridViewTextBoxColumn208
        '
        Me.DataGridViewTextBoxColumn208.DataPropertyName = "S4"
        Me.DataGridViewTextBoxColumn208.HeaderText = "S4"
        Me.DataGridViewTextBoxColumn208.Name = "DataGridViewTextBoxColumn208"
        '
        'DataGridViewTextBoxColumn209
        '
        Me.DataGridViewTextBoxColumn209.DataPropertyName = "S5"
        Me.DataGridViewTextBoxColumn209.HeaderText = "S5"
        Me.DataGridViewTextBoxColumn209.Name = "DataGridViewTextBoxColumn209"
        '
        'DataGridViewTextBoxColumn210
        '
        Me.DataGridViewTextBoxColumn210.DataPropertyName = "S6"
        Me.DataGridViewTextBoxColumn210.HeaderText = "S6"
        Me.DataGridViewTextBoxColumn210.Name = "DataGridViewTextBoxColumn210"
        '
        'DataGridViewTextBoxColumn211
        '
        Me.DataGridViewTextBoxColumn211.DataPropertyName = "S7"
        Me.DataGridViewTextBoxColumn211.HeaderText = "S7"
        Me.DataGridViewTextBoxColumn211.Name = "DataGridViewTextBoxColumn211"
        '
        'DataGridViewTextBoxColumn212
        '
        Me.DataGridViewTextBoxColumn212.DataPropertyName = "D"
        Me.DataGridViewTextBoxColumn212.HeaderText = "D"
        Me.DataGridViewTextBoxColumn212.Name = "DataGridViewTextBoxColumn212"
        '
        'DataGridViewTextBoxColumn213
        '
        Me.DataGridViewTextBoxColumn213.DataPropertyName = "CS"
        Me.DataGridViewTextBoxColumn213.HeaderText = "CS"
        Me.DataGridViewTextBoxColumn213.Name = "DataGridViewTextBoxColumn213"
        '
        'DataGridViewTextBoxColumn214
        '
        Me.DataGridViewTextBoxColumn214.DataPropertyName = "C1"
        Me.DataGridViewTextBoxColumn214.HeaderText = "C1"
        Me.DataGridViewTextBoxColumn214.Name = "DataGridViewTextBoxColumn214"
        '
        'DataGridViewTextBoxColumn215
        '
        Me.DataGridViewTextBoxColumn215.DataPropertyName = "C2"
        Me.DataGridViewTextBoxColumn215.HeaderText = "C2"
        Me.DataGridViewTextBoxColumn215.Name = "DataGridViewTextBoxColumn215"
        '
        'DataGridViewTextBoxColumn216
        '
        Me.DataGridViewTextBoxColumn216.DataPropertyName = "C3"
        Me.DataGridViewTextBoxColumn216.HeaderText = "C3"
        Me.DataGridViewTextBoxColumn216.Name = "DataGridViewTextBoxColumn216"
        '
        'DataGridViewTextBoxColumn217
        '
        Me.DataGridViewTextBoxColumn217.DataPropertyName = "C4"
        Me.DataGridViewTextBoxColumn217.HeaderText = "C4"
        Me.DataGridViewTextBoxColumn217.Name = "DataGridViewTextBoxColumn217"
        '
        'DataGridViewTextBoxColumn218
        '
        Me.DataGridViewTextBoxColumn218.DataPropertyName = "C5"
        Me.DataGridViewTextBoxColumn218.HeaderText = "C5"
        Me.DataGridViewTextBoxColumn218.Name = "DataGridViewTextBoxColumn218"
        '
        'DataGridViewTextBoxColumn219
        '
        Me.DataGridViewTextBoxColumn219.DataPropertyName = "C6"
        Me.DataGridViewTextBoxColumn219.HeaderText = "C6"
        Me.DataGridViewTextBoxColumn219.Name = "DataGridViewTextBoxColumn219"
        '
        'DataGridViewTextBoxColumn220
        '
        Me.DataGridViewTextBoxColumn220.DataPropertyName = "CE"
        Me.DataGridViewTextBoxColumn220.HeaderText = "CE"
        Me.DataGridViewTextBoxColumn220.Name = "DataGridViewTextBoxColumn220"
        '
        'DataGridViewTextBoxColumn221
        '
        Me.DataGridViewTextBoxColumn221.DataPropertyName = "W1"
        Me.DataGridViewTextBoxColumn221.HeaderText = "W1"
        Me.DataGridViewTextBoxColumn221.Name = "DataGridViewTextBoxColumn221"
        '
        'DataGridViewTextBoxColumn222
        '
        Me.DataGridViewTextBoxColumn222.DataPropertyName = "W2"
        Me.DataGridViewTextBoxColumn222.HeaderText = "W2"
        Me.DataGridViewTextBoxColumn222.Name = "DataGridViewTextBoxColumn222"
        '
        'DataGridViewTextBoxColumn223
        '
        Me.DataGridViewTextBoxColumn223.DataPropertyName = "W3"
        Me.DataGridViewTextBoxColumn223.HeaderText = "W3"
        Me.DataGridViewTextBoxColumn223.Name = "DataGridViewTextBoxColumn223"
        '
        'DataGridViewTextBoxColumn224
        '
        Me.DataGridViewTextBoxColumn224.DataPropertyName = "W4"
        Me.DataGridViewTextBoxColumn224.HeaderText = "W4"
        Me.DataGridViewTextBoxColumn224.Name = "DataGridViewTextBoxColumn224"
        '
        'DataGridViewTextBoxColumn225
        '
        Me.DataGridViewTextBoxColumn225.DataPropertyName = "W5"
        Me.DataGridViewTextBoxColumn225.HeaderText = "W5"
        Me.DataGridViewTextBoxColumn225.Name = "DataGridViewTextBoxColumn225"
        '
        'DataGridViewTextBoxColumn226
        '
        Me.DataGridViewTextBoxColumn226.DataPropertyName = "W6"
        Me.DataGridViewTextBoxColumn226.HeaderText = "W6"
        Me.DataGridViewTextBoxColumn226.Name = "DataGridViewTextBoxColumn226"
        '
        'DataGridViewTextBoxColumn227
        '
        Me.DataGridViewTextBoxColumn227.DataPropertyName = "W7"
        Me.DataGridViewTextBoxColumn227.HeaderText = "W7"
        Me.DataGridViewTextBoxColumn227.Name = "DataGridViewTextBoxColumn227"
        '
        'DataGridViewTextBoxColumn228
        '
        Me.DataGridViewTextBoxColumn228.DataPropertyName = "Xc"
        Me.DataGridViewTextBoxColumn228.HeaderText = "Xc"
        Me.DataGridViewTextBoxColumn228.Name = "DataGridViewTextBoxColumn228"
        '
        'DataGridViewTextBoxColumn229
        '
        Me.DataGridViewTextBoxColumn229.DataPropertyName = "N"
        Me.DataGridViewTextBoxColumn229.HeaderText = "N"
        Me.DataGridViewTextBoxColumn229.Name = "DataGridViewTextBoxColumn229"
        '
        'DataGridViewTextBoxColumn230
        '
        Me.DataGridViewTextBoxColumn230.DataPropertyName = "I"
        Me.DataGridViewTextBoxColumn230.HeaderText = "I"
        Me.DataGridViewTextBoxColumn230.Name = "DataGridViewTextBoxColumn230"
        '
        'DataGridViewTextBoxColumn231
        '
        Me.DataGridViewTextBoxColumn231.DataPropertyName = "E"
        Me.DataGridViewTextBoxColumn231.HeaderText = "E"
        Me.DataGridViewTextBoxColumn231.Name = "DataGridViewTextBoxColumn231"
        '
        'DataGridViewTextBoxColumn232
        '
        Me.DataGridViewTextBoxColumn232.DataPropertyName = "G"
        Me.DataGridViewTextBoxColumn232.HeaderText = "G"
        Me.DataGridViewTextBoxColumn232.Name = "DataGridViewTextBoxColumn232"
        '
        'DataGridViewTextBoxColumn233
        '
        Me.DataGridViewTextBoxColumn233.DataPropertyName = "Izz"
        Me.DataGridViewTextBoxColumn233.HeaderText = "Izz"
        Me.DataGridViewTextBoxColumn233.Name = "DataGridViewTextBoxColumn233"
        '
        'DataGridViewTextBoxColumn234
        '
        Me.DataGridViewTextBoxColumn234.DataPropertyName = "Iyy"
        Me.DataGridViewTextBoxColumn234.HeaderText = "Iyy"
        Me.DataGridViewTextBoxColumn234.Name = "DataGridViewTextBoxColumn234"
        '
        'DataGridViewTextBoxColumn235
        '
        Me.DataGridViewTextBoxColumn235.DataPropertyName = "A"
        Me.DataGridViewTextBoxColumn235.HeaderText = "A"
        Me.DataGridViewTextBoxColumn235.Name = "DataGridViewTextBoxColumn235"
        '
        'DataGridViewTextBoxColumn236
        '
        Me.DataGridViewTextBoxColumn236.DataPropertyName = "V1"
        Me.DataGridViewTextBoxColumn236.HeaderText = "V1"
        Me.DataGridViewTextBoxColumn236.Name = "DataGridViewTextBoxColumn236"
        '
        'DataGridViewTextBoxColumn237
        '
        Me.DataGridViewTextBoxColumn237.DataPropertyName = "V2"
        Me.DataGridViewTextBoxColumn237.HeaderText = "V2"
        Me.DataGridViewTextBoxColumn237.Name = "DataGridViewTextBoxColumn237"
        '
        'DataGridViewTextBoxColumn238
        '
        Me.DataGridViewTextBoxColumn238.DataPropertyName = "V3"
        Me.DataGridViewTextBoxColumn238.HeaderText = "V3"
        Me.DataGridViewTextBoxColumn238.Name = "DataGridViewTextBoxColumn238"
        '
        'DataGridViewTextBoxColumn239
        '
        Me.DataGridViewTextBoxColumn239.DataPropertyName = "V4"
        Me.DataGridViewTextBoxColumn239.HeaderText = "V4"
        Me.DataGridViewTextBoxColumn239.Name = "DataGridViewTextBoxColumn239"
        '
        'DataGridViewTextBoxColumn240
        '
        Me.DataGridViewTextBoxColumn240.DataPropertyName = "V5"
        Me.DataGridViewTextBoxColumn240.HeaderText = "V5"
        Me.DataGridViewTextBoxColumn240.Name = "DataGridViewTextBoxColumn240"
        '
        'DataGridViewTextBoxColumn241
        '
        Me.DataGridViewTextBoxColumn241.DataPropertyName = "V6"
        Me.DataGridViewTextBoxColumn241.HeaderText = "V6"
        Me.DataGridViewTextBoxColumn241.Name = "DataGridViewTextBoxColumn241"
        '
        'DataGridViewTextBoxColumn242
        '
        Me.DataGridViewTextBoxColumn242.DataPropertyName = "V7"
        Me.DataGridViewTextBoxColumn242.HeaderText = "V7"
        Me.DataGridViewTextBoxColumn242.Name = "DataGridViewTextBoxColumn242"
        '
        'DataGridViewTextBoxColumn243
        '
        Me.DataGridViewTextBoxColumn243.DataPropertyName = "V8"
        Me.DataGridViewTextBoxColumn243.HeaderText = "V8"
        Me.DataGridViewTextBoxColumn243.Name = "DataGridViewTextBoxColumn243"
        '
        'DataGridViewTextBoxColumn244
        '
        Me.DataGridViewTextBoxColumn244.DataPropertyName = "V9"
        Me.DataGridViewTextBoxColumn244.HeaderText = "V9"
        Me.DataGridViewTextBoxColumn244.Name = "DataGridViewTextBoxColumn244"
        '
        'DataGridViewTextBoxColumn245
        '
        Me.DataGridViewTextBoxColumn245.DataPropertyName = "V10"
        Me.DataGridViewTextBoxColumn245.HeaderText = "V10"
        Me.DataGridViewTextBoxColumn245.Name = "DataGridViewTextBoxColumn245"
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
        Me.GroupBox9.Size = New System.Drawing.Size(645, 262)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Define the structural model to be analyzed :"
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(225, 148)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(377, 20)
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
        Me.Label76.Text = "(  Example :  Six-Column Bent with AASHTO Girders. )"
        '
        'ModelRichTextBox
        '
        Me.ModelRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Model", True))
        Me.ModelRichTextBox.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModelRichTextBox.Location = New System.Drawing.Point(29, 60)
        Me.ModelRichTextBox.MaxLength = 80
        Me.ModelRichTextBox.Name = "ModelRichTextBox"
        Me.ModelRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.ModelRichTextBox.Size = New System.Drawing.Size(592, 59)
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
        Me.TitleRichTextBox.Size = New System.Drawing.Size(592, 59)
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
        Me.Button1.Location = New System.Drawing.Point(711, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 22)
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
        Me.Panel1.Size = New System.Drawing.Size(582, 415)
        Me.Panel1.TabIndex = 20
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.AutoScrollMinSize = New System.Drawing.Size(1, 1)
        Me.TabPage5.BackColor = System.Drawing.Color.Linen
        Me.TabPage5.Controls.Add(Me.Button20)
        Me.TabPage5.Controls.Add(Me.InelasticDataGridView1)
        Me.TabPage5.Controls.Add(Me.Button16)
        Me.TabPage5.Controls.Add(Me.Button14)
        Me.TabPage5.Controls.Add(Me.Button15)
        Me.TabPage5.Controls.Add(Me.BindingNavigator3)
        Me.TabPage5.Controls.Add(Me.Panel7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1268, 909)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "   Foundation Springs   "
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.LightCoral
        Me.Button20.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button20.ForeColor = System.Drawing.Color.Black
        Me.Button20.Location = New System.Drawing.Point(821, 77)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(60, 23)
        Me.Button20.TabIndex = 1009
        Me.Button20.Text = " Help"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'InelasticDataGridView1
        '
        Me.InelasticDataGridView1.AllowUserToAddRows = False
        Me.InelasticDataGridView1.AutoGenerateColumns = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.InelasticDataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.InelasticDataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn124, Me.DataGridViewTextBoxColumn125, Me.DataGridViewTextBoxColumn126, Me.DataGridViewTextBoxColumn127, Me.DataGridViewTextBoxColumn128, Me.DataGridViewTextBoxColumn129, Me.DataGridViewTextBoxColumn130, Me.DataGridViewTextBoxColumn131, Me.DataGridViewTextBoxColumn132, Me.DataGridViewTextBoxColumn133, Me.DataGridViewTextBoxColumn134, Me.DataGridViewTextBoxColumn135, Me.DataGridViewTextBoxColumn136, Me.DataGridViewTextBoxColumn137, Me.DataGridViewTextBoxColumn138, Me.DataGridViewTextBoxColumn139, Me.DataGridViewTextBoxColumn140, Me.DataGridViewTextBoxColumn141, Me.DataGridViewTextBoxColumn142, Me.DataGridViewTextBoxColumn143, Me.DataGridViewTextBoxColumn144, Me.DataGridViewTextBoxColumn145, Me.DataGridViewTextBoxColumn146, Me.DataGridViewTextBoxColumn147, Me.DataGridViewTextBoxColumn148, Me.DataGridViewTextBoxColumn149, Me.DataGridViewTextBoxColumn150, Me.DataGridViewTextBoxColumn151, Me.DataGridViewTextBoxColumn152, Me.DataGridViewTextBoxColumn153, Me.DataGridViewTextBoxColumn154, Me.DataGridViewTextBoxColumn155, Me.DataGridViewTextBoxColumn156, Me.DataGridViewTextBoxColumn157, Me.DataGridViewTextBoxColumn158, Me.DataGridViewTextBoxColumn159, Me.DataGridViewTextBoxColumn160, Me.DataGridViewTextBoxColumn161, Me.DataGridViewTextBoxColumn162, Me.DataGridViewTextBoxColumn163, Me.DataGridViewTextBoxColumn164, Me.DataGridViewTextBoxColumn165, Me.DataGridViewTextBoxColumn166, Me.DataGridViewTextBoxColumn167, Me.DataGridViewTextBoxColumn168, Me.DataGridViewTextBoxColumn169, Me.DataGridViewTextBoxColumn170, Me.DataGridViewTextBoxColumn171, Me.DataGridViewTextBoxColumn172, Me.DataGridViewTextBoxColumn173, Me.DataGridViewTextBoxColumn174, Me.DataGridViewTextBoxColumn175, Me.DataGridViewTextBoxColumn176, Me.DataGridViewTextBoxColumn177, Me.DataGridViewTextBoxColumn178, Me.DataGridViewTextBoxColumn179, Me.DataGridViewTextBoxColumn180, Me.DataGridViewTextBoxColumn181, Me.DataGridViewTextBoxColumn182, Me.DataGridViewTextBoxColumn183, Me.DataGridViewTextBoxColumn184, Me.DataGridViewTextBoxColumn185, Me.DataGridViewTextBoxColumn186, Me.DataGridViewTextBoxColumn187, Me.DataGridViewTextBoxColumn188, Me.DataGridViewTextBoxColumn189, Me.DataGridViewTextBoxColumn190, Me.DataGridViewTextBoxColumn191, Me.DataGridViewTextBoxColumn246, Me.DataGridViewTextBoxColumn247, Me.DataGridViewTextBoxColumn248, Me.DataGridViewTextBoxColumn249, Me.DataGridViewTextBoxColumn250, Me.DataGridViewTextBoxColumn251, Me.DataGridViewTextBoxColumn252, Me.DataGridViewTextBoxColumn253, Me.DataGridViewTextBoxColumn268, Me.DataGridViewTextBoxColumn269, Me.DataGridViewTextBoxColumn270, Me.DataGridViewTextBoxColumn271, Me.DataGridViewTextBoxColumn272, Me.DataGridViewTextBoxColumn273, Me.DataGridViewTextBoxColumn288, Me.DataGridViewTextBoxColumn289, Me.DataGridViewTextBoxColumn290, Me.DataGridViewTextBoxColumn291, Me.DataGridViewTextBoxColumn292, Me.DataGridViewTextBoxColumn293, Me.DataGridViewTextBoxColumn294, Me.DataGridViewTextBoxColumn295, Me.DataGridViewTextBoxColumn296, Me.DataGridViewTextBoxColumn297, Me.DataGridViewTextBoxColumn298, Me.DataGridViewTextBoxColumn299, Me.DataGridViewTextBoxColumn300, Me.DataGridViewTextBoxColumn301})
        Me.InelasticDataGridView1.DataSource = Me.InelasticBindingSource
        Me.InelasticDataGridView1.Location = New System.Drawing.Point(587, 119)
        Me.InelasticDataGridView1.Name = "InelasticDataGridView1"
        Me.InelasticDataGridView1.Size = New System.Drawing.Size(447, 273)
        Me.InelasticDataGridView1.TabIndex = 1004
        '
        'InelasticBindingSource
        '
        Me.InelasticBindingSource.DataMember = "Inelastic"
        Me.InelasticBindingSource.DataSource = Me.AccessDatabase1DataSet
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button16.Location = New System.Drawing.Point(974, 78)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(60, 22)
        Me.Button16.TabIndex = 702
        Me.Button16.Text = "Next"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button14.Location = New System.Drawing.Point(587, 78)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(190, 22)
        Me.Button14.TabIndex = 701
        Me.Button14.Text = "Copy Data to Column 2, 3, 4, 5 and 6"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button15.Location = New System.Drawing.Point(896, 78)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(60, 22)
        Me.Button15.TabIndex = 700
        Me.Button15.Text = "Previous"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'BindingNavigator3
        '
        Me.BindingNavigator3.AddNewItem = Nothing
        Me.BindingNavigator3.BindingSource = Me.InelasticBindingSource
        Me.BindingNavigator3.CountItem = Me.ToolStripLabel1
        Me.BindingNavigator3.DeleteItem = Nothing
        Me.BindingNavigator3.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripSeparator4, Me.ToolStripTextBox1, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator6, Me.ToolStripLabel2, Me.ToolStripSeparator9})
        Me.BindingNavigator3.Location = New System.Drawing.Point(587, 395)
        Me.BindingNavigator3.MoveFirstItem = Me.ToolStripButton3
        Me.BindingNavigator3.MoveLastItem = Me.ToolStripButton6
        Me.BindingNavigator3.MoveNextItem = Me.ToolStripButton5
        Me.BindingNavigator3.MovePreviousItem = Me.ToolStripButton4
        Me.BindingNavigator3.Name = "BindingNavigator3"
        Me.BindingNavigator3.PositionItem = Me.ToolStripTextBox1
        Me.BindingNavigator3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.BindingNavigator3.Size = New System.Drawing.Size(451, 25)
        Me.BindingNavigator3.TabIndex = 39
        Me.BindingNavigator3.Text = "BindingNavigator3"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(36, 22)
        Me.ToolStripLabel1.Text = "of {0}"
        Me.ToolStripLabel1.ToolTipText = "Total number of items"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Move first"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Move previous"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.AccessibleName = "Position"
        Me.ToolStripTextBox1.AutoSize = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(50, 21)
        Me.ToolStripTextBox1.Text = "0"
        Me.ToolStripTextBox1.ToolTipText = "Current position"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Move next"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Move last"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(235, 22)
        Me.ToolStripLabel2.Text = "                                                                            "
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(20, 78)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(544, 342)
        Me.Panel7.TabIndex = 38
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.AutoScrollMinSize = New System.Drawing.Size(1, 1)
        Me.TabPage2.BackColor = System.Drawing.Color.Linen
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Button17)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.ComboBox3)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.ComboBox1)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1268, 909)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "          Load          "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label101)
        Me.GroupBox5.Controls.Add(Me.Label100)
        Me.GroupBox5.Controls.Add(Me.Label99)
        Me.GroupBox5.Controls.Add(Me.Label98)
        Me.GroupBox5.Controls.Add(Me.Label97)
        Me.GroupBox5.Controls.Add(Me.Label96)
        Me.GroupBox5.Controls.Add(Me.Label95)
        Me.GroupBox5.Controls.Add(Me.W7TextBox)
        Me.GroupBox5.Controls.Add(Me.W7Label)
        Me.GroupBox5.Controls.Add(Me.W6TextBox)
        Me.GroupBox5.Controls.Add(Me.W6Label)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.TextBox76)
        Me.GroupBox5.Controls.Add(Me.Label73)
        Me.GroupBox5.Controls.Add(Me.TextBox75)
        Me.GroupBox5.Controls.Add(Me.TextBox77)
    End Sub

End Class

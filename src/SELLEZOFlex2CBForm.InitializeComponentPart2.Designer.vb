Partial Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SELLEZOFlex2CBForm))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'XsTextBox
        '
        Me.XsTextBox.Location = New System.Drawing.Point(660, 534)
        Me.XsTextBox.Name = "XsTextBox"
        Me.XsTextBox.Size = New System.Drawing.Size(100, 20)
        Me.XsTextBox.TabIndex = 11
        '
        'EsLabel
        '
        Me.EsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EsLabel.Location = New System.Drawing.Point(605, 559)
        Me.EsLabel.Name = "EsLabel"
        Me.EsLabel.Size = New System.Drawing.Size(32, 20)
        Me.EsLabel.TabIndex = 1031
        Me.EsLabel.Text = "Es :"
        Me.EsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XsLabel
        '
        Me.XsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XsLabel.Location = New System.Drawing.Point(605, 533)
        Me.XsLabel.Name = "XsLabel"
        Me.XsLabel.Size = New System.Drawing.Size(32, 20)
        Me.XsLabel.TabIndex = 1030
        Me.XsLabel.Text = "Xs :"
        Me.XsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightCoral
        Me.Button4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(674, 58)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(86, 23)
        Me.Button4.TabIndex = 1008
        Me.Button4.Text = " Help"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'V1TextBox
        '
        Me.V1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "V1", True))
        Me.V1TextBox.Location = New System.Drawing.Point(83, 725)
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
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(605, 508)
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
        Me.Label128.Size = New System.Drawing.Size(349, 20)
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
        Me.Label76.Text = "(  Example :  Two-Column Bent with AASHTO Girders. )"
        '
        'ModelRichTextBox
        '
        Me.ModelRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "Model", True))
        Me.ModelRichTextBox.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModelRichTextBox.Location = New System.Drawing.Point(29, 60)
        Me.ModelRichTextBox.MaxLength = 80
        Me.ModelRichTextBox.Name = "ModelRichTextBox"
        Me.ModelRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.ModelRichTextBox.Size = New System.Drawing.Size(545, 59)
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
        Me.TitleRichTextBox.Size = New System.Drawing.Size(545, 59)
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
        Me.Panel1.Size = New System.Drawing.Size(535, 415)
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
        Me.Button20.Location = New System.Drawing.Point(749, 77)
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
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.InelasticDataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.InelasticDataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn124, Me.DataGridViewTextBoxColumn125, Me.DataGridViewTextBoxColumn126, Me.DataGridViewTextBoxColumn127, Me.DataGridViewTextBoxColumn128, Me.DataGridViewTextBoxColumn129, Me.DataGridViewTextBoxColumn130, Me.DataGridViewTextBoxColumn131, Me.DataGridViewTextBoxColumn132, Me.DataGridViewTextBoxColumn133, Me.DataGridViewTextBoxColumn134, Me.DataGridViewTextBoxColumn135, Me.DataGridViewTextBoxColumn136, Me.DataGridViewTextBoxColumn137, Me.DataGridViewTextBoxColumn138, Me.DataGridViewTextBoxColumn139, Me.DataGridViewTextBoxColumn140, Me.DataGridViewTextBoxColumn141, Me.DataGridViewTextBoxColumn142, Me.DataGridViewTextBoxColumn143, Me.DataGridViewTextBoxColumn144, Me.DataGridViewTextBoxColumn145, Me.DataGridViewTextBoxColumn146, Me.DataGridViewTextBoxColumn147, Me.DataGridViewTextBoxColumn148, Me.DataGridViewTextBoxColumn149, Me.DataGridViewTextBoxColumn150, Me.DataGridViewTextBoxColumn151, Me.DataGridViewTextBoxColumn152, Me.DataGridViewTextBoxColumn153, Me.DataGridViewTextBoxColumn154, Me.DataGridViewTextBoxColumn155, Me.DataGridViewTextBoxColumn156, Me.DataGridViewTextBoxColumn157, Me.DataGridViewTextBoxColumn158, Me.DataGridViewTextBoxColumn159, Me.DataGridViewTextBoxColumn160, Me.DataGridViewTextBoxColumn161, Me.DataGridViewTextBoxColumn162, Me.DataGridViewTextBoxColumn163, Me.DataGridViewTextBoxColumn164, Me.DataGridViewTextBoxColumn165, Me.DataGridViewTextBoxColumn166, Me.DataGridViewTextBoxColumn167, Me.DataGridViewTextBoxColumn168, Me.DataGridViewTextBoxColumn169, Me.DataGridViewTextBoxColumn170, Me.DataGridViewTextBoxColumn171, Me.DataGridViewTextBoxColumn172, Me.DataGridViewTextBoxColumn173, Me.DataGridViewTextBoxColumn174, Me.DataGridViewTextBoxColumn175, Me.DataGridViewTextBoxColumn176, Me.DataGridViewTextBoxColumn177, Me.DataGridViewTextBoxColumn178, Me.DataGridViewTextBoxColumn179, Me.DataGridViewTextBoxColumn180, Me.DataGridViewTextBoxColumn181, Me.DataGridViewTextBoxColumn182, Me.DataGridViewTextBoxColumn183, Me.DataGridViewTextBoxColumn184, Me.DataGridViewTextBoxColumn185, Me.DataGridViewTextBoxColumn186, Me.DataGridViewTextBoxColumn187, Me.DataGridViewTextBoxColumn188, Me.DataGridViewTextBoxColumn189, Me.DataGridViewTextBoxColumn190, Me.DataGridViewTextBoxColumn191, Me.DataGridViewTextBoxColumn246, Me.DataGridViewTextBoxColumn247, Me.DataGridViewTextBoxColumn248, Me.DataGridViewTextBoxColumn249, Me.DataGridViewTextBoxColumn250, Me.DataGridViewTextBoxColumn251, Me.DataGridViewTextBoxColumn252, Me.DataGridViewTextBoxColumn253, Me.DataGridViewTextBoxColumn268, Me.DataGridViewTextBoxColumn269, Me.DataGridViewTextBoxColumn270, Me.DataGridViewTextBoxColumn271, Me.DataGridViewTextBoxColumn272, Me.DataGridViewTextBoxColumn273, Me.DataGridViewTextBoxColumn288, Me.DataGridViewTextBoxColumn289, Me.DataGridViewTextBoxColumn290, Me.DataGridViewTextBoxColumn291, Me.DataGridViewTextBoxColumn292, Me.DataGridViewTextBoxColumn293, Me.DataGridViewTextBoxColumn294, Me.DataGridViewTextBoxColumn295, Me.DataGridViewTextBoxColumn296, Me.DataGridViewTextBoxColumn297, Me.DataGridViewTextBoxColumn298, Me.DataGridViewTextBoxColumn299, Me.DataGridViewTextBoxColumn300, Me.DataGridViewTextBoxColumn301})
        Me.InelasticDataGridView1.DataSource = Me.InelasticBindingSource
        Me.InelasticDataGridView1.Location = New System.Drawing.Point(517, 119)
        Me.InelasticDataGridView1.Name = "InelasticDataGridView1"
        Me.InelasticDataGridView1.Size = New System.Drawing.Size(448, 273)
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
        Me.Button16.Location = New System.Drawing.Point(905, 78)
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
        Me.Button14.Location = New System.Drawing.Point(517, 78)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(177, 22)
        Me.Button14.TabIndex = 701
        Me.Button14.Text = "Copy Data to Column 2 "
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button15.Location = New System.Drawing.Point(828, 77)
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
        Me.BindingNavigator3.Location = New System.Drawing.Point(515, 395)
        Me.BindingNavigator3.MoveFirstItem = Me.ToolStripButton3
        Me.BindingNavigator3.MoveLastItem = Me.ToolStripButton6
        Me.BindingNavigator3.MoveNextItem = Me.ToolStripButton5
        Me.BindingNavigator3.MovePreviousItem = Me.ToolStripButton4
        Me.BindingNavigator3.Name = "BindingNavigator3"
        Me.BindingNavigator3.PositionItem = Me.ToolStripTextBox1
        Me.BindingNavigator3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.BindingNavigator3.Size = New System.Drawing.Size(454, 25)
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
        Me.ToolStripLabel2.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripLabel2.Text = "                                                                             "
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel7.Location = New System.Drawing.Point(28, 78)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(463, 342)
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
        Me.GroupBox5.Controls.Add(Me.Label97)
        Me.GroupBox5.Controls.Add(Me.Label96)
        Me.GroupBox5.Controls.Add(Me.Label95)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.TextBox75)
        Me.GroupBox5.Controls.Add(Me.Label72)
        Me.GroupBox5.Controls.Add(Me.TextBox74)
        Me.GroupBox5.Controls.Add(Me.TextBox73)
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(605, 436)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(251, 221)
        Me.GroupBox5.TabIndex = 1010
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Distributed load on capbeam"
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(175, 95)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(61, 20)
        Me.Label97.TabIndex = 1046
        Me.Label97.Text = "( kip/in )"
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(175, 69)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(61, 20)
        Me.Label96.TabIndex = 1045
        Me.Label96.Text = "( kip/in )"
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(175, 45)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(61, 20)
        Me.Label95.TabIndex = 1044
        Me.Label95.Text = "( kip/in )"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(22, 46)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(43, 19)
        Me.Label69.TabIndex = 1038
        Me.Label69.Text = "W1  :"
        '
        'TextBox75
        '
        Me.TextBox75.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W3", True))
        Me.TextBox75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox75.Location = New System.Drawing.Point(71, 96)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(100, 20)
        Me.TextBox75.TabIndex = 1043
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(22, 96)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(43, 19)
        Me.Label72.TabIndex = 1040
        Me.Label72.Text = "W3  :"
        '
        'TextBox74
        '
        Me.TextBox74.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W2", True))
        Me.TextBox74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox74.Location = New System.Drawing.Point(71, 70)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(100, 20)
        Me.TextBox74.TabIndex = 1042
        '
        'TextBox73
        '
        Me.TextBox73.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "W1", True))
        Me.TextBox73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox73.Location = New System.Drawing.Point(71, 44)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(100, 20)
        Me.TextBox73.TabIndex = 1041
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(22, 70)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(43, 19)
        Me.Label70.TabIndex = 1039
        Me.Label70.Text = "W2  :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label90)
        Me.GroupBox1.Controls.Add(Me.Label89)
        Me.GroupBox1.Controls.Add(Me.Label88)
        Me.GroupBox1.Controls.Add(Me.Label87)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox79)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.TextBox78)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.TextBox69)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.TextBox70)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(341, 436)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 221)
        Me.GroupBox1.TabIndex = 1009
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Concentrated load over column"
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(166, 121)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(48, 20)
        Me.Label90.TabIndex = 1041
        Me.Label90.Text = "( kip )"
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(166, 96)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(48, 20)
        Me.Label89.TabIndex = 1040
        Me.Label89.Text = "( kip )"
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(166, 70)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(48, 20)
        Me.Label88.TabIndex = 1039
        Me.Label88.Text = "( kip )"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(166, 44)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(48, 20)
        Me.Label87.TabIndex = 1038
        Me.Label87.Text = "( kip )"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 19)
        Me.Label5.TabIndex = 657
        Me.Label5.Text = "CS  :"
        '
        'TextBox79
        '
        Me.TextBox79.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "CE", True))
        Me.TextBox79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox79.Location = New System.Drawing.Point(60, 123)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(100, 20)
        Me.TextBox79.TabIndex = 665
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(14, 70)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(39, 19)
        Me.Label43.TabIndex = 657
        Me.Label43.Text = "C1  :"
        '
        'TextBox78
        '
        Me.TextBox78.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "CS", True))
        Me.TextBox78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox78.Location = New System.Drawing.Point(60, 45)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(100, 20)
        Me.TextBox78.TabIndex = 660
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(14, 122)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 19)
        Me.Label75.TabIndex = 661
        Me.Label75.Text = "CE  :"
        '
        'TextBox69
        '
        Me.TextBox69.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "C1", True))
        Me.TextBox69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox69.Location = New System.Drawing.Point(60, 71)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(100, 20)
        Me.TextBox69.TabIndex = 661
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(14, 96)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(39, 19)
        Me.Label66.TabIndex = 658
        Me.Label66.Text = "C2  :"
        '
        'TextBox70
        '
        Me.TextBox70.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateBindingSource, "C2", True))
        Me.TextBox70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox70.Location = New System.Drawing.Point(60, 97)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(100, 20)
        Me.TextBox70.TabIndex = 662
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.LightCoral
        Me.Button17.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(899, 75)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(77, 23)
        Me.Button17.TabIndex = 1008
        Me.Button17.Text = " Help"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.ComboBox6)
        Me.GroupBox10.Controls.Add(Me.Label79)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(54, 592)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(256, 65)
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
        Me.ComboBox6.Location = New System.Drawing.Point(116, 29)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(100, 22)
        Me.ComboBox6.TabIndex = 682
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(28, 29)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(54, 19)
        Me.Label79.TabIndex = 659
        Me.Label79.Text = "dNxc  :"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.ComboBox5)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(54, 514)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(256, 65)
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
    End Sub

End Class

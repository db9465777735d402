<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog39
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.VCITextBox = New System.Windows.Forms.TextBox()
        Me.VCFTextBox = New System.Windows.Forms.TextBox()
        Me.VSTextBox = New System.Windows.Forms.TextBox()
        Me.CTextBox = New System.Windows.Forms.TextBox()
        Me.ALFATextBox = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ICHOICE3TextBox = New System.Windows.Forms.TextBox()
        Me.LTextBox = New System.Windows.Forms.TextBox()
        Me.InelasticBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AccessDatabase1DataSet = New Instruct.AccessDatabase1DataSet()
        Me.InelasticTableAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter()
        Me.TemplateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TemplateTableAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.TemplateTableAdapter()
        Me.GroupBox1.SuspendLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(175, 362)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(10, 20)
        Me.TextBox15.TabIndex = 694
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Crimson
        Me.Button1.Location = New System.Drawing.Point(147, 29)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(248, 22)
        Me.Button1.TabIndex = 695
        Me.Button1.Text = "Option to Calculate Shear Capacity"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(191, 362)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(10, 20)
        Me.TextBox16.TabIndex = 706
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.LightCoral
        Me.Button16.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(84, 362)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 23)
        Me.Button16.TabIndex = 1200
        Me.Button16.Text = " Help"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(348, 362)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 1221
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(448, 362)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 1223
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'VCITextBox
        '
        Me.VCITextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "VCI", True))
        Me.VCITextBox.Location = New System.Drawing.Point(408, 73)
        Me.VCITextBox.Name = "VCITextBox"
        Me.VCITextBox.Size = New System.Drawing.Size(100, 20)
        Me.VCITextBox.TabIndex = 1006
        '
        'VCFTextBox
        '
        Me.VCFTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "VCF", True))
        Me.VCFTextBox.Location = New System.Drawing.Point(408, 99)
        Me.VCFTextBox.Name = "VCFTextBox"
        Me.VCFTextBox.Size = New System.Drawing.Size(100, 20)
        Me.VCFTextBox.TabIndex = 1007
        '
        'VSTextBox
        '
        Me.VSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "VS", True))
        Me.VSTextBox.Location = New System.Drawing.Point(408, 125)
        Me.VSTextBox.Name = "VSTextBox"
        Me.VSTextBox.Size = New System.Drawing.Size(100, 20)
        Me.VSTextBox.TabIndex = 1008
        '
        'CTextBox
        '
        Me.CTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "C", True))
        Me.CTextBox.Location = New System.Drawing.Point(408, 151)
        Me.CTextBox.Name = "CTextBox"
        Me.CTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CTextBox.TabIndex = 1009
        '
        'ALFATextBox
        '
        Me.ALFATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "ALFA", True))
        Me.ALFATextBox.Location = New System.Drawing.Point(408, 178)
        Me.ALFATextBox.Name = "ALFATextBox"
        Me.ALFATextBox.Size = New System.Drawing.Size(100, 20)
        Me.ALFATextBox.TabIndex = 1010
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label114.Location = New System.Drawing.Point(214, 98)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(18, 20)
        Me.Label114.TabIndex = 1102
        Me.Label114.Text = "m"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(21, 177)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(300, 19)
        Me.Label105.TabIndex = 1108
        Me.Label105.Text = "Angle of Diagonal Compression Strut  (degree) :"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(21, 151)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(374, 19)
        Me.Label103.TabIndex = 1107
        Me.Label103.Text = "Estimated Ultimate Compression Depth to Neutral Axis (in) :"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(21, 125)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(265, 19)
        Me.Label101.TabIndex = 1106
        Me.Label101.Text = "Shear Strength of Transverse Rebar (kip) :"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(21, 72)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(242, 19)
        Me.Label107.TabIndex = 1104
        Me.Label107.Text = "Initial Concrete Shear Capacity  (kip) :"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(21, 99)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(291, 19)
        Me.Label108.TabIndex = 1105
        Me.Label108.Text = "Concrete Shear Capacity when     ≥ 15  (kip) :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(80, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(213, 19)
        Me.Label27.TabIndex = 1109
        Me.Label27.Text = "Considering Shear Failure Mode :"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox1.Location = New System.Drawing.Point(436, 41)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 1104
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label107)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.VCITextBox)
        Me.GroupBox1.Controls.Add(Me.VCFTextBox)
        Me.GroupBox1.Controls.Add(Me.VSTextBox)
        Me.GroupBox1.Controls.Add(Me.CTextBox)
        Me.GroupBox1.Controls.Add(Me.Label114)
        Me.GroupBox1.Controls.Add(Me.ALFATextBox)
        Me.GroupBox1.Controls.Add(Me.Label105)
        Me.GroupBox1.Controls.Add(Me.Label108)
        Me.GroupBox1.Controls.Add(Me.Label103)
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 84)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(533, 243)
        Me.GroupBox1.TabIndex = 1111
        Me.GroupBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(210, 362)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(10, 20)
        Me.TextBox1.TabIndex = 1224
        '
        'ICHOICE3TextBox
        '
        Me.ICHOICE3TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ICHOICE3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InelasticBindingSource, "ICHOICE3", True))
        Me.ICHOICE3TextBox.ForeColor = System.Drawing.SystemColors.Window
        Me.ICHOICE3TextBox.Location = New System.Drawing.Point(12, 412)
        Me.ICHOICE3TextBox.Name = "ICHOICE3TextBox"
        Me.ICHOICE3TextBox.Size = New System.Drawing.Size(16, 13)
        Me.ICHOICE3TextBox.TabIndex = 1225
        '
        'LTextBox
        '
        Me.LTextBox.Location = New System.Drawing.Point(226, 362)
        Me.LTextBox.Name = "LTextBox"
        Me.LTextBox.Size = New System.Drawing.Size(10, 20)
        Me.LTextBox.TabIndex = 1226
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
        'Dialog39
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(589, 437)
        Me.ControlBox = False
        Me.Controls.Add(Me.LTextBox)
        Me.Controls.Add(Me.ICHOICE3TextBox)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog39"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Shear Failure Mode"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AccessDatabase1DataSet As Instruct.AccessDatabase1DataSet
    Friend WithEvents InelasticBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InelasticTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TemplateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TemplateTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.TemplateTableAdapter
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents VCITextBox As System.Windows.Forms.TextBox
    Friend WithEvents VCFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VSTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ALFATextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ICHOICE3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents LTextBox As System.Windows.Forms.TextBox
End Class

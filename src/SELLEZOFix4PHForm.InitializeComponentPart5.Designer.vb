Partial Class SELLEZOFix4PHForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label27.Location = New System.Drawing.Point(655, 229)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 20)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "L3 :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button6.Location = New System.Drawing.Point(710, 549)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 23)
        Me.Button6.TabIndex = 25
        Me.Button6.Text = "Next"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(655, 463)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 20)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "D :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(655, 437)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 20)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "S5 :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox25.Location = New System.Drawing.Point(710, 177)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(100, 20)
        Me.TextBox25.TabIndex = 1
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(655, 411)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 20)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "S4 :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox26.Location = New System.Drawing.Point(710, 203)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(100, 20)
        Me.TextBox26.TabIndex = 2
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(655, 385)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 20)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "S3 :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox27.Location = New System.Drawing.Point(710, 229)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(100, 20)
        Me.TextBox27.TabIndex = 3
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(655, 359)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 20)
        Me.Label32.TabIndex = 20
        Me.Label32.Text = "S2 :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox28.Location = New System.Drawing.Point(710, 255)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(100, 20)
        Me.TextBox28.TabIndex = 4
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(655, 333)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 20)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "S1 :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox29.Location = New System.Drawing.Point(710, 281)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(100, 20)
        Me.TextBox29.TabIndex = 5
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(655, 307)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 20)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "Es :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox30.Location = New System.Drawing.Point(710, 307)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(100, 20)
        Me.TextBox30.TabIndex = 6
        Me.TextBox31.Location = New System.Drawing.Point(710, 333)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(100, 20)
        Me.TextBox31.TabIndex = 7
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(655, 255)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 20)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "L4 :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox32.Location = New System.Drawing.Point(710, 359)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(100, 20)
        Me.TextBox32.TabIndex = 8
        Me.TextBox33.Location = New System.Drawing.Point(710, 385)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(100, 20)
        Me.TextBox33.TabIndex = 9
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(655, 203)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 20)
        Me.Label36.TabIndex = 14
        Me.Label36.Text = "L2 :"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox34.Location = New System.Drawing.Point(710, 411)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(100, 20)
        Me.TextBox34.TabIndex = 10
        Me.TextBox35.Location = New System.Drawing.Point(710, 437)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(100, 20)
        Me.TextBox35.TabIndex = 11
        Me.TextBox36.Location = New System.Drawing.Point(710, 463)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(100, 20)
        Me.TextBox36.TabIndex = 12
        Me.Panel2.BackgroundImage = My.Resources.Resources.Enhancement2a
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(44, 165)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(565, 441)
        Me.Panel2.TabIndex = 0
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
        'SELLEZOFix4PHForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 936)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SELLEZOFix4PHForm"
        Me.Text = "SELLEZOFix4PHForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.TemplateDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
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
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.InelasticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.InelasticDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        CType(Me.Project_InfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoordinatesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CosinesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RestraintsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaterialBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'DataGridViewTextBoxColumn186
        '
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
        'SELLEZOFlex2CBForm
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
        Me.Name = "SELLEZOFlex2CBForm"
        Me.Text = "SELLEZOFlex2CBForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessDatabase1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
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
        Me.ResumeLayout(False)

    End Sub

End Class

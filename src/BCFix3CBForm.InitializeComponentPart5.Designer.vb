Partial Public Class BCFix3CBForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'DataGridViewTextBoxColumn182
        '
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
        'BCFix3CBForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 936)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BCFix3CBForm"
        Me.Text = "BCFix3CBForm"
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

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog28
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
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label_num2 = New System.Windows.Forms.Label
        Me.Label_num1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label_num4 = New System.Windows.Forms.Label
        Me.Label_num3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label_num6 = New System.Windows.Forms.Label
        Me.Label_num5 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(484, 233)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(50, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "The 1st number - "
        '
        'Label_num2
        '
        Me.Label_num2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_num2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label_num2.Location = New System.Drawing.Point(171, 66)
        Me.Label_num2.Name = "Label_num2"
        Me.Label_num2.Size = New System.Drawing.Size(74, 17)
        Me.Label_num2.TabIndex = 33
        Me.Label_num2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_num1
        '
        Me.Label_num1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_num1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label_num1.Location = New System.Drawing.Point(171, 37)
        Me.Label_num1.Name = "Label_num1"
        Me.Label_num1.Size = New System.Drawing.Size(74, 17)
        Me.Label_num1.TabIndex = 32
        Me.Label_num1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(263, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(281, 23)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = ":  degree-of-freedom (dof) plot"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(263, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(281, 23)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = ":  dof number"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(50, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 23)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "The 2nd number - "
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(50, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 23)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "The 4th number - "
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(263, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(281, 23)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = ":  initial time (for time history analysis only)"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(263, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(281, 23)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = ":  step increment for curve plotting"
        '
        'Label_num4
        '
        Me.Label_num4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_num4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label_num4.Location = New System.Drawing.Point(171, 125)
        Me.Label_num4.Name = "Label_num4"
        Me.Label_num4.Size = New System.Drawing.Size(74, 17)
        Me.Label_num4.TabIndex = 39
        Me.Label_num4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_num3
        '
        Me.Label_num3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_num3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label_num3.Location = New System.Drawing.Point(171, 95)
        Me.Label_num3.Name = "Label_num3"
        Me.Label_num3.Size = New System.Drawing.Size(74, 17)
        Me.Label_num3.TabIndex = 38
        Me.Label_num3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(50, 95)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 23)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "The 3rd number - "
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(50, 186)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 23)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "The 6th number - "
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(263, 186)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(281, 23)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = ":  joint number  +  the direction of the dof"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(263, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(288, 23)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = ":  time increment (for time history analysis only)"
        '
        'Label_num6
        '
        Me.Label_num6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_num6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label_num6.Location = New System.Drawing.Point(171, 186)
        Me.Label_num6.Name = "Label_num6"
        Me.Label_num6.Size = New System.Drawing.Size(74, 17)
        Me.Label_num6.TabIndex = 45
        Me.Label_num6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_num5
        '
        Me.Label_num5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_num5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label_num5.Location = New System.Drawing.Point(171, 157)
        Me.Label_num5.Name = "Label_num5"
        Me.Label_num5.Size = New System.Drawing.Size(74, 17)
        Me.Label_num5.TabIndex = 44
        Me.Label_num5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(50, 157)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 23)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "The 5th number - "
        '
        'Dialog28
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 280)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label_num6)
        Me.Controls.Add(Me.Label_num5)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label_num4)
        Me.Controls.Add(Me.Label_num3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label_num2)
        Me.Controls.Add(Me.Label_num1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog28"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Joint Plotting"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_num2 As System.Windows.Forms.Label
    Friend WithEvents Label_num1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label_num4 As System.Windows.Forms.Label
    Friend WithEvents Label_num3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label_num6 As System.Windows.Forms.Label
    Friend WithEvents Label_num5 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputText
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputText))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.OutputTextBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel25 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton59 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator120 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton131 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator121 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton132 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator122 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        CType(Me.OutputTextBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutputTextBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(24, 58)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(975, 592)
        Me.ListBox1.TabIndex = 0
        '
        'OutputTextBindingNavigator
        '
        Me.OutputTextBindingNavigator.AddNewItem = Nothing
        Me.OutputTextBindingNavigator.BackColor = System.Drawing.Color.Lavender
        Me.OutputTextBindingNavigator.CountItem = Nothing
        Me.OutputTextBindingNavigator.DeleteItem = Nothing
        Me.OutputTextBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.BindingNavigatorSeparator1, Me.ToolStripLabel25, Me.ToolStripSeparator2, Me.ToolStripButton59, Me.ToolStripSeparator120, Me.ToolStripButton131, Me.ToolStripSeparator121, Me.ToolStripButton132, Me.ToolStripSeparator122, Me.ToolStripButton1, Me.ToolStripSeparator4})
        Me.OutputTextBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.OutputTextBindingNavigator.MoveFirstItem = Nothing
        Me.OutputTextBindingNavigator.MoveLastItem = Nothing
        Me.OutputTextBindingNavigator.MoveNextItem = Nothing
        Me.OutputTextBindingNavigator.MovePreviousItem = Nothing
        Me.OutputTextBindingNavigator.Name = "OutputTextBindingNavigator"
        Me.OutputTextBindingNavigator.PositionItem = Nothing
        Me.OutputTextBindingNavigator.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputTextBindingNavigator.Size = New System.Drawing.Size(1276, 25)
        Me.OutputTextBindingNavigator.TabIndex = 9
        Me.OutputTextBindingNavigator.Text = "OutputTextBindingNavigator"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripLabel2.Text = "Analysis Output Data File "
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel25
        '
        Me.ToolStripLabel25.Name = "ToolStripLabel25"
        Me.ToolStripLabel25.Size = New System.Drawing.Size(226, 22)
        Me.ToolStripLabel25.Text = "                                                                         "
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton59
        '
        Me.ToolStripButton59.AutoSize = False
        Me.ToolStripButton59.BackColor = System.Drawing.Color.LightCoral
        Me.ToolStripButton59.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton59.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ToolStripButton59.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton59.Image = CType(resources.GetObject("ToolStripButton59.Image"), System.Drawing.Image)
        Me.ToolStripButton59.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton59.Name = "ToolStripButton59"
        Me.ToolStripButton59.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripButton59.Text = "Help"
        '
        'ToolStripSeparator120
        '
        Me.ToolStripSeparator120.Name = "ToolStripSeparator120"
        Me.ToolStripSeparator120.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton131
        '
        Me.ToolStripButton131.AutoSize = False
        Me.ToolStripButton131.BackColor = System.Drawing.Color.LightGray
        Me.ToolStripButton131.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton131.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ToolStripButton131.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripButton131.Image = CType(resources.GetObject("ToolStripButton131.Image"), System.Drawing.Image)
        Me.ToolStripButton131.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton131.Name = "ToolStripButton131"
        Me.ToolStripButton131.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripButton131.Text = "Import Data"
        '
        'ToolStripSeparator121
        '
        Me.ToolStripSeparator121.Name = "ToolStripSeparator121"
        Me.ToolStripSeparator121.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton132
        '
        Me.ToolStripButton132.AutoSize = False
        Me.ToolStripButton132.BackColor = System.Drawing.Color.LightGray
        Me.ToolStripButton132.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton132.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ToolStripButton132.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripButton132.Image = CType(resources.GetObject("ToolStripButton132.Image"), System.Drawing.Image)
        Me.ToolStripButton132.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton132.Name = "ToolStripButton132"
        Me.ToolStripButton132.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripButton132.Text = "Reset"
        '
        'ToolStripSeparator122
        '
        Me.ToolStripSeparator122.Name = "ToolStripSeparator122"
        Me.ToolStripSeparator122.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.BackColor = System.Drawing.Color.LightGray
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripButton1.Text = "Next"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(24, 699)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(142, 699)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(262, 699)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 12
        Me.TextBox3.Visible = False
        '
        'OutputText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1276, 936)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.OutputTextBindingNavigator)
        Me.Controls.Add(Me.ListBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OutputText"
        Me.Text = "OutputText"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.OutputTextBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutputTextBindingNavigator.ResumeLayout(False)
        Me.OutputTextBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents OutputTextBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel25 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator120 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton131 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator121 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton132 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator122 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton59 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
End Class

Partial Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are Friend WithEvents fields. Any Handles clause naming one of them, in the
    ''' other part of this partial class, binds to whatever object the field holds at the time.
    ''' Assigning a new instance moves those handlers to it, and setting the field to Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Renaming a field here breaks every Handles clause and every reference that uses the old
    ''' name. Friend makes these fields visible to all code in the assembly, not just this form.
    ''' </summary>
    Friend WithEvents DeadLoadBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' The adapter types come from the AccessDatabase1DataSetTableAdapters namespace, inside
    ''' Instruct. Their type names must stay in step with the tables of that typed dataset.
    ''' </summary>
    Friend WithEvents DeadLoadTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.DeadLoadTableAdapter
    Friend WithEvents TemplateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TemplateTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.TemplateTableAdapter
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each model table is declared as a pair with the same name prefix: a BindingSource and a
    ''' TableAdapter. The pairs cover project info, coordinates, cosines, restraints and material,
    ''' as well as dead load and template above.
    ''' </summary>
    Friend WithEvents Project_InfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Project_InfoTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
    Friend WithEvents CoordinatesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CoordinatesTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
    Friend WithEvents CosinesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CosinesTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
    Friend WithEvents RestraintsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RestraintsTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
    Friend WithEvents MaterialBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MaterialTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents BindingNavigator3 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
End Class

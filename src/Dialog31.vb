' Partial definition of a Windows Forms dialog that holds its controls as fields, together with a
' typed dataset, a binding source and a table adapter for the Inelastic table. It also holds a Jet
' OLE DB connection string to an Access database file, plus string and counter fields for working
' state. The constructor calls InitializeComponent, and Dispose releases the component container.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.OWC11
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Dialog31
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, and Friend exposes each control to
    ''' other code in the same assembly.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RC1_YSLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_EMLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_HHLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_UULabel As System.Windows.Forms.Label
    Friend WithEvents RC1_STLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_IREV1Label As System.Windows.Forms.Label
    Friend WithEvents RC1_IREV2Label As System.Windows.Forms.Label
    Friend WithEvents RC1_RATIO3Label As System.Windows.Forms.Label
    Friend WithEvents RC1_NLBARLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_YSHOOPLabel As System.Windows.Forms.Label
    Friend WithEvents RC1_IREV4Label As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents RC1_GLabel As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The table adapter and binding source are typed against this dataset's Inelastic table; in
    ''' the designer pattern, the adapter fills the table and the binding source feeds its rows to
    ''' bound controls.
    ''' </summary>
    Friend WithEvents AccessDatabase1DataSet As Instruct.AccessDatabase1DataSet
    Friend WithEvents InelasticBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InelasticTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents STRPERIODTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RC1_STRPERIODLabel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SPLICELTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Value1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LTextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' ADO.NET replaces |DataDirectory| at run time with the application's data directory, so the
    ''' .mdb file is found relative to that folder, not the working directory.
    ''' </summary>
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' The string is built once when the field is initialized, so assigning DBLocation later leaves
    ''' ConnString unchanged. The Jet 4.0 provider is available only to 32-bit processes.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"
    ''' <summary>
    ''' These start as empty strings rather than Nothing, so string operations on them work before
    ''' any value is assigned.
    ''' </summary>
    Dim f As String = ""
    Dim fType As String = ""
    Dim tempV1 As String = ""
    Dim tv As String = ""
    Dim tv1 As String = ""
    Dim tv2 As String = ""
    Dim tv3 As String = ""
    Dim tv4 As String = ""
    Dim tv5 As String = ""
    Dim tv6 As String = ""
    Dim tv7 As String = ""
    Dim reRun As Integer = 0

    ''' <summary>
    ''' Created along with each form instance, outside the designer's field list; it shows only
    ''' after it is added to a control collection.
    ''' </summary>
    Dim pictureBox1 As New PictureBox

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is true only for an explicit Dispose call, not finalization. The
        ' components container can be Nothing when no designer component needed it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form cleanup runs on both paths.
        MyBase.Dispose(disposing)
    End Sub
End Class

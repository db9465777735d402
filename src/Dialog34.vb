' Declares the fields of a Windows Forms dialog. It holds text boxes, labels, buttons, group boxes
' and an ActiveX chart, plus a typed dataset that two binding-source and table-adapter pairs read
' through. It also holds a Jet OLE DB connection string and a few string and Double working
' fields. The constructor builds the controls, and Dispose releases the designer's component
' container before the base form cleans up.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Dialog34
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that handler methods can attach to it with Handles
    ''' clauses. Friend access lets other code in the same assembly reach it directly.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The typed dataset holds the tables that the binding sources below expose to bound controls.
    ''' </summary>
    Friend WithEvents AccessDatabase1DataSet As Instruct.AccessDatabase1DataSet
    ''' <summary>
    ''' This binding source and the adapter on the next line form a pair for the Inelastic table.
    ''' The adapter fills the dataset, and the binding source feeds bound controls from it.
    ''' </summary>
    Friend WithEvents InelasticBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InelasticTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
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
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' This is the ActiveX wrapper for the chart space control, hosted on the form like any other
    ''' control.
    ''' </summary>
    Friend WithEvents AxChartSpace1 As AxOWC10.AxChartSpace
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' This binding source and the adapter on the next line form the same kind of pair for the
    ''' Template table.
    ''' </summary>
    Friend WithEvents TemplateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TemplateTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.TemplateTableAdapter
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents f14TextBox As System.Windows.Forms.TextBox
    Friend WithEvents f13TextBox As System.Windows.Forms.TextBox
    Friend WithEvents f12TextBox As System.Windows.Forms.TextBox
    Friend WithEvents f11TextBox As System.Windows.Forms.TextBox
    Friend WithEvents f10TextBox As System.Windows.Forms.TextBox
    Friend WithEvents f9TextBox As System.Windows.Forms.TextBox
    Friend WithEvents f8TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label

    ''' <summary>
    ''' The |DataDirectory| token is resolved to the application's data directory when a connection
    ''' opens, so the .mdb path is not fixed to one folder.
    ''' </summary>
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' The string is built once, during field initialization, from the value DBLocation has at that
    ''' moment. Assigning DBLocation later does not change ConnString.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"
    ''' <summary>
    ''' Both strings start as empty strings rather than Nothing.
    ''' </summary>
    Private f As String = "", fType As String = ""
    ''' <summary>
    ''' The four Doubles start at 0 until code assigns them.
    ''' </summary>
    Dim B0 As Double
    Dim B1 As Double
    Dim B2 As Double
    Dim B3 As Double

    ''' <summary>
    ''' Field initializers run before this body. InitializeComponent then creates and configures
    ''' every control declared above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call. When disposing is False, the
        ' call comes from finalization, and managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call releases the form's window handle and its child controls, so it must run
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class

' Declares the fields and cleanup for a Windows Forms dialog whose controls are created by
' InitializeComponent. Its text boxes, labels, combo boxes, buttons, group boxes and typed data
' objects are WithEvents fields, so any Handles clause in the class binds to whatever instance is
' assigned to the field. It also keeps an OLE DB connection string for a Jet database file, plus
' string and integer fields that carry working state between event handlers for the life of the
' form.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Dialog36
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents, assigning a new control to a field detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one. Replacing a control without
    ''' going through its field leaves the handlers on the old object.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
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
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents RC1_GLabel As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents AccessDatabase1DataSet As Instruct.AccessDatabase1DataSet
    Friend WithEvents InelasticBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InelasticTableAdapter As Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RHOOPDIATextBox As System.Windows.Forms.TextBox
    Friend WithEvents RHOOPSPATextBox As System.Windows.Forms.TextBox
    Friend WithEvents STRPERIODTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SPLICELTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Value1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label

    ''' <summary>
    ''' |DataDirectory| is a substitution token that ADO.NET expands to the application's data
    ''' directory when the connection opens. This keeps the database path relative to where the
    ''' application runs.
    ''' </summary>
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' This is built once, from DBLocation's initial value, when the instance is created. Assigning
    ''' DBLocation later does not change ConnString, so the two must be set together. By default it
    ''' reads Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb;
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"
    ''' <summary>
    ''' The working strings start as empty rather than Nothing. That way, instance members such as
    ''' Length or Trim can be called on them before any handler assigns a value.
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
    ''' <summary>
    ''' This integer starts at zero. It is instance state, so its value persists across events until
    ''' the form is discarded.
    ''' </summary>
    Dim reRun As Integer = 0

    ''' <summary>
    ''' The field initializer creates this before the constructor body runs. It is not shown on the
    ''' form until it is added to a Controls collection.
    ''' </summary>
    Dim pictureBox1 As New PictureBox

    ''' <summary>
    ''' InitializeComponent must come first. Until it runs, the control fields are Nothing, and any
    ''' code that touches them throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True when this is reached through Dispose and False when it comes from the
        ' finalizer. Managed components are released only in the first case. components stays
        ' Nothing if no designer component needed the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases and releases the form's window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class

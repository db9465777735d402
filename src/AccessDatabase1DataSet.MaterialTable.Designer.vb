Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaterialDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event MaterialRowChanging As MaterialRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event MaterialRowChanged As MaterialRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event MaterialRowDeleting As MaterialRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event MaterialRowDeleted As MaterialRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue39
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public ReadOnly Property Value43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MaterialRow
            Get
                Return CType(Me.Rows(index),MaterialRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Overloads Sub AddMaterialRow(ByVal row As MaterialRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Overloads Function AddMaterialRow(ByVal _parentProject_InfoRowBy_4D65023F_1FE1_443F_B02F_FC7D7B8E72D4_ As Project_InfoRow, ByVal Material_Type As String, ByVal MAT_Num As String, ByVal Value1 As String, ByVal Value2 As String, ByVal Value3 As String, ByVal Value4 As String, ByVal Value5 As String, ByVal Value6 As String, ByVal Value7 As String, ByVal Value8 As String, ByVal Value9 As String, ByVal Value10 As String, ByVal Value11 As String, ByVal Value12 As String, ByVal Value13 As String, ByVal Value14 As String, ByVal Value15 As String, ByVal Value16 As String, ByVal Value17 As String, ByVal Value18 As String, ByVal Value19 As String, ByVal Value20 As String, ByVal Value21 As String, ByVal Value22 As String, ByVal Value23 As String, ByVal Value24 As String, ByVal Value25 As String, ByVal Value26 As String, ByVal Value27 As String, ByVal Value28 As String, ByVal Value29 As String, ByVal Value30 As String, ByVal Value31 As String, ByVal Value32 As String, ByVal Value33 As String, ByVal Value34 As String, ByVal Value35 As String, ByVal Value36 As String, ByVal Value37 As String, ByVal Value38 As String, ByVal Value39 As String, ByVal Value40 As String, ByVal Value41 As String, ByVal Value42 As String, ByVal Value43 As String) As MaterialRow
            Dim rowMaterialRow As MaterialRow = CType(Me.NewRow,MaterialRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Material_Type, MAT_Num, Value1, Value2, Value3, Value4, Value5, Value6, Value7, Value8, Value9, Value10, Value11, Value12, Value13, Value14, Value15, Value16, Value17, Value18, Value19, Value20, Value21, Value22, Value23, Value24, Value25, Value26, Value27, Value28, Value29, Value30, Value31, Value32, Value33, Value34, Value35, Value36, Value37, Value38, Value39, Value40, Value41, Value42, Value43}
            If (Not (_parentProject_InfoRowBy_4D65023F_1FE1_443F_B02F_FC7D7B8E72D4_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_4D65023F_1FE1_443F_B02F_FC7D7B8E72D4_(0)
            End If
            rowMaterialRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMaterialRow)
            Return rowMaterialRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Function FindByMaterial_ID(ByVal Material_ID As Integer) As MaterialRow
            Return CType(Me.Rows.Find(New Object() {Material_ID}),MaterialRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MaterialDataTable = CType(MyBase.Clone,MaterialDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MaterialDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnMaterial_ID = MyBase.Columns("Material_ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnMaterial_Type = MyBase.Columns("Material_Type")
            Me.columnMAT_Num = MyBase.Columns("MAT_Num")
            Me.columnValue1 = MyBase.Columns("Value1")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnValue3 = MyBase.Columns("Value3")
            Me.columnValue4 = MyBase.Columns("Value4")
            Me.columnValue5 = MyBase.Columns("Value5")
            Me.columnValue6 = MyBase.Columns("Value6")
            Me.columnValue7 = MyBase.Columns("Value7")
            Me.columnValue8 = MyBase.Columns("Value8")
            Me.columnValue9 = MyBase.Columns("Value9")
            Me.columnValue10 = MyBase.Columns("Value10")
            Me.columnValue11 = MyBase.Columns("Value11")
            Me.columnValue12 = MyBase.Columns("Value12")
            Me.columnValue13 = MyBase.Columns("Value13")
            Me.columnValue14 = MyBase.Columns("Value14")
            Me.columnValue15 = MyBase.Columns("Value15")
            Me.columnValue16 = MyBase.Columns("Value16")
            Me.columnValue17 = MyBase.Columns("Value17")
            Me.columnValue18 = MyBase.Columns("Value18")
            Me.columnValue19 = MyBase.Columns("Value19")
            Me.columnValue20 = MyBase.Columns("Value20")
            Me.columnValue21 = MyBase.Columns("Value21")
            Me.columnValue22 = MyBase.Columns("Value22")
            Me.columnValue23 = MyBase.Columns("Value23")
            Me.columnValue24 = MyBase.Columns("Value24")
            Me.columnValue25 = MyBase.Columns("Value25")
            Me.columnValue26 = MyBase.Columns("Value26")
            Me.columnValue27 = MyBase.Columns("Value27")
            Me.columnValue28 = MyBase.Columns("Value28")
            Me.columnValue29 = MyBase.Columns("Value29")
            Me.columnValue30 = MyBase.Columns("Value30")
            Me.columnValue31 = MyBase.Columns("Value31")
            Me.columnValue32 = MyBase.Columns("Value32")
            Me.columnValue33 = MyBase.Columns("Value33")
            Me.columnValue34 = MyBase.Columns("Value34")
            Me.columnValue35 = MyBase.Columns("Value35")
            Me.columnValue36 = MyBase.Columns("Value36")
            Me.columnValue37 = MyBase.Columns("Value37")
            Me.columnValue38 = MyBase.Columns("Value38")
            Me.columnValue39 = MyBase.Columns("Value39")
            Me.columnValue40 = MyBase.Columns("Value40")
            Me.columnValue41 = MyBase.Columns("Value41")
            Me.columnValue42 = MyBase.Columns("Value42")
            Me.columnValue43 = MyBase.Columns("Value43")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMaterial_ID = New Global.System.Data.DataColumn("Material_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterial_ID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnMaterial_Type = New Global.System.Data.DataColumn("Material_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterial_Type)
            Me.columnMAT_Num = New Global.System.Data.DataColumn("MAT_Num", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAT_Num)
            Me.columnValue1 = New Global.System.Data.DataColumn("Value1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue1)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnValue3 = New Global.System.Data.DataColumn("Value3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue3)
            Me.columnValue4 = New Global.System.Data.DataColumn("Value4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue4)
            Me.columnValue5 = New Global.System.Data.DataColumn("Value5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue5)
            Me.columnValue6 = New Global.System.Data.DataColumn("Value6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue6)
            Me.columnValue7 = New Global.System.Data.DataColumn("Value7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue7)
            Me.columnValue8 = New Global.System.Data.DataColumn("Value8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue8)
            Me.columnValue9 = New Global.System.Data.DataColumn("Value9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue9)
            Me.columnValue10 = New Global.System.Data.DataColumn("Value10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue10)
            Me.columnValue11 = New Global.System.Data.DataColumn("Value11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue11)
            Me.columnValue12 = New Global.System.Data.DataColumn("Value12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue12)
            Me.columnValue13 = New Global.System.Data.DataColumn("Value13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue13)
            Me.columnValue14 = New Global.System.Data.DataColumn("Value14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue14)
            Me.columnValue15 = New Global.System.Data.DataColumn("Value15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue15)
            Me.columnValue16 = New Global.System.Data.DataColumn("Value16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue16)
            Me.columnValue17 = New Global.System.Data.DataColumn("Value17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue17)
            Me.columnValue18 = New Global.System.Data.DataColumn("Value18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue18)
            Me.columnValue19 = New Global.System.Data.DataColumn("Value19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue19)
            Me.columnValue20 = New Global.System.Data.DataColumn("Value20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue20)
            Me.columnValue21 = New Global.System.Data.DataColumn("Value21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue21)
            Me.columnValue22 = New Global.System.Data.DataColumn("Value22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue22)
            Me.columnValue23 = New Global.System.Data.DataColumn("Value23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue23)
            Me.columnValue24 = New Global.System.Data.DataColumn("Value24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue24)
            Me.columnValue25 = New Global.System.Data.DataColumn("Value25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue25)
            Me.columnValue26 = New Global.System.Data.DataColumn("Value26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue26)
            Me.columnValue27 = New Global.System.Data.DataColumn("Value27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue27)
            Me.columnValue28 = New Global.System.Data.DataColumn("Value28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue28)
            Me.columnValue29 = New Global.System.Data.DataColumn("Value29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue29)
            Me.columnValue30 = New Global.System.Data.DataColumn("Value30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue30)
            Me.columnValue31 = New Global.System.Data.DataColumn("Value31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue31)
            Me.columnValue32 = New Global.System.Data.DataColumn("Value32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue32)
            Me.columnValue33 = New Global.System.Data.DataColumn("Value33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue33)
            Me.columnValue34 = New Global.System.Data.DataColumn("Value34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue34)
            Me.columnValue35 = New Global.System.Data.DataColumn("Value35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue35)
            Me.columnValue36 = New Global.System.Data.DataColumn("Value36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue36)
            Me.columnValue37 = New Global.System.Data.DataColumn("Value37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue37)
            Me.columnValue38 = New Global.System.Data.DataColumn("Value38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue38)
            Me.columnValue39 = New Global.System.Data.DataColumn("Value39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue39)
            Me.columnValue40 = New Global.System.Data.DataColumn("Value40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue40)
            Me.columnValue41 = New Global.System.Data.DataColumn("Value41", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue41)
            Me.columnValue42 = New Global.System.Data.DataColumn("Value42", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue42)
            Me.columnValue43 = New Global.System.Data.DataColumn("Value43", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue43)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMaterial_ID}, true))
            Me.columnMaterial_ID.AutoIncrement = true
            Me.columnMaterial_ID.AllowDBNull = false
            Me.columnMaterial_ID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnMaterial_Type.MaxLength = 50
            Me.columnMAT_Num.MaxLength = 50
            Me.columnValue1.MaxLength = 50
            Me.columnValue2.MaxLength = 50
            Me.columnValue3.MaxLength = 50
            Me.columnValue4.MaxLength = 50
            Me.columnValue5.MaxLength = 50
            Me.columnValue6.MaxLength = 50
            Me.columnValue7.MaxLength = 50
            Me.columnValue8.MaxLength = 50
            Me.columnValue9.MaxLength = 50
            Me.columnValue10.MaxLength = 50
            Me.columnValue11.MaxLength = 50
            Me.columnValue12.MaxLength = 50
            Me.columnValue13.MaxLength = 50
            Me.columnValue14.MaxLength = 50
            Me.columnValue15.MaxLength = 50
            Me.columnValue16.MaxLength = 50
            Me.columnValue17.MaxLength = 50
            Me.columnValue18.MaxLength = 50
            Me.columnValue19.MaxLength = 50
            Me.columnValue20.MaxLength = 50
            Me.columnValue21.MaxLength = 50
            Me.columnValue22.MaxLength = 50
            Me.columnValue23.MaxLength = 50
            Me.columnValue24.MaxLength = 50
            Me.columnValue25.MaxLength = 50
            Me.columnValue26.MaxLength = 50
            Me.columnValue27.MaxLength = 50
            Me.columnValue28.MaxLength = 50
            Me.columnValue29.MaxLength = 50
            Me.columnValue30.MaxLength = 50
            Me.columnValue31.MaxLength = 50
            Me.columnValue32.MaxLength = 50
            Me.columnValue33.MaxLength = 50
            Me.columnValue34.MaxLength = 50
            Me.columnValue35.MaxLength = 50
            Me.columnValue36.MaxLength = 50
            Me.columnValue37.MaxLength = 50
            Me.columnValue38.MaxLength = 50
            Me.columnValue39.MaxLength = 50
            Me.columnValue40.MaxLength = 50
            Me.columnValue41.MaxLength = 50
            Me.columnValue42.MaxLength = 50
            Me.columnValue43.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Function NewMaterialRow() As MaterialRow
            Return CType(Me.NewRow,MaterialRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MaterialRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MaterialRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MaterialRowChangedEvent) Is Nothing) Then
                RaiseEvent MaterialRowChanged(Me, New MaterialRowChangeEvent(CType(e.Row,MaterialRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MaterialRowChangingEvent) Is Nothing) Then
                RaiseEvent MaterialRowChanging(Me, New MaterialRowChangeEvent(CType(e.Row,MaterialRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MaterialRowDeletedEvent) Is Nothing) Then
                RaiseEvent MaterialRowDeleted(Me, New MaterialRowChangeEvent(CType(e.Row,MaterialRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MaterialRowDeletingEvent) Is Nothing) Then
                RaiseEvent MaterialRowDeleting(Me, New MaterialRowChangeEvent(CType(e.Row,MaterialRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Sub RemoveMaterialRow(ByVal row As MaterialRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AccessDatabase1DataSet = New AccessDatabase1DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MaterialDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class

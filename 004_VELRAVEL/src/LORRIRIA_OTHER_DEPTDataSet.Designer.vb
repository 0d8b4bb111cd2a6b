Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LORRIRIA_OTHER_DEPTDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class LORRIRIA_OTHER_DEPTDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLORRIRIA_OTHER_DEPT As LORRIRIA_OTHER_DEPTDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("LORRIRIA_OTHER_DEPT")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_OTHER_DEPTDataTable(ds.Tables("LORRIRIA_OTHER_DEPT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LORRIRIA_OTHER_DEPT() As LORRIRIA_OTHER_DEPTDataTable
        Get
            Return Me.tableLORRIRIA_OTHER_DEPT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As LORRIRIA_OTHER_DEPTDataSet = CType(MyBase.Clone,LORRIRIA_OTHER_DEPTDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("LORRIRIA_OTHER_DEPT")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_OTHER_DEPTDataTable(ds.Tables("LORRIRIA_OTHER_DEPT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableLORRIRIA_OTHER_DEPT = CType(MyBase.Tables("LORRIRIA_OTHER_DEPT"),LORRIRIA_OTHER_DEPTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLORRIRIA_OTHER_DEPT) Is Nothing) Then
                Me.tableLORRIRIA_OTHER_DEPT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "LORRIRIA_OTHER_DEPTDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/LORRIRIA_OTHER_DEPTDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLORRIRIA_OTHER_DEPT = New LORRIRIA_OTHER_DEPTDataTable()
        MyBase.Tables.Add(Me.tableLORRIRIA_OTHER_DEPT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLORRIRIA_OTHER_DEPT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As LORRIRIA_OTHER_DEPTDataSet = New LORRIRIA_OTHER_DEPTDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub LORRIRIA_OTHER_DEPTRowChangeEventHandler(ByVal sender As Object, ByVal e As LORRIRIA_OTHER_DEPTRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LORRIRIA_OTHER_DEPTDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_OTHER_DEPTRow)
        
        Private columnPATIENT_NO As Global.System.Data.DataColumn
        
        Private columnHSP_HISTORY_NO As Global.System.Data.DataColumn
        
        Private columnCH_NO As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT01 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT02 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT03 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT04 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT05 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT06 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT07 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT08 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT09 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT10 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT11 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT12 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT13 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT14 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT15 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT16 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT17 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT18 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT19 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT20 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT21 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT22 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT23 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT24 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT25 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT26 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT27 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT28 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT29 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT30 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT31 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT32 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT33 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT34 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT35 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT36 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT37 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT38 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT39 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT40 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT41 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT42 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT43 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT44 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT45 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT46 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT47 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT48 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT49 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT50 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT51 As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT52 As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LORRIRIA_OTHER_DEPT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PATIENT_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPATIENT_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HSP_HISTORY_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_HISTORY_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CH_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCH_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT39
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT44
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT45
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT46
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT47
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT51Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OTHER_DEPT52Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT52
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LASTUPDUSER_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPDUSER_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LASTUPD_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPD_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LORRIRIA_OTHER_DEPTRow
            Get
                Return CType(Me.Rows(index),LORRIRIA_OTHER_DEPTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_OTHER_DEPTRowChanging As LORRIRIA_OTHER_DEPTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_OTHER_DEPTRowChanged As LORRIRIA_OTHER_DEPTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_OTHER_DEPTRowDeleting As LORRIRIA_OTHER_DEPTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_OTHER_DEPTRowDeleted As LORRIRIA_OTHER_DEPTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLORRIRIA_OTHER_DEPTRow(ByVal row As LORRIRIA_OTHER_DEPTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLORRIRIA_OTHER_DEPTRow( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal OTHER_DEPT01 As Integer,  _
                    ByVal OTHER_DEPT02 As Integer,  _
                    ByVal OTHER_DEPT03 As Integer,  _
                    ByVal OTHER_DEPT04 As Integer,  _
                    ByVal OTHER_DEPT05 As Integer,  _
                    ByVal OTHER_DEPT06 As Integer,  _
                    ByVal OTHER_DEPT07 As Integer,  _
                    ByVal OTHER_DEPT08 As Integer,  _
                    ByVal OTHER_DEPT09 As Integer,  _
                    ByVal OTHER_DEPT10 As Integer,  _
                    ByVal OTHER_DEPT11 As Integer,  _
                    ByVal OTHER_DEPT12 As Integer,  _
                    ByVal OTHER_DEPT13 As Integer,  _
                    ByVal OTHER_DEPT14 As Integer,  _
                    ByVal OTHER_DEPT15 As Integer,  _
                    ByVal OTHER_DEPT16 As Integer,  _
                    ByVal OTHER_DEPT17 As Integer,  _
                    ByVal OTHER_DEPT18 As Integer,  _
                    ByVal OTHER_DEPT19 As Integer,  _
                    ByVal OTHER_DEPT20 As Integer,  _
                    ByVal OTHER_DEPT21 As Integer,  _
                    ByVal OTHER_DEPT22 As Integer,  _
                    ByVal OTHER_DEPT23 As Integer,  _
                    ByVal OTHER_DEPT24 As Integer,  _
                    ByVal OTHER_DEPT25 As Integer,  _
                    ByVal OTHER_DEPT26 As Integer,  _
                    ByVal OTHER_DEPT27 As Integer,  _
                    ByVal OTHER_DEPT28 As Integer,  _
                    ByVal OTHER_DEPT29 As Integer,  _
                    ByVal OTHER_DEPT30 As Integer,  _
                    ByVal OTHER_DEPT31 As Integer,  _
                    ByVal OTHER_DEPT32 As Integer,  _
                    ByVal OTHER_DEPT33 As Integer,  _
                    ByVal OTHER_DEPT34 As Integer,  _
                    ByVal OTHER_DEPT35 As Integer,  _
                    ByVal OTHER_DEPT36 As Integer,  _
                    ByVal OTHER_DEPT37 As Integer,  _
                    ByVal OTHER_DEPT38 As Integer,  _
                    ByVal OTHER_DEPT39 As Integer,  _
                    ByVal OTHER_DEPT40 As Integer,  _
                    ByVal OTHER_DEPT41 As Integer,  _
                    ByVal OTHER_DEPT42 As Integer,  _
                    ByVal OTHER_DEPT43 As Integer,  _
                    ByVal OTHER_DEPT44 As Integer,  _
                    ByVal OTHER_DEPT45 As Integer,  _
                    ByVal OTHER_DEPT46 As Integer,  _
                    ByVal OTHER_DEPT47 As Integer,  _
                    ByVal OTHER_DEPT48 As Integer,  _
                    ByVal OTHER_DEPT49 As Integer,  _
                    ByVal OTHER_DEPT50 As Integer,  _
                    ByVal OTHER_DEPT51 As Integer,  _
                    ByVal OTHER_DEPT52 As Integer,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As LORRIRIA_OTHER_DEPTRow
            Dim rowLORRIRIA_OTHER_DEPTRow As LORRIRIA_OTHER_DEPTRow = CType(Me.NewRow,LORRIRIA_OTHER_DEPTRow)
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, OTHER_DEPT01, OTHER_DEPT02, OTHER_DEPT03, OTHER_DEPT04, OTHER_DEPT05, OTHER_DEPT06, OTHER_DEPT07, OTHER_DEPT08, OTHER_DEPT09, OTHER_DEPT10, OTHER_DEPT11, OTHER_DEPT12, OTHER_DEPT13, OTHER_DEPT14, OTHER_DEPT15, OTHER_DEPT16, OTHER_DEPT17, OTHER_DEPT18, OTHER_DEPT19, OTHER_DEPT20, OTHER_DEPT21, OTHER_DEPT22, OTHER_DEPT23, OTHER_DEPT24, OTHER_DEPT25, OTHER_DEPT26, OTHER_DEPT27, OTHER_DEPT28, OTHER_DEPT29, OTHER_DEPT30, OTHER_DEPT31, OTHER_DEPT32, OTHER_DEPT33, OTHER_DEPT34, OTHER_DEPT35, OTHER_DEPT36, OTHER_DEPT37, OTHER_DEPT38, OTHER_DEPT39, OTHER_DEPT40, OTHER_DEPT41, OTHER_DEPT42, OTHER_DEPT43, OTHER_DEPT44, OTHER_DEPT45, OTHER_DEPT46, OTHER_DEPT47, OTHER_DEPT48, OTHER_DEPT49, OTHER_DEPT50, OTHER_DEPT51, OTHER_DEPT52, LASTUPDUSER_CD, LASTUPD_DT}
            rowLORRIRIA_OTHER_DEPTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLORRIRIA_OTHER_DEPTRow)
            Return rowLORRIRIA_OTHER_DEPTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NOHSP_HISTORY_NOCH_NO(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer) As LORRIRIA_OTHER_DEPTRow
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO}),LORRIRIA_OTHER_DEPTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LORRIRIA_OTHER_DEPTDataTable = CType(MyBase.Clone,LORRIRIA_OTHER_DEPTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LORRIRIA_OTHER_DEPTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnHSP_HISTORY_NO = MyBase.Columns("HSP_HISTORY_NO")
            Me.columnCH_NO = MyBase.Columns("CH_NO")
            Me.columnOTHER_DEPT01 = MyBase.Columns("OTHER_DEPT01")
            Me.columnOTHER_DEPT02 = MyBase.Columns("OTHER_DEPT02")
            Me.columnOTHER_DEPT03 = MyBase.Columns("OTHER_DEPT03")
            Me.columnOTHER_DEPT04 = MyBase.Columns("OTHER_DEPT04")
            Me.columnOTHER_DEPT05 = MyBase.Columns("OTHER_DEPT05")
            Me.columnOTHER_DEPT06 = MyBase.Columns("OTHER_DEPT06")
            Me.columnOTHER_DEPT07 = MyBase.Columns("OTHER_DEPT07")
            Me.columnOTHER_DEPT08 = MyBase.Columns("OTHER_DEPT08")
            Me.columnOTHER_DEPT09 = MyBase.Columns("OTHER_DEPT09")
            Me.columnOTHER_DEPT10 = MyBase.Columns("OTHER_DEPT10")
            Me.columnOTHER_DEPT11 = MyBase.Columns("OTHER_DEPT11")
            Me.columnOTHER_DEPT12 = MyBase.Columns("OTHER_DEPT12")
            Me.columnOTHER_DEPT13 = MyBase.Columns("OTHER_DEPT13")
            Me.columnOTHER_DEPT14 = MyBase.Columns("OTHER_DEPT14")
            Me.columnOTHER_DEPT15 = MyBase.Columns("OTHER_DEPT15")
            Me.columnOTHER_DEPT16 = MyBase.Columns("OTHER_DEPT16")
            Me.columnOTHER_DEPT17 = MyBase.Columns("OTHER_DEPT17")
            Me.columnOTHER_DEPT18 = MyBase.Columns("OTHER_DEPT18")
            Me.columnOTHER_DEPT19 = MyBase.Columns("OTHER_DEPT19")
            Me.columnOTHER_DEPT20 = MyBase.Columns("OTHER_DEPT20")
            Me.columnOTHER_DEPT21 = MyBase.Columns("OTHER_DEPT21")
            Me.columnOTHER_DEPT22 = MyBase.Columns("OTHER_DEPT22")
            Me.columnOTHER_DEPT23 = MyBase.Columns("OTHER_DEPT23")
            Me.columnOTHER_DEPT24 = MyBase.Columns("OTHER_DEPT24")
            Me.columnOTHER_DEPT25 = MyBase.Columns("OTHER_DEPT25")
            Me.columnOTHER_DEPT26 = MyBase.Columns("OTHER_DEPT26")
            Me.columnOTHER_DEPT27 = MyBase.Columns("OTHER_DEPT27")
            Me.columnOTHER_DEPT28 = MyBase.Columns("OTHER_DEPT28")
            Me.columnOTHER_DEPT29 = MyBase.Columns("OTHER_DEPT29")
            Me.columnOTHER_DEPT30 = MyBase.Columns("OTHER_DEPT30")
            Me.columnOTHER_DEPT31 = MyBase.Columns("OTHER_DEPT31")
            Me.columnOTHER_DEPT32 = MyBase.Columns("OTHER_DEPT32")
            Me.columnOTHER_DEPT33 = MyBase.Columns("OTHER_DEPT33")
            Me.columnOTHER_DEPT34 = MyBase.Columns("OTHER_DEPT34")
            Me.columnOTHER_DEPT35 = MyBase.Columns("OTHER_DEPT35")
            Me.columnOTHER_DEPT36 = MyBase.Columns("OTHER_DEPT36")
            Me.columnOTHER_DEPT37 = MyBase.Columns("OTHER_DEPT37")
            Me.columnOTHER_DEPT38 = MyBase.Columns("OTHER_DEPT38")
            Me.columnOTHER_DEPT39 = MyBase.Columns("OTHER_DEPT39")
            Me.columnOTHER_DEPT40 = MyBase.Columns("OTHER_DEPT40")
            Me.columnOTHER_DEPT41 = MyBase.Columns("OTHER_DEPT41")
            Me.columnOTHER_DEPT42 = MyBase.Columns("OTHER_DEPT42")
            Me.columnOTHER_DEPT43 = MyBase.Columns("OTHER_DEPT43")
            Me.columnOTHER_DEPT44 = MyBase.Columns("OTHER_DEPT44")
            Me.columnOTHER_DEPT45 = MyBase.Columns("OTHER_DEPT45")
            Me.columnOTHER_DEPT46 = MyBase.Columns("OTHER_DEPT46")
            Me.columnOTHER_DEPT47 = MyBase.Columns("OTHER_DEPT47")
            Me.columnOTHER_DEPT48 = MyBase.Columns("OTHER_DEPT48")
            Me.columnOTHER_DEPT49 = MyBase.Columns("OTHER_DEPT49")
            Me.columnOTHER_DEPT50 = MyBase.Columns("OTHER_DEPT50")
            Me.columnOTHER_DEPT51 = MyBase.Columns("OTHER_DEPT51")
            Me.columnOTHER_DEPT52 = MyBase.Columns("OTHER_DEPT52")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPATIENT_NO = New Global.System.Data.DataColumn("PATIENT_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATIENT_NO)
            Me.columnHSP_HISTORY_NO = New Global.System.Data.DataColumn("HSP_HISTORY_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_HISTORY_NO)
            Me.columnCH_NO = New Global.System.Data.DataColumn("CH_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCH_NO)
            Me.columnOTHER_DEPT01 = New Global.System.Data.DataColumn("OTHER_DEPT01", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT01)
            Me.columnOTHER_DEPT02 = New Global.System.Data.DataColumn("OTHER_DEPT02", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT02)
            Me.columnOTHER_DEPT03 = New Global.System.Data.DataColumn("OTHER_DEPT03", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT03)
            Me.columnOTHER_DEPT04 = New Global.System.Data.DataColumn("OTHER_DEPT04", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT04)
            Me.columnOTHER_DEPT05 = New Global.System.Data.DataColumn("OTHER_DEPT05", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT05)
            Me.columnOTHER_DEPT06 = New Global.System.Data.DataColumn("OTHER_DEPT06", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT06)
            Me.columnOTHER_DEPT07 = New Global.System.Data.DataColumn("OTHER_DEPT07", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT07)
            Me.columnOTHER_DEPT08 = New Global.System.Data.DataColumn("OTHER_DEPT08", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT08)
            Me.columnOTHER_DEPT09 = New Global.System.Data.DataColumn("OTHER_DEPT09", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT09)
            Me.columnOTHER_DEPT10 = New Global.System.Data.DataColumn("OTHER_DEPT10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT10)
            Me.columnOTHER_DEPT11 = New Global.System.Data.DataColumn("OTHER_DEPT11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT11)
            Me.columnOTHER_DEPT12 = New Global.System.Data.DataColumn("OTHER_DEPT12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT12)
            Me.columnOTHER_DEPT13 = New Global.System.Data.DataColumn("OTHER_DEPT13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT13)
            Me.columnOTHER_DEPT14 = New Global.System.Data.DataColumn("OTHER_DEPT14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT14)
            Me.columnOTHER_DEPT15 = New Global.System.Data.DataColumn("OTHER_DEPT15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT15)
            Me.columnOTHER_DEPT16 = New Global.System.Data.DataColumn("OTHER_DEPT16", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT16)
            Me.columnOTHER_DEPT17 = New Global.System.Data.DataColumn("OTHER_DEPT17", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT17)
            Me.columnOTHER_DEPT18 = New Global.System.Data.DataColumn("OTHER_DEPT18", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT18)
            Me.columnOTHER_DEPT19 = New Global.System.Data.DataColumn("OTHER_DEPT19", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT19)
            Me.columnOTHER_DEPT20 = New Global.System.Data.DataColumn("OTHER_DEPT20", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT20)
            Me.columnOTHER_DEPT21 = New Global.System.Data.DataColumn("OTHER_DEPT21", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT21)
            Me.columnOTHER_DEPT22 = New Global.System.Data.DataColumn("OTHER_DEPT22", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT22)
            Me.columnOTHER_DEPT23 = New Global.System.Data.DataColumn("OTHER_DEPT23", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT23)
            Me.columnOTHER_DEPT24 = New Global.System.Data.DataColumn("OTHER_DEPT24", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT24)
            Me.columnOTHER_DEPT25 = New Global.System.Data.DataColumn("OTHER_DEPT25", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT25)
            Me.columnOTHER_DEPT26 = New Global.System.Data.DataColumn("OTHER_DEPT26", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT26)
            Me.columnOTHER_DEPT27 = New Global.System.Data.DataColumn("OTHER_DEPT27", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT27)
            Me.columnOTHER_DEPT28 = New Global.System.Data.DataColumn("OTHER_DEPT28", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT28)
            Me.columnOTHER_DEPT29 = New Global.System.Data.DataColumn("OTHER_DEPT29", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT29)
            Me.columnOTHER_DEPT30 = New Global.System.Data.DataColumn("OTHER_DEPT30", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT30)
            Me.columnOTHER_DEPT31 = New Global.System.Data.DataColumn("OTHER_DEPT31", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT31)
            Me.columnOTHER_DEPT32 = New Global.System.Data.DataColumn("OTHER_DEPT32", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT32)
            Me.columnOTHER_DEPT33 = New Global.System.Data.DataColumn("OTHER_DEPT33", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT33)
            Me.columnOTHER_DEPT34 = New Global.System.Data.DataColumn("OTHER_DEPT34", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT34)
            Me.columnOTHER_DEPT35 = New Global.System.Data.DataColumn("OTHER_DEPT35", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT35)
            Me.columnOTHER_DEPT36 = New Global.System.Data.DataColumn("OTHER_DEPT36", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT36)
            Me.columnOTHER_DEPT37 = New Global.System.Data.DataColumn("OTHER_DEPT37", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT37)
            Me.columnOTHER_DEPT38 = New Global.System.Data.DataColumn("OTHER_DEPT38", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT38)
            Me.columnOTHER_DEPT39 = New Global.System.Data.DataColumn("OTHER_DEPT39", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT39)
            Me.columnOTHER_DEPT40 = New Global.System.Data.DataColumn("OTHER_DEPT40", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT40)
            Me.columnOTHER_DEPT41 = New Global.System.Data.DataColumn("OTHER_DEPT41", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT41)
            Me.columnOTHER_DEPT42 = New Global.System.Data.DataColumn("OTHER_DEPT42", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT42)
            Me.columnOTHER_DEPT43 = New Global.System.Data.DataColumn("OTHER_DEPT43", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT43)
            Me.columnOTHER_DEPT44 = New Global.System.Data.DataColumn("OTHER_DEPT44", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT44)
            Me.columnOTHER_DEPT45 = New Global.System.Data.DataColumn("OTHER_DEPT45", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT45)
            Me.columnOTHER_DEPT46 = New Global.System.Data.DataColumn("OTHER_DEPT46", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT46)
            Me.columnOTHER_DEPT47 = New Global.System.Data.DataColumn("OTHER_DEPT47", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT47)
            Me.columnOTHER_DEPT48 = New Global.System.Data.DataColumn("OTHER_DEPT48", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT48)
            Me.columnOTHER_DEPT49 = New Global.System.Data.DataColumn("OTHER_DEPT49", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT49)
            Me.columnOTHER_DEPT50 = New Global.System.Data.DataColumn("OTHER_DEPT50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT50)
            Me.columnOTHER_DEPT51 = New Global.System.Data.DataColumn("OTHER_DEPT51", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT51)
            Me.columnOTHER_DEPT52 = New Global.System.Data.DataColumn("OTHER_DEPT52", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT52)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPATIENT_NO, Me.columnHSP_HISTORY_NO, Me.columnCH_NO}, true))
            Me.columnPATIENT_NO.AllowDBNull = false
            Me.columnPATIENT_NO.MaxLength = 10
            Me.columnHSP_HISTORY_NO.AllowDBNull = false
            Me.columnCH_NO.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLORRIRIA_OTHER_DEPTRow() As LORRIRIA_OTHER_DEPTRow
            Return CType(Me.NewRow,LORRIRIA_OTHER_DEPTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LORRIRIA_OTHER_DEPTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LORRIRIA_OTHER_DEPTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LORRIRIA_OTHER_DEPTRowChanged(Me, New LORRIRIA_OTHER_DEPTRowChangeEvent(CType(e.Row,LORRIRIA_OTHER_DEPTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LORRIRIA_OTHER_DEPTRowChanging(Me, New LORRIRIA_OTHER_DEPTRowChangeEvent(CType(e.Row,LORRIRIA_OTHER_DEPTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LORRIRIA_OTHER_DEPTRowDeleted(Me, New LORRIRIA_OTHER_DEPTRowChangeEvent(CType(e.Row,LORRIRIA_OTHER_DEPTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LORRIRIA_OTHER_DEPTRowDeleting(Me, New LORRIRIA_OTHER_DEPTRowChangeEvent(CType(e.Row,LORRIRIA_OTHER_DEPTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLORRIRIA_OTHER_DEPTRow(ByVal row As LORRIRIA_OTHER_DEPTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LORRIRIA_OTHER_DEPTDataSet = New LORRIRIA_OTHER_DEPTDataSet()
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
            attribute2.FixedValue = "LORRIRIA_OTHER_DEPTDataTable"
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
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class LORRIRIA_OTHER_DEPTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLORRIRIA_OTHER_DEPT As LORRIRIA_OTHER_DEPTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLORRIRIA_OTHER_DEPT = CType(Me.Table,LORRIRIA_OTHER_DEPTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PATIENT_NO() As String
            Get
                Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.PATIENT_NOColumn),String)
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.PATIENT_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_HISTORY_NO() As Integer
            Get
                Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.HSP_HISTORY_NOColumn),Integer)
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.HSP_HISTORY_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CH_NO() As Integer
            Get
                Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.CH_NOColumn),Integer)
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.CH_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT01() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT01Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT02() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT02Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT03() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT03Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT04() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT04Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT05() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT05Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT06() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT06Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT07() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT07Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT08() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT08Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT09() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT09Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT11() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT12() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT13() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT14() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT16() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT16Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT17() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT17Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT18() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT18Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT18' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT19() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT19Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT19' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT20() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT20Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT20' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT21() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT22() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT23() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT24() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT25() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT26() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT26Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT26' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT27() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT27Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT27' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT28() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT28Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT28' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT29() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT29Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT29' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT30() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT30Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT30' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT31() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT32() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT33() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT34() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT35() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT35Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT35' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT36() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT36Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT36' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT37() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT37Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT37' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT38() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT38Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT38' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT39() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT39Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT39' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT40() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT40Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT40' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT41() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT41Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT41' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT42() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT42Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT42' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT43() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT43Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT43' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT44() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT44Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT44' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT45() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT45Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT45' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT46() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT46Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT46' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT47() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT47Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT47' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT48() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT48Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT48' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT49() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT49Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT49' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT50' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT51() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT51Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT51' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OTHER_DEPT52() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT52Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'OTHER_DEPT52' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPDUSER_CD() As String
            Get
                Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.LASTUPDUSER_CDColumn),String)
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPD_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OTHER_DEPT.LASTUPD_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OTHER_DEPT' にある列 'LASTUPD_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OTHER_DEPT.LASTUPD_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT01Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT01Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT02Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT02Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT03Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT03Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT04Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT04Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT05Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT05Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT06Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT06Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT06Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT06Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT07Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT07Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT07Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT07Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT08Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT08Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT08Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT08Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT09Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT09Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT09Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT09Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT10Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT10Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT11Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT11Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT12Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT12Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT13Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT13Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT14Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT14Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT15Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT15Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT16Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT16Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT17Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT17Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT18Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT18Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT19Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT19Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT19Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT19Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT20Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT20Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT21Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT21Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT22Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT22Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT22Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT22Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT23Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT23Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT23Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT24Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT24Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT24Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT24Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT25Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT25Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT25Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT26Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT26Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT26Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT26Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT27Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT27Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT27Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT27Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT28Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT28Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT28Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT28Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT29Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT29Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT29Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT29Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT30Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT30Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT30Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT30Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT31Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT31Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT31Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT31Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT32Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT32Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT32Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT32Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT33Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT33Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT33Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT33Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT34Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT34Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT34Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT34Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT35Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT35Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT35Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT35Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT36Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT36Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT36Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT36Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT37Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT37Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT37Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT37Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT38Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT38Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT38Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT38Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT39Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT39Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT39Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT39Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT40Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT40Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT40Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT40Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT41Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT41Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT41Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT41Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT42Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT42Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT42Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT42Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT43Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT43Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT43Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT43Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT44Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT44Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT44Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT44Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT45Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT45Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT45Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT45Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT46Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT46Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT46Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT46Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT47Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT47Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT47Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT47Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT48Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT48Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT48Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT48Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT49Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT49Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT49Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT49Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT50Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT50Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT50Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT50Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT51Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT51Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT51Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT51Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOTHER_DEPT52Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT52Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOTHER_DEPT52Null()
            Me(Me.tableLORRIRIA_OTHER_DEPT.OTHER_DEPT52Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLASTUPD_DTNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OTHER_DEPT.LASTUPD_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLASTUPD_DTNull()
            Me(Me.tableLORRIRIA_OTHER_DEPT.LASTUPD_DTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class LORRIRIA_OTHER_DEPTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LORRIRIA_OTHER_DEPTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As LORRIRIA_OTHER_DEPTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As LORRIRIA_OTHER_DEPTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

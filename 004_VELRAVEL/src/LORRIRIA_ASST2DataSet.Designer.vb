Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LORRIRIA_ASST2DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class LORRIRIA_ASST2DataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLORRIRIA_ASST2 As LORRIRIA_ASST2DataTable
    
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
            If (Not (ds.Tables("LORRIRIA_ASST2")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_ASST2DataTable(ds.Tables("LORRIRIA_ASST2")))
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
    Public ReadOnly Property LORRIRIA_ASST2() As LORRIRIA_ASST2DataTable
        Get
            Return Me.tableLORRIRIA_ASST2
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
        Dim cln As LORRIRIA_ASST2DataSet = CType(MyBase.Clone,LORRIRIA_ASST2DataSet)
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
            If (Not (ds.Tables("LORRIRIA_ASST2")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_ASST2DataTable(ds.Tables("LORRIRIA_ASST2")))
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
        Me.tableLORRIRIA_ASST2 = CType(MyBase.Tables("LORRIRIA_ASST2"),LORRIRIA_ASST2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableLORRIRIA_ASST2) Is Nothing) Then
                Me.tableLORRIRIA_ASST2.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "LORRIRIA_ASST2DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/LORRIRIA_ASST2DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLORRIRIA_ASST2 = New LORRIRIA_ASST2DataTable()
        MyBase.Tables.Add(Me.tableLORRIRIA_ASST2)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLORRIRIA_ASST2() As Boolean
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
        Dim ds As LORRIRIA_ASST2DataSet = New LORRIRIA_ASST2DataSet()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LORRIRIA_ASST2DataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_ASST2Row)
        
        Private columnPATIENT_NO As Global.System.Data.DataColumn
        
        Private columnHSP_HISTORY_NO As Global.System.Data.DataColumn
        
        Private columnCH_NO As Global.System.Data.DataColumn
        
        Private columnTEXT1 As Global.System.Data.DataColumn
        
        Private columnTEXT2 As Global.System.Data.DataColumn
        
        Private columnTEXT3 As Global.System.Data.DataColumn
        
        Private columnTEXT4 As Global.System.Data.DataColumn
        
        Private columnTEXT5 As Global.System.Data.DataColumn
        
        Private columnTEXT6 As Global.System.Data.DataColumn
        
        Private columnTEXT7 As Global.System.Data.DataColumn
        
        Private columnTEXT8 As Global.System.Data.DataColumn
        
        Private columnTEXT9 As Global.System.Data.DataColumn
        
        Private columnTEXT10 As Global.System.Data.DataColumn
        
        Private columnTEXT11 As Global.System.Data.DataColumn
        
        Private columnTEXT12 As Global.System.Data.DataColumn
        
        Private columnNUMBER1 As Global.System.Data.DataColumn
        
        Private columnNUMBER2 As Global.System.Data.DataColumn
        
        Private columnNUMBER3 As Global.System.Data.DataColumn
        
        Private columnNUMBER4 As Global.System.Data.DataColumn
        
        Private columnNUMBER5 As Global.System.Data.DataColumn
        
        Private columnNUMBER6 As Global.System.Data.DataColumn
        
        Private columnNUMBER7 As Global.System.Data.DataColumn
        
        Private columnNUMBER8 As Global.System.Data.DataColumn
        
        Private columnNUMBER9 As Global.System.Data.DataColumn
        
        Private columnNUMBER10 As Global.System.Data.DataColumn
        
        Private columnNUMBER11 As Global.System.Data.DataColumn
        
        Private columnNUMBER12 As Global.System.Data.DataColumn
        
        Private columnDATE1 As Global.System.Data.DataColumn
        
        Private columnDATE2 As Global.System.Data.DataColumn
        
        Private columnDATE3 As Global.System.Data.DataColumn
        
        Private columnDATE4 As Global.System.Data.DataColumn
        
        Private columnDATE5 As Global.System.Data.DataColumn
        
        Private columnDATE6 As Global.System.Data.DataColumn
        
        Private columnDATE7 As Global.System.Data.DataColumn
        
        Private columnDATE8 As Global.System.Data.DataColumn
        
        Private columnDATE9 As Global.System.Data.DataColumn
        
        Private columnDATE10 As Global.System.Data.DataColumn
        
        Private columnDATE11 As Global.System.Data.DataColumn
        
        Private columnDATE12 As Global.System.Data.DataColumn
        
        Private columnCOMBO1 As Global.System.Data.DataColumn
        
        Private columnCOMBO2 As Global.System.Data.DataColumn
        
        Private columnCOMBO3 As Global.System.Data.DataColumn
        
        Private columnCOMBO4 As Global.System.Data.DataColumn
        
        Private columnCOMBO5 As Global.System.Data.DataColumn
        
        Private columnCOMBO6 As Global.System.Data.DataColumn
        
        Private columnCOMBO7 As Global.System.Data.DataColumn
        
        Private columnCOMBO8 As Global.System.Data.DataColumn
        
        Private columnCOMBO9 As Global.System.Data.DataColumn
        
        Private columnCOMBO10 As Global.System.Data.DataColumn
        
        Private columnCOMBO11 As Global.System.Data.DataColumn
        
        Private columnCOMBO12 As Global.System.Data.DataColumn
        
        Private columnTEXT13 As Global.System.Data.DataColumn
        
        Private columnTEXT14 As Global.System.Data.DataColumn
        
        Private columnTEXT15 As Global.System.Data.DataColumn
        
        Private columnTEXT16 As Global.System.Data.DataColumn
        
        Private columnTEXT17 As Global.System.Data.DataColumn
        
        Private columnTEXT18 As Global.System.Data.DataColumn
        
        Private columnTEXT19 As Global.System.Data.DataColumn
        
        Private columnTEXT20 As Global.System.Data.DataColumn
        
        Private columnTEXT21 As Global.System.Data.DataColumn
        
        Private columnTEXT22 As Global.System.Data.DataColumn
        
        Private columnTEXT23 As Global.System.Data.DataColumn
        
        Private columnTEXT24 As Global.System.Data.DataColumn
        
        Private columnTEXT25 As Global.System.Data.DataColumn
        
        Private columnTEXT26 As Global.System.Data.DataColumn
        
        Private columnTEXT27 As Global.System.Data.DataColumn
        
        Private columnTEXT28 As Global.System.Data.DataColumn
        
        Private columnTEXT29 As Global.System.Data.DataColumn
        
        Private columnTEXT30 As Global.System.Data.DataColumn
        
        Private columnNUMBER13 As Global.System.Data.DataColumn
        
        Private columnNUMBER14 As Global.System.Data.DataColumn
        
        Private columnNUMBER15 As Global.System.Data.DataColumn
        
        Private columnNUMBER16 As Global.System.Data.DataColumn
        
        Private columnNUMBER17 As Global.System.Data.DataColumn
        
        Private columnNUMBER18 As Global.System.Data.DataColumn
        
        Private columnNUMBER19 As Global.System.Data.DataColumn
        
        Private columnNUMBER20 As Global.System.Data.DataColumn
        
        Private columnNUMBER21 As Global.System.Data.DataColumn
        
        Private columnNUMBER22 As Global.System.Data.DataColumn
        
        Private columnNUMBER23 As Global.System.Data.DataColumn
        
        Private columnNUMBER24 As Global.System.Data.DataColumn
        
        Private columnNUMBER25 As Global.System.Data.DataColumn
        
        Private columnNUMBER26 As Global.System.Data.DataColumn
        
        Private columnNUMBER27 As Global.System.Data.DataColumn
        
        Private columnNUMBER28 As Global.System.Data.DataColumn
        
        Private columnNUMBER29 As Global.System.Data.DataColumn
        
        Private columnNUMBER30 As Global.System.Data.DataColumn
        
        Private columnCOMBO13 As Global.System.Data.DataColumn
        
        Private columnCOMBO14 As Global.System.Data.DataColumn
        
        Private columnCOMBO15 As Global.System.Data.DataColumn
        
        Private columnCOMBO16 As Global.System.Data.DataColumn
        
        Private columnCOMBO17 As Global.System.Data.DataColumn
        
        Private columnCOMBO18 As Global.System.Data.DataColumn
        
        Private columnCOMBO19 As Global.System.Data.DataColumn
        
        Private columnCOMBO20 As Global.System.Data.DataColumn
        
        Private columnCOMBO21 As Global.System.Data.DataColumn
        
        Private columnCOMBO22 As Global.System.Data.DataColumn
        
        Private columnCOMBO23 As Global.System.Data.DataColumn
        
        Private columnCOMBO24 As Global.System.Data.DataColumn
        
        Private columnCOMBO25 As Global.System.Data.DataColumn
        
        Private columnCOMBO26 As Global.System.Data.DataColumn
        
        Private columnCOMBO27 As Global.System.Data.DataColumn
        
        Private columnCOMBO28 As Global.System.Data.DataColumn
        
        Private columnCOMBO29 As Global.System.Data.DataColumn
        
        Private columnCOMBO30 As Global.System.Data.DataColumn
        
        Private columnCOMBO31 As Global.System.Data.DataColumn
        
        Private columnCOMBO32 As Global.System.Data.DataColumn
        
        Private columnCOMBO33 As Global.System.Data.DataColumn
        
        Private columnCOMBO34 As Global.System.Data.DataColumn
        
        Private columnCOMBO35 As Global.System.Data.DataColumn
        
        Private columnCOMBO36 As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LORRIRIA_ASST2"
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
        Public ReadOnly Property TEXT1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TEXT12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMBER11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER11
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_ASST2RowChanging As LORRIRIA_ASST2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_ASST2RowChanged As LORRIRIA_ASST2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_ASST2RowDeleting As LORRIRIA_ASST2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_ASST2RowDeleted As LORRIRIA_ASST2RowChangeEventHandler
    End Class
    
End Class

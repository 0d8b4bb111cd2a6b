Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LORRIRIA_ASST1DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class LORRIRIA_ASST1DataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLORRIRIA_ASST1 As LORRIRIA_ASST1DataTable
    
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
            If (Not (ds.Tables("LORRIRIA_ASST1")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_ASST1DataTable(ds.Tables("LORRIRIA_ASST1")))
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
    Public ReadOnly Property LORRIRIA_ASST1() As LORRIRIA_ASST1DataTable
        Get
            Return Me.tableLORRIRIA_ASST1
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
        Dim cln As LORRIRIA_ASST1DataSet = CType(MyBase.Clone,LORRIRIA_ASST1DataSet)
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
            If (Not (ds.Tables("LORRIRIA_ASST1")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_ASST1DataTable(ds.Tables("LORRIRIA_ASST1")))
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
        Me.tableLORRIRIA_ASST1 = CType(MyBase.Tables("LORRIRIA_ASST1"),LORRIRIA_ASST1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableLORRIRIA_ASST1) Is Nothing) Then
                Me.tableLORRIRIA_ASST1.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "LORRIRIA_ASST1DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/LORRIRIA_ASST1DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLORRIRIA_ASST1 = New LORRIRIA_ASST1DataTable()
        MyBase.Tables.Add(Me.tableLORRIRIA_ASST1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLORRIRIA_ASST1() As Boolean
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
        Dim ds As LORRIRIA_ASST1DataSet = New LORRIRIA_ASST1DataSet()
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
    Partial Public Class LORRIRIA_ASST1DataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_ASST1Row)
        
        Private columnPATIENT_NO As Global.System.Data.DataColumn
        
        Private columnHSP_HISTORY_NO As Global.System.Data.DataColumn
        
        Private columnCH_NO As Global.System.Data.DataColumn
        
        Private columnASST_ITM001 As Global.System.Data.DataColumn
        
        Private columnASST_ITM002 As Global.System.Data.DataColumn
        
        Private columnASST_ITM003 As Global.System.Data.DataColumn
        
        Private columnASST_ITM004 As Global.System.Data.DataColumn
        
        Private columnASST_ITM005 As Global.System.Data.DataColumn
        
        Private columnASST_ITM006 As Global.System.Data.DataColumn
        
        Private columnASST_ITM007 As Global.System.Data.DataColumn
        
        Private columnASST_ITM008 As Global.System.Data.DataColumn
        
        Private columnASST_ITM009 As Global.System.Data.DataColumn
        
        Private columnASST_ITM010 As Global.System.Data.DataColumn
        
        Private columnASST_ITM011 As Global.System.Data.DataColumn
        
        Private columnASST_ITM012 As Global.System.Data.DataColumn
        
        Private columnASST_ITM013 As Global.System.Data.DataColumn
        
        Private columnASST_ITM014 As Global.System.Data.DataColumn
        
        Private columnASST_ITM015 As Global.System.Data.DataColumn
        
        Private columnASST_ITM016 As Global.System.Data.DataColumn
        
        Private columnASST_ITM017 As Global.System.Data.DataColumn
        
        Private columnASST_ITM018 As Global.System.Data.DataColumn
        
        Private columnASST_ITM019 As Global.System.Data.DataColumn
        
        Private columnASST_ITM020 As Global.System.Data.DataColumn
        
        Private columnASST_ITM021 As Global.System.Data.DataColumn
        
        Private columnASST_ITM022 As Global.System.Data.DataColumn
        
        Private columnASST_ITM023 As Global.System.Data.DataColumn
        
        Private columnASST_ITM024 As Global.System.Data.DataColumn
        
        Private columnASST_ITM025 As Global.System.Data.DataColumn
        
        Private columnASST_ITM026 As Global.System.Data.DataColumn
        
        Private columnASST_ITM027 As Global.System.Data.DataColumn
        
        Private columnASST_ITM028 As Global.System.Data.DataColumn
        
        Private columnASST_ITM029 As Global.System.Data.DataColumn
        
        Private columnASST_ITM030 As Global.System.Data.DataColumn
        
        Private columnASST_ITM031 As Global.System.Data.DataColumn
        
        Private columnASST_ITM032 As Global.System.Data.DataColumn
        
        Private columnASST_ITM033 As Global.System.Data.DataColumn
        
        Private columnASST_ITM034 As Global.System.Data.DataColumn
        
        Private columnASST_ITM035 As Global.System.Data.DataColumn
        
        Private columnASST_ITM036 As Global.System.Data.DataColumn
        
        Private columnASST_ITM037 As Global.System.Data.DataColumn
        
        Private columnASST_ITM038 As Global.System.Data.DataColumn
        
        Private columnASST_ITM039 As Global.System.Data.DataColumn
        
        Private columnASST_ITM040 As Global.System.Data.DataColumn
        
        Private columnASST_ITM041 As Global.System.Data.DataColumn
        
        Private columnASST_ITM042 As Global.System.Data.DataColumn
        
        Private columnASST_ITM043 As Global.System.Data.DataColumn
        
        Private columnASST_ITM044 As Global.System.Data.DataColumn
        
        Private columnASST_ITM045 As Global.System.Data.DataColumn
        
        Private columnASST_ITM046 As Global.System.Data.DataColumn
        
        Private columnASST_ITM047 As Global.System.Data.DataColumn
        
        Private columnASST_ITM048 As Global.System.Data.DataColumn
        
        Private columnASST_ITM049 As Global.System.Data.DataColumn
        
        Private columnASST_ITM050 As Global.System.Data.DataColumn
        
        Private columnASST_ITM051 As Global.System.Data.DataColumn
        
        Private columnASST_ITM052 As Global.System.Data.DataColumn
        
        Private columnASST_ITM053 As Global.System.Data.DataColumn
        
        Private columnASST_ITM054 As Global.System.Data.DataColumn
        
        Private columnASST_ITM055 As Global.System.Data.DataColumn
        
        Private columnASST_ITM056 As Global.System.Data.DataColumn
        
        Private columnASST_ITM057 As Global.System.Data.DataColumn
        
        Private columnASST_ITM058 As Global.System.Data.DataColumn
        
        Private columnASST_ITM059 As Global.System.Data.DataColumn
        
        Private columnASST_ITM060 As Global.System.Data.DataColumn
        
        Private columnASST_ITM061 As Global.System.Data.DataColumn
        
        Private columnASST_ITM062 As Global.System.Data.DataColumn
        
        Private columnASST_ITM063 As Global.System.Data.DataColumn
        
        Private columnASST_ITM064 As Global.System.Data.DataColumn
        
        Private columnASST_ITM065 As Global.System.Data.DataColumn
        
        Private columnASST_ITM066 As Global.System.Data.DataColumn
        
        Private columnASST_ITM067 As Global.System.Data.DataColumn
        
        Private columnASST_ITM068 As Global.System.Data.DataColumn
        
        Private columnASST_ITM069 As Global.System.Data.DataColumn
        
        Private columnASST_ITM070 As Global.System.Data.DataColumn
        
        Private columnASST_ITM071 As Global.System.Data.DataColumn
        
        Private columnASST_ITM072 As Global.System.Data.DataColumn
        
        Private columnASST_ITM073 As Global.System.Data.DataColumn
        
        Private columnASST_ITM074 As Global.System.Data.DataColumn
        
        Private columnASST_ITM075 As Global.System.Data.DataColumn
        
        Private columnASST_ITM076 As Global.System.Data.DataColumn
        
        Private columnASST_ITM077 As Global.System.Data.DataColumn
        
        Private columnASST_ITM078 As Global.System.Data.DataColumn
        
        Private columnASST_ITM079 As Global.System.Data.DataColumn
        
        Private columnASST_ITM080 As Global.System.Data.DataColumn
        
        Private columnASST_ITM081 As Global.System.Data.DataColumn
        
        Private columnASST_ITM082 As Global.System.Data.DataColumn
        
        Private columnASST_ITM083 As Global.System.Data.DataColumn
        
        Private columnASST_ITM084 As Global.System.Data.DataColumn
        
        Private columnASST_ITM085 As Global.System.Data.DataColumn
        
        Private columnASST_ITM086 As Global.System.Data.DataColumn
        
        Private columnASST_ITM087 As Global.System.Data.DataColumn
        
        Private columnASST_ITM088 As Global.System.Data.DataColumn
        
        Private columnASST_ITM089 As Global.System.Data.DataColumn
        
        Private columnASST_ITM090 As Global.System.Data.DataColumn
        
        Private columnASST_ITM091 As Global.System.Data.DataColumn
        
        Private columnASST_ITM092 As Global.System.Data.DataColumn
        
        Private columnASST_ITM093 As Global.System.Data.DataColumn
        
        Private columnASST_ITM094 As Global.System.Data.DataColumn
        
        Private columnASST_ITM095 As Global.System.Data.DataColumn
        
        Private columnASST_ITM096 As Global.System.Data.DataColumn
        
        Private columnASST_ITM097 As Global.System.Data.DataColumn
        
        Private columnASST_ITM098 As Global.System.Data.DataColumn
        
        Private columnASST_ITM099 As Global.System.Data.DataColumn
        
        Private columnASST_ITM100 As Global.System.Data.DataColumn
        
        Private columnASST_ITM101 As Global.System.Data.DataColumn
        
        Private columnASST_ITM102 As Global.System.Data.DataColumn
        
        Private columnASST_ITM103 As Global.System.Data.DataColumn
        
        Private columnASST_ITM104 As Global.System.Data.DataColumn
        
        Private columnASST_ITM105 As Global.System.Data.DataColumn
        
        Private columnASST_ITM106 As Global.System.Data.DataColumn
        
        Private columnASST_ITM107 As Global.System.Data.DataColumn
        
        Private columnASST_ITM108 As Global.System.Data.DataColumn
        
        Private columnASST_ITM109 As Global.System.Data.DataColumn
        
        Private columnASST_ITM110 As Global.System.Data.DataColumn
        
        Private columnASST_ITM111 As Global.System.Data.DataColumn
        
        Private columnASST_ITM112 As Global.System.Data.DataColumn
        
        Private columnASST_ITM113 As Global.System.Data.DataColumn
        
        Private columnASST_ITM114 As Global.System.Data.DataColumn
        
        Private columnASST_ITM115 As Global.System.Data.DataColumn
        
        Private columnASST_ITM116 As Global.System.Data.DataColumn
        
        Private columnASST_ITM117 As Global.System.Data.DataColumn
        
        Private columnASST_ITM118 As Global.System.Data.DataColumn
        
        Private columnASST_ITM119 As Global.System.Data.DataColumn
        
        Private columnASST_ITM120 As Global.System.Data.DataColumn
        
        Private columnASST_ITM121 As Global.System.Data.DataColumn
        
        Private columnASST_ITM122 As Global.System.Data.DataColumn
        
        Private columnASST_ITM123 As Global.System.Data.DataColumn
        
        Private columnASST_ITM124 As Global.System.Data.DataColumn
        
        Private columnASST_ITM125 As Global.System.Data.DataColumn
        
        Private columnASST_ITM126 As Global.System.Data.DataColumn
        
        Private columnASST_ITM127 As Global.System.Data.DataColumn
        
        Private columnASST_ITM128 As Global.System.Data.DataColumn
        
        Private columnASST_ITM129 As Global.System.Data.DataColumn
        
        Private columnASST_ITM130 As Global.System.Data.DataColumn
        
        Private columnASST_ITM131 As Global.System.Data.DataColumn
        
        Private columnASST_ITM132 As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LORRIRIA_ASST1"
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
        Public ReadOnly Property ASST_ITM001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM005
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM006
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM007
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM009Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM009
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_ITM016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM016
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_ASST1RowChanging As LORRIRIA_ASST1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_ASST1RowChanged As LORRIRIA_ASST1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_ASST1RowDeleting As LORRIRIA_ASST1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_ASST1RowDeleted As LORRIRIA_ASST1RowChangeEventHandler
        
    End Class
    
End Class

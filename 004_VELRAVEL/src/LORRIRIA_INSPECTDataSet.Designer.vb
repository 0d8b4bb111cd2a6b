Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LORRIRIA_INSPECTDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class LORRIRIA_INSPECTDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLORRIRIA_INSPECT As LORRIRIA_INSPECTDataTable
    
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
            If (Not (ds.Tables("LORRIRIA_INSPECT")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_INSPECTDataTable(ds.Tables("LORRIRIA_INSPECT")))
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
    Public ReadOnly Property LORRIRIA_INSPECT() As LORRIRIA_INSPECTDataTable
        Get
            Return Me.tableLORRIRIA_INSPECT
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
        Dim cln As LORRIRIA_INSPECTDataSet = CType(MyBase.Clone,LORRIRIA_INSPECTDataSet)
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
            If (Not (ds.Tables("LORRIRIA_INSPECT")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_INSPECTDataTable(ds.Tables("LORRIRIA_INSPECT")))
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
        Me.tableLORRIRIA_INSPECT = CType(MyBase.Tables("LORRIRIA_INSPECT"),LORRIRIA_INSPECTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLORRIRIA_INSPECT) Is Nothing) Then
                Me.tableLORRIRIA_INSPECT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "LORRIRIA_INSPECTDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/LORRIRIA_INSPECTDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLORRIRIA_INSPECT = New LORRIRIA_INSPECTDataTable()
        MyBase.Tables.Add(Me.tableLORRIRIA_INSPECT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLORRIRIA_INSPECT() As Boolean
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
        Dim ds As LORRIRIA_INSPECTDataSet = New LORRIRIA_INSPECTDataSet()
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
    Partial Public Class LORRIRIA_INSPECTDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_INSPECTRow)
        
        Private columnPATIENT_NO As Global.System.Data.DataColumn
        
        Private columnHSP_HISTORY_NO As Global.System.Data.DataColumn
        
        Private columnCH_NO As Global.System.Data.DataColumn
        
        Private columnINSPECT1_DT As Global.System.Data.DataColumn
        
        Private columnINSPECT2_DT As Global.System.Data.DataColumn
        
        Private columnINSPECT3_DT As Global.System.Data.DataColumn
        
        Private columnINSPECT001_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT001_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT001_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR001_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT002_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT002_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT002_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR002_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT003_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT003_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT003_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR003_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT004_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT004_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT004_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR004_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT005_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT005_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT005_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR005_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT006_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT006_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT006_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR006_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT007_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT007_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT007_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR007_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT008_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT008_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT008_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR008_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT009_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT009_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT009_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR009_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT010_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT010_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT010_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR010_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT011_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT011_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT011_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR011_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT012_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT012_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT012_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR012_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT013_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT013_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT013_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR013_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT014_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT014_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT014_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR014_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT015_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT015_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT015_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR015_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT016_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT016_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT016_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR016_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT017_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT017_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT017_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR017_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT018_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT018_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT018_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR018_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT019_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT019_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT019_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR019_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT020_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT020_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT020_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR020_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT021_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT021_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT021_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR021_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT022_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT022_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT022_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR022_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT023_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT023_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT023_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR023_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT024_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT024_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT024_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR024_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT025_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT025_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT025_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR025_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT026_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT026_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT026_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR026_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT027_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT027_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT027_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR027_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT028_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT028_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT028_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR028_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT029_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT029_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT029_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR029_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT030_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT030_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT030_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR030_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT031_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT031_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT031_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR031_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT032_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT032_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT032_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR032_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT033_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT033_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT033_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR033_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT034_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT034_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT034_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR034_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT035_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT035_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT035_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR035_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT036_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT036_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT036_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR036_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT037_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT037_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT037_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR037_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT038_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT038_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT038_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR038_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT039_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT039_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT039_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR039_CD As Global.System.Data.DataColumn
        
        Private columnINSPECT040_1 As Global.System.Data.DataColumn
        
        Private columnINSPECT040_2 As Global.System.Data.DataColumn
        
        Private columnINSPECT040_3 As Global.System.Data.DataColumn
        
        Private columnDOCTOR040_CD As Global.System.Data.DataColumn
        
        Private columnAUDITOR_CD As Global.System.Data.DataColumn
        
        Private columnFINISHING_FLG As Global.System.Data.DataColumn
        
        Private columnINSPECT_FINISHING_DT As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LORRIRIA_INSPECT"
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
        Public ReadOnly Property INSPECT1_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT1_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INSPECT2_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT2_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INSPECT3_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT3_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INSPECT001_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT001_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INSPECT001_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT001_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INSPECT001_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT001_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOCTOR001_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR001_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INSPECT002_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT002_1
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_INSPECTRowChanging As LORRIRIA_INSPECTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_INSPECTRowChanged As LORRIRIA_INSPECTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_INSPECTRowDeleting As LORRIRIA_INSPECTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_INSPECTRowDeleted As LORRIRIA_INSPECTRowChangeEventHandler
        
    End Class
    
End Class

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MTM_DISEASEDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class MTM_DISEASEDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableMTM_DISEASE As MTM_DISEASEDataTable
    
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
            If (Not (ds.Tables("MTM_DISEASE")) Is Nothing) Then
                MyBase.Tables.Add(New MTM_DISEASEDataTable(ds.Tables("MTM_DISEASE")))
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
    Public ReadOnly Property MTM_DISEASE() As MTM_DISEASEDataTable
        Get
            Return Me.tableMTM_DISEASE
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
        Dim cln As MTM_DISEASEDataSet = CType(MyBase.Clone,MTM_DISEASEDataSet)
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
            If (Not (ds.Tables("MTM_DISEASE")) Is Nothing) Then
                MyBase.Tables.Add(New MTM_DISEASEDataTable(ds.Tables("MTM_DISEASE")))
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
        Me.tableMTM_DISEASE = CType(MyBase.Tables("MTM_DISEASE"),MTM_DISEASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMTM_DISEASE) Is Nothing) Then
                Me.tableMTM_DISEASE.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "MTM_DISEASEDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/MTM_DISEASEDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMTM_DISEASE = New MTM_DISEASEDataTable()
        MyBase.Tables.Add(Me.tableMTM_DISEASE)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMTM_DISEASE() As Boolean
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
        Dim ds As MTM_DISEASEDataSet = New MTM_DISEASEDataSet()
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
    Public Delegate Sub MTM_DISEASERowChangeEventHandler(ByVal sender As Object, ByVal e As MTM_DISEASERowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MTM_DISEASEDataTable
        Inherits Global.System.Data.TypedTableBase(Of MTM_DISEASERow)
        
        Private columnMNG_DIV As Global.System.Data.DataColumn
        
        Private columnMNG_NO As Global.System.Data.DataColumn
        
        Private columnDISEASE_NM As Global.System.Data.DataColumn
        
        Private columnDISEASE_KNM As Global.System.Data.DataColumn
        
        Private columnICD10_CD As Global.System.Data.DataColumn
        
        Private columnL_GRP_CD As Global.System.Data.DataColumn
        
        Private columnM_GRP_CD As Global.System.Data.DataColumn
        
        Private columnS_GRP_CD As Global.System.Data.DataColumn
        
        Private columnGRP300_CD As Global.System.Data.DataColumn
        
        Private columnA_GRP_CD As Global.System.Data.DataColumn
        
        Private columnB_GRP_CD As Global.System.Data.DataColumn
        
        Private columnC_GRP_CD As Global.System.Data.DataColumn
        
        Private columnDEATH_GRP_CD As Global.System.Data.DataColumn
        
        Private columnICD10_PLURAL_GRP_CD As Global.System.Data.DataColumn
        
        Private columnADOPTION_DIV As Global.System.Data.DataColumn
        
        Private columnDISEASE_EXCHANGE_CD As Global.System.Data.DataColumn
        
        Private columnICD10_ACCURACY As Global.System.Data.DataColumn
        
        Private columnPLURAL_ICD_CANDIDATE As Global.System.Data.DataColumn
        
        Private columnRECEIPT_CD As Global.System.Data.DataColumn
        
        Private columnRECEIPT_SPT_NM As Global.System.Data.DataColumn
        
        Private columnRECEIPT_SPT_ACCURACY As Global.System.Data.DataColumn
        
        Private columnSINGLE_UNUSE_DIV As Global.System.Data.DataColumn
        
        Private columnEXCLUDE_INSURANCE_DIV As Global.System.Data.DataColumn
        
        Private columnNONDSP_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP1_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP2_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP3_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP4_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP5_FLG As Global.System.Data.DataColumn
        
        Private columnABBREVIATION As Global.System.Data.DataColumn
        
        Private columnHSP_DISEASE_CD As Global.System.Data.DataColumn
        
        Private columnUPDATE_DT As Global.System.Data.DataColumn
        
        Private columnCHANGE_HISTORY_NO As Global.System.Data.DataColumn
        
        Private columnDESTINATION_DISEASE_MNG_NO As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MTM_DISEASE"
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
        Public ReadOnly Property MNG_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMNG_DIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MNG_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMNG_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_KNMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_KNM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD10_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD10_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property S_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GRP300_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGRP300_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property B_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnB_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEATH_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEATH_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD10_PLURAL_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD10_PLURAL_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ADOPTION_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnADOPTION_DIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_EXCHANGE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_EXCHANGE_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD10_ACCURACYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD10_ACCURACY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PLURAL_ICD_CANDIDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLURAL_ICD_CANDIDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RECEIPT_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRECEIPT_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RECEIPT_SPT_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRECEIPT_SPT_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RECEIPT_SPT_ACCURACYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRECEIPT_SPT_ACCURACY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SINGLE_UNUSE_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSINGLE_UNUSE_DIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EXCLUDE_INSURANCE_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXCLUDE_INSURANCE_DIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NONDSP_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNONDSP_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DSP_GRP1_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSP_GRP1_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DSP_GRP2_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSP_GRP2_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DSP_GRP3_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSP_GRP3_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DSP_GRP4_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSP_GRP4_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DSP_GRP5_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSP_GRP5_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ABBREVIATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnABBREVIATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HSP_DISEASE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_DISEASE_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UPDATE_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUPDATE_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CHANGE_HISTORY_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHANGE_HISTORY_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DESTINATION_DISEASE_MNG_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESTINATION_DISEASE_MNG_NO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MTM_DISEASERow
            Get
                Return CType(Me.Rows(index),MTM_DISEASERow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_DISEASERowChanging As MTM_DISEASERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_DISEASERowChanged As MTM_DISEASERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_DISEASERowDeleting As MTM_DISEASERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_DISEASERowDeleted As MTM_DISEASERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddMTM_DISEASERow(ByVal row As MTM_DISEASERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddMTM_DISEASERow(ByVal MNG_DIV As String, ByVal MNG_NO As Integer, ByVal DISEASE_NM As String, ByVal DISEASE_KNM As String, ByVal ICD10_CD As String, ByVal L_GRP_CD As String, ByVal M_GRP_CD As String, ByVal S_GRP_CD As String, ByVal GRP300_CD As String, ByVal A_GRP_CD As String, ByVal B_GRP_CD As String, ByVal C_GRP_CD As String, ByVal DEATH_GRP_CD As String, ByVal ICD10_PLURAL_GRP_CD As String, ByVal ADOPTION_DIV As String, ByVal DISEASE_EXCHANGE_CD As String, ByVal ICD10_ACCURACY As String, ByVal PLURAL_ICD_CANDIDATE As String, ByVal RECEIPT_CD As String, ByVal RECEIPT_SPT_NM As String, ByVal RECEIPT_SPT_ACCURACY As String, ByVal SINGLE_UNUSE_DIV As String, ByVal EXCLUDE_INSURANCE_DIV As String, ByVal NONDSP_FLG As Integer, ByVal DSP_GRP1_FLG As Integer, ByVal DSP_GRP2_FLG As Integer, ByVal DSP_GRP3_FLG As Integer, ByVal DSP_GRP4_FLG As Integer, ByVal DSP_GRP5_FLG As Integer, ByVal ABBREVIATION As String, ByVal HSP_DISEASE_CD As String, ByVal UPDATE_DT As String, ByVal CHANGE_HISTORY_NO As String, ByVal DESTINATION_DISEASE_MNG_NO As String, ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Date) As MTM_DISEASERow
            Dim rowMTM_DISEASERow As MTM_DISEASERow = CType(Me.NewRow,MTM_DISEASERow)
            Dim columnValuesArray() As Object = New Object() {MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, ICD10_CD, L_GRP_CD, M_GRP_CD, S_GRP_CD, GRP300_CD, A_GRP_CD, B_GRP_CD, C_GRP_CD, DEATH_GRP_CD, ICD10_PLURAL_GRP_CD, ADOPTION_DIV, DISEASE_EXCHANGE_CD, ICD10_ACCURACY, PLURAL_ICD_CANDIDATE, RECEIPT_CD, RECEIPT_SPT_NM, RECEIPT_SPT_ACCURACY, SINGLE_UNUSE_DIV, EXCLUDE_INSURANCE_DIV, NONDSP_FLG, DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG, DSP_GRP5_FLG, ABBREVIATION, HSP_DISEASE_CD, UPDATE_DT, CHANGE_HISTORY_NO, DESTINATION_DISEASE_MNG_NO, LASTUPDUSER_CD, LASTUPD_DT}
            rowMTM_DISEASERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMTM_DISEASERow)
            Return rowMTM_DISEASERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByMNG_DIVMNG_NO(ByVal MNG_DIV As String, ByVal MNG_NO As Integer) As MTM_DISEASERow
            Return CType(Me.Rows.Find(New Object() {MNG_DIV, MNG_NO}),MTM_DISEASERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MTM_DISEASEDataTable = CType(MyBase.Clone,MTM_DISEASEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MTM_DISEASEDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnMNG_DIV = MyBase.Columns("MNG_DIV")
            Me.columnMNG_NO = MyBase.Columns("MNG_NO")
            Me.columnDISEASE_NM = MyBase.Columns("DISEASE_NM")
            Me.columnDISEASE_KNM = MyBase.Columns("DISEASE_KNM")
            Me.columnICD10_CD = MyBase.Columns("ICD10_CD")
            Me.columnL_GRP_CD = MyBase.Columns("L_GRP_CD")
            Me.columnM_GRP_CD = MyBase.Columns("M_GRP_CD")
            Me.columnS_GRP_CD = MyBase.Columns("S_GRP_CD")
            Me.columnGRP300_CD = MyBase.Columns("GRP300_CD")
            Me.columnA_GRP_CD = MyBase.Columns("A_GRP_CD")
            Me.columnB_GRP_CD = MyBase.Columns("B_GRP_CD")
            Me.columnC_GRP_CD = MyBase.Columns("C_GRP_CD")
            Me.columnDEATH_GRP_CD = MyBase.Columns("DEATH_GRP_CD")
            Me.columnICD10_PLURAL_GRP_CD = MyBase.Columns("ICD10_PLURAL_GRP_CD")
            Me.columnADOPTION_DIV = MyBase.Columns("ADOPTION_DIV")
            Me.columnDISEASE_EXCHANGE_CD = MyBase.Columns("DISEASE_EXCHANGE_CD")
            Me.columnICD10_ACCURACY = MyBase.Columns("ICD10_ACCURACY")
            Me.columnPLURAL_ICD_CANDIDATE = MyBase.Columns("PLURAL_ICD_CANDIDATE")
            Me.columnRECEIPT_CD = MyBase.Columns("RECEIPT_CD")
            Me.columnRECEIPT_SPT_NM = MyBase.Columns("RECEIPT_SPT_NM")
            Me.columnRECEIPT_SPT_ACCURACY = MyBase.Columns("RECEIPT_SPT_ACCURACY")
            Me.columnSINGLE_UNUSE_DIV = MyBase.Columns("SINGLE_UNUSE_DIV")
            Me.columnEXCLUDE_INSURANCE_DIV = MyBase.Columns("EXCLUDE_INSURANCE_DIV")
            Me.columnNONDSP_FLG = MyBase.Columns("NONDSP_FLG")
            Me.columnDSP_GRP1_FLG = MyBase.Columns("DSP_GRP1_FLG")
            Me.columnDSP_GRP2_FLG = MyBase.Columns("DSP_GRP2_FLG")
            Me.columnDSP_GRP3_FLG = MyBase.Columns("DSP_GRP3_FLG")
            Me.columnDSP_GRP4_FLG = MyBase.Columns("DSP_GRP4_FLG")
            Me.columnDSP_GRP5_FLG = MyBase.Columns("DSP_GRP5_FLG")
            Me.columnABBREVIATION = MyBase.Columns("ABBREVIATION")
            Me.columnHSP_DISEASE_CD = MyBase.Columns("HSP_DISEASE_CD")
            Me.columnUPDATE_DT = MyBase.Columns("UPDATE_DT")
            Me.columnCHANGE_HISTORY_NO = MyBase.Columns("CHANGE_HISTORY_NO")
            Me.columnDESTINATION_DISEASE_MNG_NO = MyBase.Columns("DESTINATION_DISEASE_MNG_NO")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMNG_DIV = New Global.System.Data.DataColumn("MNG_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMNG_DIV)
            Me.columnMNG_NO = New Global.System.Data.DataColumn("MNG_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMNG_NO)
            Me.columnDISEASE_NM = New Global.System.Data.DataColumn("DISEASE_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_NM)
            Me.columnDISEASE_KNM = New Global.System.Data.DataColumn("DISEASE_KNM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_KNM)
            Me.columnICD10_CD = New Global.System.Data.DataColumn("ICD10_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD10_CD)
            Me.columnL_GRP_CD = New Global.System.Data.DataColumn("L_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL_GRP_CD)
            Me.columnM_GRP_CD = New Global.System.Data.DataColumn("M_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM_GRP_CD)
            Me.columnS_GRP_CD = New Global.System.Data.DataColumn("S_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_GRP_CD)
            Me.columnGRP300_CD = New Global.System.Data.DataColumn("GRP300_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRP300_CD)
            Me.columnA_GRP_CD = New Global.System.Data.DataColumn("A_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_GRP_CD)
            Me.columnB_GRP_CD = New Global.System.Data.DataColumn("B_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB_GRP_CD)
            Me.columnC_GRP_CD = New Global.System.Data.DataColumn("C_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_GRP_CD)
            Me.columnDEATH_GRP_CD = New Global.System.Data.DataColumn("DEATH_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEATH_GRP_CD)
            Me.columnICD10_PLURAL_GRP_CD = New Global.System.Data.DataColumn("ICD10_PLURAL_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD10_PLURAL_GRP_CD)
            Me.columnADOPTION_DIV = New Global.System.Data.DataColumn("ADOPTION_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADOPTION_DIV)
            Me.columnDISEASE_EXCHANGE_CD = New Global.System.Data.DataColumn("DISEASE_EXCHANGE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_EXCHANGE_CD)
            Me.columnICD10_ACCURACY = New Global.System.Data.DataColumn("ICD10_ACCURACY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD10_ACCURACY)
            Me.columnPLURAL_ICD_CANDIDATE = New Global.System.Data.DataColumn("PLURAL_ICD_CANDIDATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLURAL_ICD_CANDIDATE)
            Me.columnRECEIPT_CD = New Global.System.Data.DataColumn("RECEIPT_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRECEIPT_CD)
            Me.columnRECEIPT_SPT_NM = New Global.System.Data.DataColumn("RECEIPT_SPT_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRECEIPT_SPT_NM)
            Me.columnRECEIPT_SPT_ACCURACY = New Global.System.Data.DataColumn("RECEIPT_SPT_ACCURACY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRECEIPT_SPT_ACCURACY)
            Me.columnSINGLE_UNUSE_DIV = New Global.System.Data.DataColumn("SINGLE_UNUSE_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSINGLE_UNUSE_DIV)
            Me.columnEXCLUDE_INSURANCE_DIV = New Global.System.Data.DataColumn("EXCLUDE_INSURANCE_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXCLUDE_INSURANCE_DIV)
            Me.columnNONDSP_FLG = New Global.System.Data.DataColumn("NONDSP_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNONDSP_FLG)
            Me.columnDSP_GRP1_FLG = New Global.System.Data.DataColumn("DSP_GRP1_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSP_GRP1_FLG)
            Me.columnDSP_GRP2_FLG = New Global.System.Data.DataColumn("DSP_GRP2_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSP_GRP2_FLG)
            Me.columnDSP_GRP3_FLG = New Global.System.Data.DataColumn("DSP_GRP3_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSP_GRP3_FLG)
            Me.columnDSP_GRP4_FLG = New Global.System.Data.DataColumn("DSP_GRP4_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSP_GRP4_FLG)
            Me.columnDSP_GRP5_FLG = New Global.System.Data.DataColumn("DSP_GRP5_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSP_GRP5_FLG)
            Me.columnABBREVIATION = New Global.System.Data.DataColumn("ABBREVIATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnABBREVIATION)
            Me.columnHSP_DISEASE_CD = New Global.System.Data.DataColumn("HSP_DISEASE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_DISEASE_CD)
            Me.columnUPDATE_DT = New Global.System.Data.DataColumn("UPDATE_DT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPDATE_DT)
            Me.columnCHANGE_HISTORY_NO = New Global.System.Data.DataColumn("CHANGE_HISTORY_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHANGE_HISTORY_NO)
            Me.columnDESTINATION_DISEASE_MNG_NO = New Global.System.Data.DataColumn("DESTINATION_DISEASE_MNG_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESTINATION_DISEASE_MNG_NO)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMNG_DIV, Me.columnMNG_NO}, true))
            Me.columnMNG_DIV.AllowDBNull = false
            Me.columnMNG_DIV.MaxLength = 1
            Me.columnMNG_NO.AllowDBNull = false
            Me.columnDISEASE_NM.MaxLength = 60
            Me.columnDISEASE_KNM.MaxLength = 100
            Me.columnICD10_CD.MaxLength = 6
            Me.columnL_GRP_CD.MaxLength = 2
            Me.columnM_GRP_CD.MaxLength = 3
            Me.columnS_GRP_CD.MaxLength = 3
            Me.columnGRP300_CD.MaxLength = 3
            Me.columnA_GRP_CD.MaxLength = 5
            Me.columnB_GRP_CD.MaxLength = 5
            Me.columnC_GRP_CD.MaxLength = 5
            Me.columnDEATH_GRP_CD.MaxLength = 5
            Me.columnICD10_PLURAL_GRP_CD.MaxLength = 6
            Me.columnADOPTION_DIV.MaxLength = 1
            Me.columnDISEASE_EXCHANGE_CD.MaxLength = 4
            Me.columnICD10_ACCURACY.MaxLength = 3
            Me.columnPLURAL_ICD_CANDIDATE.MaxLength = 150
            Me.columnRECEIPT_CD.MaxLength = 33
            Me.columnRECEIPT_SPT_NM.MaxLength = 30
            Me.columnRECEIPT_SPT_ACCURACY.MaxLength = 1
            Me.columnSINGLE_UNUSE_DIV.MaxLength = 2
            Me.columnEXCLUDE_INSURANCE_DIV.MaxLength = 1
            Me.columnABBREVIATION.MaxLength = 20
            Me.columnHSP_DISEASE_CD.MaxLength = 10
            Me.columnUPDATE_DT.MaxLength = 8
            Me.columnCHANGE_HISTORY_NO.MaxLength = 3
            Me.columnDESTINATION_DISEASE_MNG_NO.MaxLength = 8
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewMTM_DISEASERow() As MTM_DISEASERow
            Return CType(Me.NewRow,MTM_DISEASERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MTM_DISEASERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MTM_DISEASERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MTM_DISEASERowChangedEvent) Is Nothing) Then
                RaiseEvent MTM_DISEASERowChanged(Me, New MTM_DISEASERowChangeEvent(CType(e.Row,MTM_DISEASERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MTM_DISEASERowChangingEvent) Is Nothing) Then
                RaiseEvent MTM_DISEASERowChanging(Me, New MTM_DISEASERowChangeEvent(CType(e.Row,MTM_DISEASERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MTM_DISEASERowDeletedEvent) Is Nothing) Then
                RaiseEvent MTM_DISEASERowDeleted(Me, New MTM_DISEASERowChangeEvent(CType(e.Row,MTM_DISEASERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MTM_DISEASERowDeletingEvent) Is Nothing) Then
                RaiseEvent MTM_DISEASERowDeleting(Me, New MTM_DISEASERowChangeEvent(CType(e.Row,MTM_DISEASERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveMTM_DISEASERow(ByVal row As MTM_DISEASERow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MTM_DISEASEDataSet = New MTM_DISEASEDataSet()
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
            attribute2.FixedValue = "MTM_DISEASEDataTable"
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
    Partial Public Class MTM_DISEASERow
        Inherits Global.System.Data.DataRow
        
        Private tableMTM_DISEASE As MTM_DISEASEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMTM_DISEASE = CType(Me.Table,MTM_DISEASEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MNG_DIV() As String
            Get
                Return CType(Me(Me.tableMTM_DISEASE.MNG_DIVColumn),String)
            End Get
            Set
                Me(Me.tableMTM_DISEASE.MNG_DIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MNG_NO() As Integer
            Get
                Return CType(Me(Me.tableMTM_DISEASE.MNG_NOColumn),Integer)
            End Get
            Set
                Me(Me.tableMTM_DISEASE.MNG_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DISEASE_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DISEASE_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DISEASE_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_KNM() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DISEASE_KNMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DISEASE_KNM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DISEASE_KNMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD10_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.ICD10_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'ICD10_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.ICD10_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.L_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'L_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.L_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.M_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'M_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.M_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.S_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'S_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.S_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GRP300_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.GRP300_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'GRP300_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.GRP300_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.A_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'A_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.A_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property B_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.B_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'B_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.B_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.C_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'C_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.C_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEATH_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DEATH_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DEATH_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DEATH_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD10_PLURAL_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.ICD10_PLURAL_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'ICD10_PLURAL_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.ICD10_PLURAL_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ADOPTION_DIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.ADOPTION_DIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'ADOPTION_DIV' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.ADOPTION_DIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_EXCHANGE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DISEASE_EXCHANGE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DISEASE_EXCHANGE_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DISEASE_EXCHANGE_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD10_ACCURACY() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.ICD10_ACCURACYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'ICD10_ACCURACY' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.ICD10_ACCURACYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PLURAL_ICD_CANDIDATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.PLURAL_ICD_CANDIDATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'PLURAL_ICD_CANDIDATE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.PLURAL_ICD_CANDIDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RECEIPT_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.RECEIPT_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'RECEIPT_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.RECEIPT_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RECEIPT_SPT_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.RECEIPT_SPT_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'RECEIPT_SPT_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.RECEIPT_SPT_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RECEIPT_SPT_ACCURACY() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.RECEIPT_SPT_ACCURACYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'RECEIPT_SPT_ACCURACY' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.RECEIPT_SPT_ACCURACYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SINGLE_UNUSE_DIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.SINGLE_UNUSE_DIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'SINGLE_UNUSE_DIV' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.SINGLE_UNUSE_DIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EXCLUDE_INSURANCE_DIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.EXCLUDE_INSURANCE_DIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'EXCLUDE_INSURANCE_DIV' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.EXCLUDE_INSURANCE_DIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NONDSP_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.NONDSP_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'NONDSP_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.NONDSP_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP1_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DSP_GRP1_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DSP_GRP1_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DSP_GRP1_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP2_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DSP_GRP2_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DSP_GRP2_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DSP_GRP2_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP3_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DSP_GRP3_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DSP_GRP3_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DSP_GRP3_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP4_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DSP_GRP4_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DSP_GRP4_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DSP_GRP4_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP5_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DSP_GRP5_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DSP_GRP5_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DSP_GRP5_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ABBREVIATION() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.ABBREVIATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'ABBREVIATION' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.ABBREVIATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_DISEASE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.HSP_DISEASE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'HSP_DISEASE_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.HSP_DISEASE_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UPDATE_DT() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.UPDATE_DTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'UPDATE_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.UPDATE_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHANGE_HISTORY_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.CHANGE_HISTORY_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'CHANGE_HISTORY_NO' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.CHANGE_HISTORY_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DESTINATION_DISEASE_MNG_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.DESTINATION_DISEASE_MNG_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'DESTINATION_DISEASE_MNG_NO' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.DESTINATION_DISEASE_MNG_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPDUSER_CD() As String
            Get
                Return CType(Me(Me.tableMTM_DISEASE.LASTUPDUSER_CDColumn),String)
            End Get
            Set
                Me(Me.tableMTM_DISEASE.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPD_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMTM_DISEASE.LASTUPD_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE' にある列 'LASTUPD_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DISEASE.LASTUPD_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_NMNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DISEASE_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_NMNull()
            Me(Me.tableMTM_DISEASE.DISEASE_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_KNMNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DISEASE_KNMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_KNMNull()
            Me(Me.tableMTM_DISEASE.DISEASE_KNMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD10_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.ICD10_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD10_CDNull()
            Me(Me.tableMTM_DISEASE.ICD10_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsL_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.L_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetL_GRP_CDNull()
            Me(Me.tableMTM_DISEASE.L_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.M_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM_GRP_CDNull()
            Me(Me.tableMTM_DISEASE.M_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsS_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.S_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetS_GRP_CDNull()
            Me(Me.tableMTM_DISEASE.S_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGRP300_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.GRP300_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGRP300_CDNull()
            Me(Me.tableMTM_DISEASE.GRP300_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.A_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA_GRP_CDNull()
            Me(Me.tableMTM_DISEASE.A_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsB_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.B_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetB_GRP_CDNull()
            Me(Me.tableMTM_DISEASE.B_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsC_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.C_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetC_GRP_CDNull()
            Me(Me.tableMTM_DISEASE.C_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEATH_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DEATH_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEATH_GRP_CDNull()
            Me(Me.tableMTM_DISEASE.DEATH_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD10_PLURAL_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.ICD10_PLURAL_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD10_PLURAL_GRP_CDNull()
            Me(Me.tableMTM_DISEASE.ICD10_PLURAL_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsADOPTION_DIVNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.ADOPTION_DIVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetADOPTION_DIVNull()
            Me(Me.tableMTM_DISEASE.ADOPTION_DIVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_EXCHANGE_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DISEASE_EXCHANGE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_EXCHANGE_CDNull()
            Me(Me.tableMTM_DISEASE.DISEASE_EXCHANGE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD10_ACCURACYNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.ICD10_ACCURACYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD10_ACCURACYNull()
            Me(Me.tableMTM_DISEASE.ICD10_ACCURACYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPLURAL_ICD_CANDIDATENull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.PLURAL_ICD_CANDIDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPLURAL_ICD_CANDIDATENull()
            Me(Me.tableMTM_DISEASE.PLURAL_ICD_CANDIDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRECEIPT_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.RECEIPT_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRECEIPT_CDNull()
            Me(Me.tableMTM_DISEASE.RECEIPT_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRECEIPT_SPT_NMNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.RECEIPT_SPT_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRECEIPT_SPT_NMNull()
            Me(Me.tableMTM_DISEASE.RECEIPT_SPT_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRECEIPT_SPT_ACCURACYNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.RECEIPT_SPT_ACCURACYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRECEIPT_SPT_ACCURACYNull()
            Me(Me.tableMTM_DISEASE.RECEIPT_SPT_ACCURACYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSINGLE_UNUSE_DIVNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.SINGLE_UNUSE_DIVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSINGLE_UNUSE_DIVNull()
            Me(Me.tableMTM_DISEASE.SINGLE_UNUSE_DIVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEXCLUDE_INSURANCE_DIVNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.EXCLUDE_INSURANCE_DIVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEXCLUDE_INSURANCE_DIVNull()
            Me(Me.tableMTM_DISEASE.EXCLUDE_INSURANCE_DIVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNONDSP_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.NONDSP_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNONDSP_FLGNull()
            Me(Me.tableMTM_DISEASE.NONDSP_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP1_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DSP_GRP1_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP1_FLGNull()
            Me(Me.tableMTM_DISEASE.DSP_GRP1_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP2_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DSP_GRP2_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP2_FLGNull()
            Me(Me.tableMTM_DISEASE.DSP_GRP2_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP3_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DSP_GRP3_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP3_FLGNull()
            Me(Me.tableMTM_DISEASE.DSP_GRP3_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP4_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DSP_GRP4_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP4_FLGNull()
            Me(Me.tableMTM_DISEASE.DSP_GRP4_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP5_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DSP_GRP5_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP5_FLGNull()
            Me(Me.tableMTM_DISEASE.DSP_GRP5_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsABBREVIATIONNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.ABBREVIATIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetABBREVIATIONNull()
            Me(Me.tableMTM_DISEASE.ABBREVIATIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHSP_DISEASE_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.HSP_DISEASE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHSP_DISEASE_CDNull()
            Me(Me.tableMTM_DISEASE.HSP_DISEASE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUPDATE_DTNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.UPDATE_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUPDATE_DTNull()
            Me(Me.tableMTM_DISEASE.UPDATE_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCHANGE_HISTORY_NONull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.CHANGE_HISTORY_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCHANGE_HISTORY_NONull()
            Me(Me.tableMTM_DISEASE.CHANGE_HISTORY_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDESTINATION_DISEASE_MNG_NONull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.DESTINATION_DISEASE_MNG_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDESTINATION_DISEASE_MNG_NONull()
            Me(Me.tableMTM_DISEASE.DESTINATION_DISEASE_MNG_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLASTUPD_DTNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DISEASE.LASTUPD_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLASTUPD_DTNull()
            Me(Me.tableMTM_DISEASE.LASTUPD_DTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class MTM_DISEASERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MTM_DISEASERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As MTM_DISEASERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As MTM_DISEASERow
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

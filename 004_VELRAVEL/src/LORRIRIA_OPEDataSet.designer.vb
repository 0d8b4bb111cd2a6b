Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LORRIRIA_OPEDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class LORRIRIA_OPEDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLORRIRIA_OPE As LORRIRIA_OPEDataTable
    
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
            If (Not (ds.Tables("LORRIRIA_OPE")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_OPEDataTable(ds.Tables("LORRIRIA_OPE")))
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
    Public ReadOnly Property LORRIRIA_OPE() As LORRIRIA_OPEDataTable
        Get
            Return Me.tableLORRIRIA_OPE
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
        Dim cln As LORRIRIA_OPEDataSet = CType(MyBase.Clone,LORRIRIA_OPEDataSet)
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
            If (Not (ds.Tables("LORRIRIA_OPE")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_OPEDataTable(ds.Tables("LORRIRIA_OPE")))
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
        Me.tableLORRIRIA_OPE = CType(MyBase.Tables("LORRIRIA_OPE"),LORRIRIA_OPEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLORRIRIA_OPE) Is Nothing) Then
                Me.tableLORRIRIA_OPE.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "LORRIRIA_OPEDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/LORRIRIA_OPEDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLORRIRIA_OPE = New LORRIRIA_OPEDataTable()
        MyBase.Tables.Add(Me.tableLORRIRIA_OPE)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLORRIRIA_OPE() As Boolean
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
        Dim ds As LORRIRIA_OPEDataSet = New LORRIRIA_OPEDataSet()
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
    Public Delegate Sub LORRIRIA_OPERowChangeEventHandler(ByVal sender As Object, ByVal e As LORRIRIA_OPERowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LORRIRIA_OPEDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_OPERow)
        
        Private columnPATIENT_NO As Global.System.Data.DataColumn
        
        Private columnHSP_HISTORY_NO As Global.System.Data.DataColumn
        
        Private columnCH_NO As Global.System.Data.DataColumn
        
        Private columnOPE_SERIAL_NO As Global.System.Data.DataColumn
        
        Private columnOPE_DIV As Global.System.Data.DataColumn
        
        Private columnOPE_NM As Global.System.Data.DataColumn
        
        Private columnOPE_DT As Global.System.Data.DataColumn
        
        Private columnOPE_TIME As Global.System.Data.DataColumn
        
        Private columnOPE_REQUIRED_TIME As Global.System.Data.DataColumn
        
        Private columnOPE_AGE As Global.System.Data.DataColumn
        
        Private columnOPE_MONTH_AGE As Global.System.Data.DataColumn
        
        Private columnOPE_DAY_AGE As Global.System.Data.DataColumn
        
        Private columnANESTHESIA_DIV1 As Global.System.Data.DataColumn
        
        Private columnANESTHESIA_TIME As Global.System.Data.DataColumn
        
        Private columnANESTHESIA_DIV2 As Global.System.Data.DataColumn
        
        Private columnASST_DIV1 As Global.System.Data.DataColumn
        
        Private columnASST_DIV2 As Global.System.Data.DataColumn
        
        Private columnREMARKS1 As Global.System.Data.DataColumn
        
        Private columnREMARKS2 As Global.System.Data.DataColumn
        
        Private columnSPT_DISEASE_SERIAL_NO As Global.System.Data.DataColumn
        
        Private columnICD9CM_CD As Global.System.Data.DataColumn
        
        Private columnL_GRP_CD As Global.System.Data.DataColumn
        
        Private columnM_GRP_CD As Global.System.Data.DataColumn
        
        Private columnDIGS3_GRP_CD As Global.System.Data.DataColumn
        
        Private columnMNG_DIV As Global.System.Data.DataColumn
        
        Private columnMNG_NO As Global.System.Data.DataColumn
        
        Private columnOPE_COUNT_CD As Global.System.Data.DataColumn
        
        Private columnOPE_PART_CD As Global.System.Data.DataColumn
        
        Private columnEND_DT As Global.System.Data.DataColumn
        
        Private columnEND_TIME As Global.System.Data.DataColumn
        
        Private columnSPT_DISEASE_NM As Global.System.Data.DataColumn
        
        Private columnSPT_DISEASE_ICD10_CD As Global.System.Data.DataColumn
        
        Private columnSPT_DISEASE_OUTCOME_CD As Global.System.Data.DataColumn
        
        Private columnSPT_DISEASE_MNG_DIV1 As Global.System.Data.DataColumn
        
        Private columnSPT_DISEASE_MNG_NO As Global.System.Data.DataColumn
        
        Private columnSCORE_CD As Global.System.Data.DataColumn
        
        Private columnAFTER_OPE_DAYS As Global.System.Data.DataColumn
        
        Private columnAFTER_OPE_CMPC_CHK As Global.System.Data.DataColumn
        
        Private columnHSP_OPE_CD As Global.System.Data.DataColumn
        
        Private columnPRE_OPE_DAYS As Global.System.Data.DataColumn
        
        Private columnPLAN_EMERGENCY_CD As Global.System.Data.DataColumn
        
        Private columnASA_PS_GRP_CD As Global.System.Data.DataColumn
        
        Private columnTIME_OUT_FLG As Global.System.Data.DataColumn
        
        Private columnBLEEDING_VOLUME As Global.System.Data.DataColumn
        
        Private columnBLOOD_TRAN_VOLUME As Global.System.Data.DataColumn
        
        Private columnDATA_CAPTURE_DT As Global.System.Data.DataColumn
        
        Private columnNEW_REG_DT As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LORRIRIA_OPE"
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
        Public ReadOnly Property OPE_SERIAL_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_SERIAL_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_DIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_REQUIRED_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_REQUIRED_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_AGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_MONTH_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_MONTH_AGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_DAY_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_DAY_AGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ANESTHESIA_DIV1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnANESTHESIA_DIV1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ANESTHESIA_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnANESTHESIA_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ANESTHESIA_DIV2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnANESTHESIA_DIV2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_DIV1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_DIV1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASST_DIV2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_DIV2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REMARKS1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnREMARKS1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REMARKS2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnREMARKS2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPT_DISEASE_SERIAL_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPT_DISEASE_SERIAL_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9CM_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9CM_CD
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
        Public ReadOnly Property DIGS3_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIGS3_GRP_CD
            End Get
        End Property
        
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
        Public ReadOnly Property OPE_COUNT_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_COUNT_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_PART_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_PART_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property END_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property END_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPT_DISEASE_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPT_DISEASE_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPT_DISEASE_ICD10_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPT_DISEASE_ICD10_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPT_DISEASE_OUTCOME_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPT_DISEASE_OUTCOME_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPT_DISEASE_MNG_DIV1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPT_DISEASE_MNG_DIV1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPT_DISEASE_MNG_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPT_DISEASE_MNG_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SCORE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSCORE_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AFTER_OPE_DAYSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAFTER_OPE_DAYS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AFTER_OPE_CMPC_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAFTER_OPE_CMPC_CHK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HSP_OPE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_OPE_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PRE_OPE_DAYSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRE_OPE_DAYS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PLAN_EMERGENCY_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLAN_EMERGENCY_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ASA_PS_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASA_PS_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TIME_OUT_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIME_OUT_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BLEEDING_VOLUMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLEEDING_VOLUME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BLOOD_TRAN_VOLUMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLOOD_TRAN_VOLUME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DATA_CAPTURE_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATA_CAPTURE_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NEW_REG_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNEW_REG_DT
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LORRIRIA_OPERow
            Get
                Return CType(Me.Rows(index),LORRIRIA_OPERow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_OPERowChanging As LORRIRIA_OPERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_OPERowChanged As LORRIRIA_OPERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_OPERowDeleting As LORRIRIA_OPERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_OPERowDeleted As LORRIRIA_OPERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLORRIRIA_OPERow(ByVal row As LORRIRIA_OPERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLORRIRIA_OPERow( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal OPE_SERIAL_NO As Integer,  _
                    ByVal OPE_DIV As String,  _
                    ByVal OPE_NM As String,  _
                    ByVal OPE_DT As Date,  _
                    ByVal OPE_TIME As String,  _
                    ByVal OPE_REQUIRED_TIME As String,  _
                    ByVal OPE_AGE As Integer,  _
                    ByVal OPE_MONTH_AGE As Integer,  _
                    ByVal OPE_DAY_AGE As Integer,  _
                    ByVal ANESTHESIA_DIV1 As String,  _
                    ByVal ANESTHESIA_TIME As String,  _
                    ByVal ANESTHESIA_DIV2 As String,  _
                    ByVal ASST_DIV1 As String,  _
                    ByVal ASST_DIV2 As String,  _
                    ByVal REMARKS1 As String,  _
                    ByVal REMARKS2 As Double,  _
                    ByVal SPT_DISEASE_SERIAL_NO As Integer,  _
                    ByVal ICD9CM_CD As String,  _
                    ByVal L_GRP_CD As String,  _
                    ByVal M_GRP_CD As String,  _
                    ByVal DIGS3_GRP_CD As String,  _
                    ByVal MNG_DIV As String,  _
                    ByVal MNG_NO As Integer,  _
                    ByVal OPE_COUNT_CD As String,  _
                    ByVal OPE_PART_CD As String,  _
                    ByVal END_DT As Date,  _
                    ByVal END_TIME As String,  _
                    ByVal SPT_DISEASE_NM As String,  _
                    ByVal SPT_DISEASE_ICD10_CD As String,  _
                    ByVal SPT_DISEASE_OUTCOME_CD As String,  _
                    ByVal SPT_DISEASE_MNG_DIV1 As String,  _
                    ByVal SPT_DISEASE_MNG_NO As Integer,  _
                    ByVal SCORE_CD As String,  _
                    ByVal AFTER_OPE_DAYS As Integer,  _
                    ByVal AFTER_OPE_CMPC_CHK As String,  _
                    ByVal HSP_OPE_CD As String,  _
                    ByVal PRE_OPE_DAYS As Integer,  _
                    ByVal PLAN_EMERGENCY_CD As String,  _
                    ByVal ASA_PS_GRP_CD As String,  _
                    ByVal TIME_OUT_FLG As Integer,  _
                    ByVal BLEEDING_VOLUME As Integer,  _
                    ByVal BLOOD_TRAN_VOLUME As Integer,  _
                    ByVal DATA_CAPTURE_DT As Date,  _
                    ByVal NEW_REG_DT As Date,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As LORRIRIA_OPERow
            Dim rowLORRIRIA_OPERow As LORRIRIA_OPERow = CType(Me.NewRow,LORRIRIA_OPERow)
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV, OPE_NM, OPE_DT, OPE_TIME, OPE_REQUIRED_TIME, OPE_AGE, OPE_MONTH_AGE, OPE_DAY_AGE, ANESTHESIA_DIV1, ANESTHESIA_TIME, ANESTHESIA_DIV2, ASST_DIV1, ASST_DIV2, REMARKS1, REMARKS2, SPT_DISEASE_SERIAL_NO, ICD9CM_CD, L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD, MNG_DIV, MNG_NO, OPE_COUNT_CD, OPE_PART_CD, END_DT, END_TIME, SPT_DISEASE_NM, SPT_DISEASE_ICD10_CD, SPT_DISEASE_OUTCOME_CD, SPT_DISEASE_MNG_DIV1, SPT_DISEASE_MNG_NO, SCORE_CD, AFTER_OPE_DAYS, AFTER_OPE_CMPC_CHK, HSP_OPE_CD, PRE_OPE_DAYS, PLAN_EMERGENCY_CD, ASA_PS_GRP_CD, TIME_OUT_FLG, BLEEDING_VOLUME, BLOOD_TRAN_VOLUME, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT}
            rowLORRIRIA_OPERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLORRIRIA_OPERow)
            Return rowLORRIRIA_OPERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NOHSP_HISTORY_NOCH_NOOPE_SERIAL_NO(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer, ByVal OPE_SERIAL_NO As Integer) As LORRIRIA_OPERow
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO}),LORRIRIA_OPERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LORRIRIA_OPEDataTable = CType(MyBase.Clone,LORRIRIA_OPEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LORRIRIA_OPEDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnHSP_HISTORY_NO = MyBase.Columns("HSP_HISTORY_NO")
            Me.columnCH_NO = MyBase.Columns("CH_NO")
            Me.columnOPE_SERIAL_NO = MyBase.Columns("OPE_SERIAL_NO")
            Me.columnOPE_DIV = MyBase.Columns("OPE_DIV")
            Me.columnOPE_NM = MyBase.Columns("OPE_NM")
            Me.columnOPE_DT = MyBase.Columns("OPE_DT")
            Me.columnOPE_TIME = MyBase.Columns("OPE_TIME")
            Me.columnOPE_REQUIRED_TIME = MyBase.Columns("OPE_REQUIRED_TIME")
            Me.columnOPE_AGE = MyBase.Columns("OPE_AGE")
            Me.columnOPE_MONTH_AGE = MyBase.Columns("OPE_MONTH_AGE")
            Me.columnOPE_DAY_AGE = MyBase.Columns("OPE_DAY_AGE")
            Me.columnANESTHESIA_DIV1 = MyBase.Columns("ANESTHESIA_DIV1")
            Me.columnANESTHESIA_TIME = MyBase.Columns("ANESTHESIA_TIME")
            Me.columnANESTHESIA_DIV2 = MyBase.Columns("ANESTHESIA_DIV2")
            Me.columnASST_DIV1 = MyBase.Columns("ASST_DIV1")
            Me.columnASST_DIV2 = MyBase.Columns("ASST_DIV2")
            Me.columnREMARKS1 = MyBase.Columns("REMARKS1")
            Me.columnREMARKS2 = MyBase.Columns("REMARKS2")
            Me.columnSPT_DISEASE_SERIAL_NO = MyBase.Columns("SPT_DISEASE_SERIAL_NO")
            Me.columnICD9CM_CD = MyBase.Columns("ICD9CM_CD")
            Me.columnL_GRP_CD = MyBase.Columns("L_GRP_CD")
            Me.columnM_GRP_CD = MyBase.Columns("M_GRP_CD")
            Me.columnDIGS3_GRP_CD = MyBase.Columns("DIGS3_GRP_CD")
            Me.columnMNG_DIV = MyBase.Columns("MNG_DIV")
            Me.columnMNG_NO = MyBase.Columns("MNG_NO")
            Me.columnOPE_COUNT_CD = MyBase.Columns("OPE_COUNT_CD")
            Me.columnOPE_PART_CD = MyBase.Columns("OPE_PART_CD")
            Me.columnEND_DT = MyBase.Columns("END_DT")
            Me.columnEND_TIME = MyBase.Columns("END_TIME")
            Me.columnSPT_DISEASE_NM = MyBase.Columns("SPT_DISEASE_NM")
            Me.columnSPT_DISEASE_ICD10_CD = MyBase.Columns("SPT_DISEASE_ICD10_CD")
            Me.columnSPT_DISEASE_OUTCOME_CD = MyBase.Columns("SPT_DISEASE_OUTCOME_CD")
            Me.columnSPT_DISEASE_MNG_DIV1 = MyBase.Columns("SPT_DISEASE_MNG_DIV1")
            Me.columnSPT_DISEASE_MNG_NO = MyBase.Columns("SPT_DISEASE_MNG_NO")
            Me.columnSCORE_CD = MyBase.Columns("SCORE_CD")
            Me.columnAFTER_OPE_DAYS = MyBase.Columns("AFTER_OPE_DAYS")
            Me.columnAFTER_OPE_CMPC_CHK = MyBase.Columns("AFTER_OPE_CMPC_CHK")
            Me.columnHSP_OPE_CD = MyBase.Columns("HSP_OPE_CD")
            Me.columnPRE_OPE_DAYS = MyBase.Columns("PRE_OPE_DAYS")
            Me.columnPLAN_EMERGENCY_CD = MyBase.Columns("PLAN_EMERGENCY_CD")
            Me.columnASA_PS_GRP_CD = MyBase.Columns("ASA_PS_GRP_CD")
            Me.columnTIME_OUT_FLG = MyBase.Columns("TIME_OUT_FLG")
            Me.columnBLEEDING_VOLUME = MyBase.Columns("BLEEDING_VOLUME")
            Me.columnBLOOD_TRAN_VOLUME = MyBase.Columns("BLOOD_TRAN_VOLUME")
            Me.columnDATA_CAPTURE_DT = MyBase.Columns("DATA_CAPTURE_DT")
            Me.columnNEW_REG_DT = MyBase.Columns("NEW_REG_DT")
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
            Me.columnOPE_SERIAL_NO = New Global.System.Data.DataColumn("OPE_SERIAL_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_SERIAL_NO)
            Me.columnOPE_DIV = New Global.System.Data.DataColumn("OPE_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_DIV)
            Me.columnOPE_NM = New Global.System.Data.DataColumn("OPE_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_NM)
            Me.columnOPE_DT = New Global.System.Data.DataColumn("OPE_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_DT)
            Me.columnOPE_TIME = New Global.System.Data.DataColumn("OPE_TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_TIME)
            Me.columnOPE_REQUIRED_TIME = New Global.System.Data.DataColumn("OPE_REQUIRED_TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_REQUIRED_TIME)
            Me.columnOPE_AGE = New Global.System.Data.DataColumn("OPE_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_AGE)
            Me.columnOPE_MONTH_AGE = New Global.System.Data.DataColumn("OPE_MONTH_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_MONTH_AGE)
            Me.columnOPE_DAY_AGE = New Global.System.Data.DataColumn("OPE_DAY_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_DAY_AGE)
            Me.columnANESTHESIA_DIV1 = New Global.System.Data.DataColumn("ANESTHESIA_DIV1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANESTHESIA_DIV1)
            Me.columnANESTHESIA_TIME = New Global.System.Data.DataColumn("ANESTHESIA_TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANESTHESIA_TIME)
            Me.columnANESTHESIA_DIV2 = New Global.System.Data.DataColumn("ANESTHESIA_DIV2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANESTHESIA_DIV2)
            Me.columnASST_DIV1 = New Global.System.Data.DataColumn("ASST_DIV1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASST_DIV1)
            Me.columnASST_DIV2 = New Global.System.Data.DataColumn("ASST_DIV2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASST_DIV2)
            Me.columnREMARKS1 = New Global.System.Data.DataColumn("REMARKS1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREMARKS1)
            Me.columnREMARKS2 = New Global.System.Data.DataColumn("REMARKS2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREMARKS2)
            Me.columnSPT_DISEASE_SERIAL_NO = New Global.System.Data.DataColumn("SPT_DISEASE_SERIAL_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPT_DISEASE_SERIAL_NO)
            Me.columnICD9CM_CD = New Global.System.Data.DataColumn("ICD9CM_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9CM_CD)
            Me.columnL_GRP_CD = New Global.System.Data.DataColumn("L_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL_GRP_CD)
            Me.columnM_GRP_CD = New Global.System.Data.DataColumn("M_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM_GRP_CD)
            Me.columnDIGS3_GRP_CD = New Global.System.Data.DataColumn("DIGS3_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIGS3_GRP_CD)
            Me.columnMNG_DIV = New Global.System.Data.DataColumn("MNG_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMNG_DIV)
            Me.columnMNG_NO = New Global.System.Data.DataColumn("MNG_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMNG_NO)
            Me.columnOPE_COUNT_CD = New Global.System.Data.DataColumn("OPE_COUNT_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_COUNT_CD)
            Me.columnOPE_PART_CD = New Global.System.Data.DataColumn("OPE_PART_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_PART_CD)
            Me.columnEND_DT = New Global.System.Data.DataColumn("END_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_DT)
            Me.columnEND_TIME = New Global.System.Data.DataColumn("END_TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_TIME)
            Me.columnSPT_DISEASE_NM = New Global.System.Data.DataColumn("SPT_DISEASE_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPT_DISEASE_NM)
            Me.columnSPT_DISEASE_ICD10_CD = New Global.System.Data.DataColumn("SPT_DISEASE_ICD10_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPT_DISEASE_ICD10_CD)
            Me.columnSPT_DISEASE_OUTCOME_CD = New Global.System.Data.DataColumn("SPT_DISEASE_OUTCOME_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPT_DISEASE_OUTCOME_CD)
            Me.columnSPT_DISEASE_MNG_DIV1 = New Global.System.Data.DataColumn("SPT_DISEASE_MNG_DIV1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPT_DISEASE_MNG_DIV1)
            Me.columnSPT_DISEASE_MNG_NO = New Global.System.Data.DataColumn("SPT_DISEASE_MNG_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPT_DISEASE_MNG_NO)
            Me.columnSCORE_CD = New Global.System.Data.DataColumn("SCORE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSCORE_CD)
            Me.columnAFTER_OPE_DAYS = New Global.System.Data.DataColumn("AFTER_OPE_DAYS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAFTER_OPE_DAYS)
            Me.columnAFTER_OPE_CMPC_CHK = New Global.System.Data.DataColumn("AFTER_OPE_CMPC_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAFTER_OPE_CMPC_CHK)
            Me.columnHSP_OPE_CD = New Global.System.Data.DataColumn("HSP_OPE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_OPE_CD)
            Me.columnPRE_OPE_DAYS = New Global.System.Data.DataColumn("PRE_OPE_DAYS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRE_OPE_DAYS)
            Me.columnPLAN_EMERGENCY_CD = New Global.System.Data.DataColumn("PLAN_EMERGENCY_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLAN_EMERGENCY_CD)
            Me.columnASA_PS_GRP_CD = New Global.System.Data.DataColumn("ASA_PS_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASA_PS_GRP_CD)
            Me.columnTIME_OUT_FLG = New Global.System.Data.DataColumn("TIME_OUT_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME_OUT_FLG)
            Me.columnBLEEDING_VOLUME = New Global.System.Data.DataColumn("BLEEDING_VOLUME", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLEEDING_VOLUME)
            Me.columnBLOOD_TRAN_VOLUME = New Global.System.Data.DataColumn("BLOOD_TRAN_VOLUME", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLOOD_TRAN_VOLUME)
            Me.columnDATA_CAPTURE_DT = New Global.System.Data.DataColumn("DATA_CAPTURE_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATA_CAPTURE_DT)
            Me.columnNEW_REG_DT = New Global.System.Data.DataColumn("NEW_REG_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNEW_REG_DT)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPATIENT_NO, Me.columnHSP_HISTORY_NO, Me.columnCH_NO, Me.columnOPE_SERIAL_NO}, true))
            Me.columnPATIENT_NO.AllowDBNull = false
            Me.columnPATIENT_NO.MaxLength = 10
            Me.columnHSP_HISTORY_NO.AllowDBNull = false
            Me.columnCH_NO.AllowDBNull = false
            Me.columnOPE_SERIAL_NO.AllowDBNull = false
            Me.columnOPE_DIV.MaxLength = 2
            Me.columnOPE_NM.MaxLength = 80
            Me.columnOPE_TIME.MaxLength = 5
            Me.columnOPE_REQUIRED_TIME.MaxLength = 5
            Me.columnANESTHESIA_DIV1.MaxLength = 2
            Me.columnANESTHESIA_TIME.MaxLength = 5
            Me.columnANESTHESIA_DIV2.MaxLength = 2
            Me.columnASST_DIV1.MaxLength = 2
            Me.columnASST_DIV2.MaxLength = 2
            Me.columnREMARKS1.MaxLength = 10
            Me.columnICD9CM_CD.MaxLength = 5
            Me.columnL_GRP_CD.MaxLength = 2
            Me.columnM_GRP_CD.MaxLength = 2
            Me.columnDIGS3_GRP_CD.MaxLength = 3
            Me.columnMNG_DIV.MaxLength = 1
            Me.columnOPE_COUNT_CD.MaxLength = 2
            Me.columnOPE_PART_CD.MaxLength = 2
            Me.columnEND_TIME.MaxLength = 5
            Me.columnSPT_DISEASE_NM.MaxLength = 50
            Me.columnSPT_DISEASE_ICD10_CD.MaxLength = 6
            Me.columnSPT_DISEASE_OUTCOME_CD.MaxLength = 2
            Me.columnSPT_DISEASE_MNG_DIV1.MaxLength = 1
            Me.columnSCORE_CD.MaxLength = 13
            Me.columnAFTER_OPE_CMPC_CHK.MaxLength = 1
            Me.columnHSP_OPE_CD.MaxLength = 10
            Me.columnPLAN_EMERGENCY_CD.MaxLength = 2
            Me.columnASA_PS_GRP_CD.MaxLength = 2
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
            Me.columnLASTUPD_DT.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLORRIRIA_OPERow() As LORRIRIA_OPERow
            Return CType(Me.NewRow,LORRIRIA_OPERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LORRIRIA_OPERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LORRIRIA_OPERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LORRIRIA_OPERowChangedEvent) Is Nothing) Then
                RaiseEvent LORRIRIA_OPERowChanged(Me, New LORRIRIA_OPERowChangeEvent(CType(e.Row,LORRIRIA_OPERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LORRIRIA_OPERowChangingEvent) Is Nothing) Then
                RaiseEvent LORRIRIA_OPERowChanging(Me, New LORRIRIA_OPERowChangeEvent(CType(e.Row,LORRIRIA_OPERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LORRIRIA_OPERowDeletedEvent) Is Nothing) Then
                RaiseEvent LORRIRIA_OPERowDeleted(Me, New LORRIRIA_OPERowChangeEvent(CType(e.Row,LORRIRIA_OPERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LORRIRIA_OPERowDeletingEvent) Is Nothing) Then
                RaiseEvent LORRIRIA_OPERowDeleting(Me, New LORRIRIA_OPERowChangeEvent(CType(e.Row,LORRIRIA_OPERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLORRIRIA_OPERow(ByVal row As LORRIRIA_OPERow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LORRIRIA_OPEDataSet = New LORRIRIA_OPEDataSet()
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
            attribute2.FixedValue = "LORRIRIA_OPEDataTable"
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
    Partial Public Class LORRIRIA_OPERow
        Inherits Global.System.Data.DataRow
        
        Private tableLORRIRIA_OPE As LORRIRIA_OPEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLORRIRIA_OPE = CType(Me.Table,LORRIRIA_OPEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PATIENT_NO() As String
            Get
                Return CType(Me(Me.tableLORRIRIA_OPE.PATIENT_NOColumn),String)
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.PATIENT_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_HISTORY_NO() As Integer
            Get
                Return CType(Me(Me.tableLORRIRIA_OPE.HSP_HISTORY_NOColumn),Integer)
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.HSP_HISTORY_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CH_NO() As Integer
            Get
                Return CType(Me(Me.tableLORRIRIA_OPE.CH_NOColumn),Integer)
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.CH_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_SERIAL_NO() As Integer
            Get
                Return CType(Me(Me.tableLORRIRIA_OPE.OPE_SERIAL_NOColumn),Integer)
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_SERIAL_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_DIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_DIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_DIV' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_DIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_TIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_TIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_TIME' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_REQUIRED_TIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_REQUIRED_TIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_REQUIRED_TIME' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_REQUIRED_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_AGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_AGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_AGE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_AGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_MONTH_AGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_MONTH_AGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_MONTH_AGE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_MONTH_AGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_DAY_AGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_DAY_AGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_DAY_AGE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_DAY_AGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ANESTHESIA_DIV1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.ANESTHESIA_DIV1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'ANESTHESIA_DIV1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.ANESTHESIA_DIV1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ANESTHESIA_TIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.ANESTHESIA_TIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'ANESTHESIA_TIME' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.ANESTHESIA_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ANESTHESIA_DIV2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.ANESTHESIA_DIV2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'ANESTHESIA_DIV2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.ANESTHESIA_DIV2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_DIV1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.ASST_DIV1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'ASST_DIV1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.ASST_DIV1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_DIV2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.ASST_DIV2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'ASST_DIV2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.ASST_DIV2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMARKS1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.REMARKS1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'REMARKS1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.REMARKS1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMARKS2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.REMARKS2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'REMARKS2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.REMARKS2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPT_DISEASE_SERIAL_NO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_SERIAL_NOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'SPT_DISEASE_SERIAL_NO' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_SERIAL_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9CM_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.ICD9CM_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'ICD9CM_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.ICD9CM_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.L_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'L_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.L_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.M_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'M_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.M_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DIGS3_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.DIGS3_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'DIGS3_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.DIGS3_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MNG_DIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.MNG_DIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'MNG_DIV' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.MNG_DIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MNG_NO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.MNG_NOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'MNG_NO' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.MNG_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_COUNT_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_COUNT_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_COUNT_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_COUNT_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_PART_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.OPE_PART_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'OPE_PART_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.OPE_PART_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property END_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.END_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'END_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.END_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property END_TIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.END_TIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'END_TIME' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.END_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPT_DISEASE_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'SPT_DISEASE_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPT_DISEASE_ICD10_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_ICD10_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'SPT_DISEASE_ICD10_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_ICD10_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPT_DISEASE_OUTCOME_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_OUTCOME_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'SPT_DISEASE_OUTCOME_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_OUTCOME_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPT_DISEASE_MNG_DIV1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_MNG_DIV1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'SPT_DISEASE_MNG_DIV1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_MNG_DIV1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPT_DISEASE_MNG_NO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_MNG_NOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'SPT_DISEASE_MNG_NO' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_MNG_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SCORE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.SCORE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'SCORE_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.SCORE_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AFTER_OPE_DAYS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.AFTER_OPE_DAYSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'AFTER_OPE_DAYS' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.AFTER_OPE_DAYSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AFTER_OPE_CMPC_CHK() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.AFTER_OPE_CMPC_CHKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'AFTER_OPE_CMPC_CHK' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.AFTER_OPE_CMPC_CHKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_OPE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.HSP_OPE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'HSP_OPE_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.HSP_OPE_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRE_OPE_DAYS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.PRE_OPE_DAYSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'PRE_OPE_DAYS' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.PRE_OPE_DAYSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PLAN_EMERGENCY_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.PLAN_EMERGENCY_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'PLAN_EMERGENCY_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.PLAN_EMERGENCY_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASA_PS_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.ASA_PS_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'ASA_PS_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.ASA_PS_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TIME_OUT_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.TIME_OUT_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'TIME_OUT_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.TIME_OUT_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BLEEDING_VOLUME() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.BLEEDING_VOLUMEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'BLEEDING_VOLUME' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.BLEEDING_VOLUMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BLOOD_TRAN_VOLUME() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.BLOOD_TRAN_VOLUMEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'BLOOD_TRAN_VOLUME' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.BLOOD_TRAN_VOLUMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DATA_CAPTURE_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.DATA_CAPTURE_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'DATA_CAPTURE_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.DATA_CAPTURE_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEW_REG_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_OPE.NEW_REG_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_OPE' にある列 'NEW_REG_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.NEW_REG_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPDUSER_CD() As String
            Get
                Return CType(Me(Me.tableLORRIRIA_OPE.LASTUPDUSER_CDColumn),String)
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPD_DT() As Date
            Get
                Return CType(Me(Me.tableLORRIRIA_OPE.LASTUPD_DTColumn),Date)
            End Get
            Set
                Me(Me.tableLORRIRIA_OPE.LASTUPD_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_DIVNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_DIVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_DIVNull()
            Me(Me.tableLORRIRIA_OPE.OPE_DIVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_NMNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_NMNull()
            Me(Me.tableLORRIRIA_OPE.OPE_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_DTNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_DTNull()
            Me(Me.tableLORRIRIA_OPE.OPE_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_TIMENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_TIMENull()
            Me(Me.tableLORRIRIA_OPE.OPE_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_REQUIRED_TIMENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_REQUIRED_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_REQUIRED_TIMENull()
            Me(Me.tableLORRIRIA_OPE.OPE_REQUIRED_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_AGENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_AGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_AGENull()
            Me(Me.tableLORRIRIA_OPE.OPE_AGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_MONTH_AGENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_MONTH_AGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_MONTH_AGENull()
            Me(Me.tableLORRIRIA_OPE.OPE_MONTH_AGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_DAY_AGENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_DAY_AGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_DAY_AGENull()
            Me(Me.tableLORRIRIA_OPE.OPE_DAY_AGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsANESTHESIA_DIV1Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.ANESTHESIA_DIV1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetANESTHESIA_DIV1Null()
            Me(Me.tableLORRIRIA_OPE.ANESTHESIA_DIV1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsANESTHESIA_TIMENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.ANESTHESIA_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetANESTHESIA_TIMENull()
            Me(Me.tableLORRIRIA_OPE.ANESTHESIA_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsANESTHESIA_DIV2Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.ANESTHESIA_DIV2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetANESTHESIA_DIV2Null()
            Me(Me.tableLORRIRIA_OPE.ANESTHESIA_DIV2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsASST_DIV1Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.ASST_DIV1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetASST_DIV1Null()
            Me(Me.tableLORRIRIA_OPE.ASST_DIV1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsASST_DIV2Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.ASST_DIV2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetASST_DIV2Null()
            Me(Me.tableLORRIRIA_OPE.ASST_DIV2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREMARKS1Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.REMARKS1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREMARKS1Null()
            Me(Me.tableLORRIRIA_OPE.REMARKS1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREMARKS2Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.REMARKS2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREMARKS2Null()
            Me(Me.tableLORRIRIA_OPE.REMARKS2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPT_DISEASE_SERIAL_NONull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.SPT_DISEASE_SERIAL_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPT_DISEASE_SERIAL_NONull()
            Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_SERIAL_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9CM_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.ICD9CM_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9CM_CDNull()
            Me(Me.tableLORRIRIA_OPE.ICD9CM_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsL_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.L_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetL_GRP_CDNull()
            Me(Me.tableLORRIRIA_OPE.L_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.M_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM_GRP_CDNull()
            Me(Me.tableLORRIRIA_OPE.M_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDIGS3_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.DIGS3_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDIGS3_GRP_CDNull()
            Me(Me.tableLORRIRIA_OPE.DIGS3_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMNG_DIVNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.MNG_DIVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMNG_DIVNull()
            Me(Me.tableLORRIRIA_OPE.MNG_DIVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMNG_NONull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.MNG_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMNG_NONull()
            Me(Me.tableLORRIRIA_OPE.MNG_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_COUNT_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_COUNT_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_COUNT_CDNull()
            Me(Me.tableLORRIRIA_OPE.OPE_COUNT_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_PART_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.OPE_PART_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_PART_CDNull()
            Me(Me.tableLORRIRIA_OPE.OPE_PART_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEND_DTNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.END_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEND_DTNull()
            Me(Me.tableLORRIRIA_OPE.END_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEND_TIMENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.END_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEND_TIMENull()
            Me(Me.tableLORRIRIA_OPE.END_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPT_DISEASE_NMNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.SPT_DISEASE_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPT_DISEASE_NMNull()
            Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPT_DISEASE_ICD10_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.SPT_DISEASE_ICD10_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPT_DISEASE_ICD10_CDNull()
            Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_ICD10_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPT_DISEASE_OUTCOME_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.SPT_DISEASE_OUTCOME_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPT_DISEASE_OUTCOME_CDNull()
            Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_OUTCOME_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPT_DISEASE_MNG_DIV1Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.SPT_DISEASE_MNG_DIV1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPT_DISEASE_MNG_DIV1Null()
            Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_MNG_DIV1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPT_DISEASE_MNG_NONull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.SPT_DISEASE_MNG_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPT_DISEASE_MNG_NONull()
            Me(Me.tableLORRIRIA_OPE.SPT_DISEASE_MNG_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSCORE_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.SCORE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSCORE_CDNull()
            Me(Me.tableLORRIRIA_OPE.SCORE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAFTER_OPE_DAYSNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.AFTER_OPE_DAYSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAFTER_OPE_DAYSNull()
            Me(Me.tableLORRIRIA_OPE.AFTER_OPE_DAYSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAFTER_OPE_CMPC_CHKNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.AFTER_OPE_CMPC_CHKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAFTER_OPE_CMPC_CHKNull()
            Me(Me.tableLORRIRIA_OPE.AFTER_OPE_CMPC_CHKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHSP_OPE_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.HSP_OPE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHSP_OPE_CDNull()
            Me(Me.tableLORRIRIA_OPE.HSP_OPE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRE_OPE_DAYSNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.PRE_OPE_DAYSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRE_OPE_DAYSNull()
            Me(Me.tableLORRIRIA_OPE.PRE_OPE_DAYSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPLAN_EMERGENCY_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.PLAN_EMERGENCY_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPLAN_EMERGENCY_CDNull()
            Me(Me.tableLORRIRIA_OPE.PLAN_EMERGENCY_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsASA_PS_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.ASA_PS_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetASA_PS_GRP_CDNull()
            Me(Me.tableLORRIRIA_OPE.ASA_PS_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTIME_OUT_FLGNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.TIME_OUT_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTIME_OUT_FLGNull()
            Me(Me.tableLORRIRIA_OPE.TIME_OUT_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBLEEDING_VOLUMENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.BLEEDING_VOLUMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBLEEDING_VOLUMENull()
            Me(Me.tableLORRIRIA_OPE.BLEEDING_VOLUMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBLOOD_TRAN_VOLUMENull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.BLOOD_TRAN_VOLUMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBLOOD_TRAN_VOLUMENull()
            Me(Me.tableLORRIRIA_OPE.BLOOD_TRAN_VOLUMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDATA_CAPTURE_DTNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.DATA_CAPTURE_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDATA_CAPTURE_DTNull()
            Me(Me.tableLORRIRIA_OPE.DATA_CAPTURE_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNEW_REG_DTNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_OPE.NEW_REG_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNEW_REG_DTNull()
            Me(Me.tableLORRIRIA_OPE.NEW_REG_DTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class LORRIRIA_OPERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LORRIRIA_OPERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As LORRIRIA_OPERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As LORRIRIA_OPERow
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

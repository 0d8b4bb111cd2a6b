Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MTM_OPE_NMDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class MTM_OPE_NMDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableMTM_OPE_NM As MTM_OPE_NMDataTable
    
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
            If (Not (ds.Tables("MTM_OPE_NM")) Is Nothing) Then
                MyBase.Tables.Add(New MTM_OPE_NMDataTable(ds.Tables("MTM_OPE_NM")))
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
    Public ReadOnly Property MTM_OPE_NM() As MTM_OPE_NMDataTable
        Get
            Return Me.tableMTM_OPE_NM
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
        Dim cln As MTM_OPE_NMDataSet = CType(MyBase.Clone,MTM_OPE_NMDataSet)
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
            If (Not (ds.Tables("MTM_OPE_NM")) Is Nothing) Then
                MyBase.Tables.Add(New MTM_OPE_NMDataTable(ds.Tables("MTM_OPE_NM")))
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
        Me.tableMTM_OPE_NM = CType(MyBase.Tables("MTM_OPE_NM"),MTM_OPE_NMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMTM_OPE_NM) Is Nothing) Then
                Me.tableMTM_OPE_NM.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "MTM_OPE_NMDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/MTM_OPE_NMDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMTM_OPE_NM = New MTM_OPE_NMDataTable()
        MyBase.Tables.Add(Me.tableMTM_OPE_NM)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMTM_OPE_NM() As Boolean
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
        Dim ds As MTM_OPE_NMDataSet = New MTM_OPE_NMDataSet()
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
    Public Delegate Sub MTM_OPE_NMRowChangeEventHandler(ByVal sender As Object, ByVal e As MTM_OPE_NMRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class MTM_OPE_NMDataTable
        Inherits Global.System.Data.TypedTableBase(Of MTM_OPE_NMRow)
        
        Private columnMNG_DIV As Global.System.Data.DataColumn
        
        Private columnMNG_NO As Global.System.Data.DataColumn
        
        Private columnOPE_KANJI As Global.System.Data.DataColumn
        
        Private columnOPE_KNM As Global.System.Data.DataColumn
        
        Private columnSPT_STATUS_CD As Global.System.Data.DataColumn
        
        Private columnICD9CM1_CD As Global.System.Data.DataColumn
        
        Private columnICD9CM2_CD As Global.System.Data.DataColumn
        
        Private columnICD9CM3_CD As Global.System.Data.DataColumn
        
        Private columnICD9CM4_CD As Global.System.Data.DataColumn
        
        Private columnICD9CM5_CD As Global.System.Data.DataColumn
        
        Private columnL_GRP_CD As Global.System.Data.DataColumn
        
        Private columnM_GRP_CD As Global.System.Data.DataColumn
        
        Private columnDIGS3_GRP_CD As Global.System.Data.DataColumn
        
        Private columnSOCIETY_ENGLISH_NM As Global.System.Data.DataColumn
        
        Private columnSUBDIVISION As Global.System.Data.DataColumn
        
        Private columnMODEL_CD As Global.System.Data.DataColumn
        
        Private columnREVISION_DT As Global.System.Data.DataColumn
        
        Private columnAUTHORITY_CD As Global.System.Data.DataColumn
        
        Private columnRECEIPT_MASTER As Global.System.Data.DataColumn
        
        Private columnGENDER_NM As Global.System.Data.DataColumn
        
        Private columnRECEIPT_CD As Global.System.Data.DataColumn
        
        Private columnK_CD As Global.System.Data.DataColumn
        
        Private columnNONDSP_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP1_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP2_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP3_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP4_FLG As Global.System.Data.DataColumn
        
        Private columnDSP_GRP5_FLG As Global.System.Data.DataColumn
        
        Private columnHSP_OPE_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MTM_OPE_NM"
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
        Public ReadOnly Property OPE_KANJIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_KANJI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPE_KNMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_KNM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPT_STATUS_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPT_STATUS_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9CM1_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9CM1_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9CM2_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9CM2_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9CM3_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9CM3_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9CM4_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9CM4_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9CM5_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9CM5_CD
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
        Public ReadOnly Property SOCIETY_ENGLISH_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOCIETY_ENGLISH_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SUBDIVISIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUBDIVISION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MODEL_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMODEL_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REVISION_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREVISION_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AUTHORITY_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTHORITY_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RECEIPT_MASTERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRECEIPT_MASTER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GENDER_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGENDER_NM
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
        Public ReadOnly Property K_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnK_CD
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
        Public ReadOnly Property HSP_OPE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_OPE_CD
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MTM_OPE_NMRow
            Get
                Return CType(Me.Rows(index),MTM_OPE_NMRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_OPE_NMRowChanging As MTM_OPE_NMRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_OPE_NMRowChanged As MTM_OPE_NMRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_OPE_NMRowDeleting As MTM_OPE_NMRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_OPE_NMRowDeleted As MTM_OPE_NMRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddMTM_OPE_NMRow(ByVal row As MTM_OPE_NMRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddMTM_OPE_NMRow( _
                    ByVal MNG_DIV As String,  _
                    ByVal MNG_NO As Integer,  _
                    ByVal OPE_KANJI As String,  _
                    ByVal OPE_KNM As String,  _
                    ByVal SPT_STATUS_CD As String,  _
                    ByVal ICD9CM1_CD As String,  _
                    ByVal ICD9CM2_CD As String,  _
                    ByVal ICD9CM3_CD As String,  _
                    ByVal ICD9CM4_CD As String,  _
                    ByVal ICD9CM5_CD As String,  _
                    ByVal L_GRP_CD As String,  _
                    ByVal M_GRP_CD As String,  _
                    ByVal DIGS3_GRP_CD As String,  _
                    ByVal SOCIETY_ENGLISH_NM As String,  _
                    ByVal SUBDIVISION As String,  _
                    ByVal MODEL_CD As String,  _
                    ByVal REVISION_DT As String,  _
                    ByVal AUTHORITY_CD As String,  _
                    ByVal RECEIPT_MASTER As String,  _
                    ByVal GENDER_NM As String,  _
                    ByVal RECEIPT_CD As String,  _
                    ByVal K_CD As String,  _
                    ByVal NONDSP_FLG As Integer,  _
                    ByVal DSP_GRP1_FLG As Integer,  _
                    ByVal DSP_GRP2_FLG As Integer,  _
                    ByVal DSP_GRP3_FLG As Integer,  _
                    ByVal DSP_GRP4_FLG As Integer,  _
                    ByVal DSP_GRP5_FLG As Integer,  _
                    ByVal HSP_OPE_CD As String,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As MTM_OPE_NMRow
            Dim rowMTM_OPE_NMRow As MTM_OPE_NMRow = CType(Me.NewRow,MTM_OPE_NMRow)
            Dim columnValuesArray() As Object = New Object() {MNG_DIV, MNG_NO, OPE_KANJI, OPE_KNM, SPT_STATUS_CD, ICD9CM1_CD, ICD9CM2_CD, ICD9CM3_CD, ICD9CM4_CD, ICD9CM5_CD, L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD, SOCIETY_ENGLISH_NM, SUBDIVISION, MODEL_CD, REVISION_DT, AUTHORITY_CD, RECEIPT_MASTER, GENDER_NM, RECEIPT_CD, K_CD, NONDSP_FLG, DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG, DSP_GRP5_FLG, HSP_OPE_CD, LASTUPDUSER_CD, LASTUPD_DT}
            rowMTM_OPE_NMRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMTM_OPE_NMRow)
            Return rowMTM_OPE_NMRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByMNG_DIVMNG_NO(ByVal MNG_DIV As String, ByVal MNG_NO As Integer) As MTM_OPE_NMRow
            Return CType(Me.Rows.Find(New Object() {MNG_DIV, MNG_NO}),MTM_OPE_NMRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MTM_OPE_NMDataTable = CType(MyBase.Clone,MTM_OPE_NMDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MTM_OPE_NMDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnMNG_DIV = MyBase.Columns("MNG_DIV")
            Me.columnMNG_NO = MyBase.Columns("MNG_NO")
            Me.columnOPE_KANJI = MyBase.Columns("OPE_KANJI")
            Me.columnOPE_KNM = MyBase.Columns("OPE_KNM")
            Me.columnSPT_STATUS_CD = MyBase.Columns("SPT_STATUS_CD")
            Me.columnICD9CM1_CD = MyBase.Columns("ICD9CM1_CD")
            Me.columnICD9CM2_CD = MyBase.Columns("ICD9CM2_CD")
            Me.columnICD9CM3_CD = MyBase.Columns("ICD9CM3_CD")
            Me.columnICD9CM4_CD = MyBase.Columns("ICD9CM4_CD")
            Me.columnICD9CM5_CD = MyBase.Columns("ICD9CM5_CD")
            Me.columnL_GRP_CD = MyBase.Columns("L_GRP_CD")
            Me.columnM_GRP_CD = MyBase.Columns("M_GRP_CD")
            Me.columnDIGS3_GRP_CD = MyBase.Columns("DIGS3_GRP_CD")
            Me.columnSOCIETY_ENGLISH_NM = MyBase.Columns("SOCIETY_ENGLISH_NM")
            Me.columnSUBDIVISION = MyBase.Columns("SUBDIVISION")
            Me.columnMODEL_CD = MyBase.Columns("MODEL_CD")
            Me.columnREVISION_DT = MyBase.Columns("REVISION_DT")
            Me.columnAUTHORITY_CD = MyBase.Columns("AUTHORITY_CD")
            Me.columnRECEIPT_MASTER = MyBase.Columns("RECEIPT_MASTER")
            Me.columnGENDER_NM = MyBase.Columns("GENDER_NM")
            Me.columnRECEIPT_CD = MyBase.Columns("RECEIPT_CD")
            Me.columnK_CD = MyBase.Columns("K_CD")
            Me.columnNONDSP_FLG = MyBase.Columns("NONDSP_FLG")
            Me.columnDSP_GRP1_FLG = MyBase.Columns("DSP_GRP1_FLG")
            Me.columnDSP_GRP2_FLG = MyBase.Columns("DSP_GRP2_FLG")
            Me.columnDSP_GRP3_FLG = MyBase.Columns("DSP_GRP3_FLG")
            Me.columnDSP_GRP4_FLG = MyBase.Columns("DSP_GRP4_FLG")
            Me.columnDSP_GRP5_FLG = MyBase.Columns("DSP_GRP5_FLG")
            Me.columnHSP_OPE_CD = MyBase.Columns("HSP_OPE_CD")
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
            Me.columnOPE_KANJI = New Global.System.Data.DataColumn("OPE_KANJI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_KANJI)
            Me.columnOPE_KNM = New Global.System.Data.DataColumn("OPE_KNM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_KNM)
            Me.columnSPT_STATUS_CD = New Global.System.Data.DataColumn("SPT_STATUS_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPT_STATUS_CD)
            Me.columnICD9CM1_CD = New Global.System.Data.DataColumn("ICD9CM1_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9CM1_CD)
            Me.columnICD9CM2_CD = New Global.System.Data.DataColumn("ICD9CM2_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9CM2_CD)
            Me.columnICD9CM3_CD = New Global.System.Data.DataColumn("ICD9CM3_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9CM3_CD)
            Me.columnICD9CM4_CD = New Global.System.Data.DataColumn("ICD9CM4_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9CM4_CD)
            Me.columnICD9CM5_CD = New Global.System.Data.DataColumn("ICD9CM5_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9CM5_CD)
            Me.columnL_GRP_CD = New Global.System.Data.DataColumn("L_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL_GRP_CD)
            Me.columnM_GRP_CD = New Global.System.Data.DataColumn("M_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM_GRP_CD)
            Me.columnDIGS3_GRP_CD = New Global.System.Data.DataColumn("DIGS3_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIGS3_GRP_CD)
            Me.columnSOCIETY_ENGLISH_NM = New Global.System.Data.DataColumn("SOCIETY_ENGLISH_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOCIETY_ENGLISH_NM)
            Me.columnSUBDIVISION = New Global.System.Data.DataColumn("SUBDIVISION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSUBDIVISION)
            Me.columnMODEL_CD = New Global.System.Data.DataColumn("MODEL_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMODEL_CD)
            Me.columnREVISION_DT = New Global.System.Data.DataColumn("REVISION_DT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREVISION_DT)
            Me.columnAUTHORITY_CD = New Global.System.Data.DataColumn("AUTHORITY_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTHORITY_CD)
            Me.columnRECEIPT_MASTER = New Global.System.Data.DataColumn("RECEIPT_MASTER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRECEIPT_MASTER)
            Me.columnGENDER_NM = New Global.System.Data.DataColumn("GENDER_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGENDER_NM)
            Me.columnRECEIPT_CD = New Global.System.Data.DataColumn("RECEIPT_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRECEIPT_CD)
            Me.columnK_CD = New Global.System.Data.DataColumn("K_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnK_CD)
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
            Me.columnHSP_OPE_CD = New Global.System.Data.DataColumn("HSP_OPE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_OPE_CD)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMNG_DIV, Me.columnMNG_NO}, true))
            Me.columnMNG_DIV.AllowDBNull = false
            Me.columnMNG_DIV.MaxLength = 1
            Me.columnMNG_NO.AllowDBNull = false
            Me.columnOPE_KANJI.MaxLength = 200
            Me.columnOPE_KNM.MaxLength = 200
            Me.columnSPT_STATUS_CD.MaxLength = 1
            Me.columnICD9CM1_CD.MaxLength = 5
            Me.columnICD9CM2_CD.MaxLength = 4
            Me.columnICD9CM3_CD.MaxLength = 4
            Me.columnICD9CM4_CD.MaxLength = 4
            Me.columnICD9CM5_CD.MaxLength = 4
            Me.columnL_GRP_CD.MaxLength = 2
            Me.columnM_GRP_CD.MaxLength = 2
            Me.columnDIGS3_GRP_CD.MaxLength = 3
            Me.columnSOCIETY_ENGLISH_NM.MaxLength = 200
            Me.columnSUBDIVISION.MaxLength = 1
            Me.columnMODEL_CD.MaxLength = 2
            Me.columnREVISION_DT.MaxLength = 6
            Me.columnAUTHORITY_CD.MaxLength = 1
            Me.columnRECEIPT_MASTER.MaxLength = 1
            Me.columnGENDER_NM.MaxLength = 1
            Me.columnRECEIPT_CD.MaxLength = 33
            Me.columnK_CD.MaxLength = 25
            Me.columnHSP_OPE_CD.MaxLength = 10
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewMTM_OPE_NMRow() As MTM_OPE_NMRow
            Return CType(Me.NewRow,MTM_OPE_NMRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MTM_OPE_NMRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MTM_OPE_NMRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MTM_OPE_NMRowChangedEvent) Is Nothing) Then
                RaiseEvent MTM_OPE_NMRowChanged(Me, New MTM_OPE_NMRowChangeEvent(CType(e.Row,MTM_OPE_NMRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MTM_OPE_NMRowChangingEvent) Is Nothing) Then
                RaiseEvent MTM_OPE_NMRowChanging(Me, New MTM_OPE_NMRowChangeEvent(CType(e.Row,MTM_OPE_NMRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MTM_OPE_NMRowDeletedEvent) Is Nothing) Then
                RaiseEvent MTM_OPE_NMRowDeleted(Me, New MTM_OPE_NMRowChangeEvent(CType(e.Row,MTM_OPE_NMRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MTM_OPE_NMRowDeletingEvent) Is Nothing) Then
                RaiseEvent MTM_OPE_NMRowDeleting(Me, New MTM_OPE_NMRowChangeEvent(CType(e.Row,MTM_OPE_NMRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveMTM_OPE_NMRow(ByVal row As MTM_OPE_NMRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MTM_OPE_NMDataSet = New MTM_OPE_NMDataSet()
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
            attribute2.FixedValue = "MTM_OPE_NMDataTable"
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
    Public Class MTM_OPE_NMRow
        Inherits Global.System.Data.DataRow
        
        Private tableMTM_OPE_NM As MTM_OPE_NMDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMTM_OPE_NM = CType(Me.Table,MTM_OPE_NMDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MNG_DIV() As String
            Get
                Return CType(Me(Me.tableMTM_OPE_NM.MNG_DIVColumn),String)
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.MNG_DIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MNG_NO() As Integer
            Get
                Return CType(Me(Me.tableMTM_OPE_NM.MNG_NOColumn),Integer)
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.MNG_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_KANJI() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.OPE_KANJIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'OPE_KANJI' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.OPE_KANJIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPE_KNM() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.OPE_KNMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'OPE_KNM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.OPE_KNMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPT_STATUS_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.SPT_STATUS_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'SPT_STATUS_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.SPT_STATUS_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9CM1_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.ICD9CM1_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'ICD9CM1_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.ICD9CM1_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9CM2_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.ICD9CM2_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'ICD9CM2_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.ICD9CM2_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9CM3_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.ICD9CM3_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'ICD9CM3_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.ICD9CM3_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9CM4_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.ICD9CM4_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'ICD9CM4_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.ICD9CM4_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9CM5_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.ICD9CM5_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'ICD9CM5_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.ICD9CM5_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.L_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'L_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.L_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.M_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'M_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.M_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DIGS3_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.DIGS3_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'DIGS3_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.DIGS3_GRP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SOCIETY_ENGLISH_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.SOCIETY_ENGLISH_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'SOCIETY_ENGLISH_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.SOCIETY_ENGLISH_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SUBDIVISION() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.SUBDIVISIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'SUBDIVISION' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.SUBDIVISIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MODEL_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.MODEL_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'MODEL_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.MODEL_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REVISION_DT() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.REVISION_DTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'REVISION_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.REVISION_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUTHORITY_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.AUTHORITY_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'AUTHORITY_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.AUTHORITY_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RECEIPT_MASTER() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.RECEIPT_MASTERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'RECEIPT_MASTER' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.RECEIPT_MASTERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GENDER_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.GENDER_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'GENDER_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.GENDER_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RECEIPT_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.RECEIPT_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'RECEIPT_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.RECEIPT_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property K_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.K_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'K_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.K_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NONDSP_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.NONDSP_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'NONDSP_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.NONDSP_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP1_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.DSP_GRP1_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'DSP_GRP1_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.DSP_GRP1_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP2_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.DSP_GRP2_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'DSP_GRP2_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.DSP_GRP2_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP3_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.DSP_GRP3_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'DSP_GRP3_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.DSP_GRP3_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP4_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.DSP_GRP4_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'DSP_GRP4_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.DSP_GRP4_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSP_GRP5_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.DSP_GRP5_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'DSP_GRP5_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.DSP_GRP5_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_OPE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.HSP_OPE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'HSP_OPE_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.HSP_OPE_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPDUSER_CD() As String
            Get
                Return CType(Me(Me.tableMTM_OPE_NM.LASTUPDUSER_CDColumn),String)
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPD_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMTM_OPE_NM.LASTUPD_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_OPE_NM' にある列 'LASTUPD_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_OPE_NM.LASTUPD_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_KANJINull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.OPE_KANJIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_KANJINull()
            Me(Me.tableMTM_OPE_NM.OPE_KANJIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPE_KNMNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.OPE_KNMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPE_KNMNull()
            Me(Me.tableMTM_OPE_NM.OPE_KNMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPT_STATUS_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.SPT_STATUS_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPT_STATUS_CDNull()
            Me(Me.tableMTM_OPE_NM.SPT_STATUS_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9CM1_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.ICD9CM1_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9CM1_CDNull()
            Me(Me.tableMTM_OPE_NM.ICD9CM1_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9CM2_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.ICD9CM2_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9CM2_CDNull()
            Me(Me.tableMTM_OPE_NM.ICD9CM2_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9CM3_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.ICD9CM3_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9CM3_CDNull()
            Me(Me.tableMTM_OPE_NM.ICD9CM3_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9CM4_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.ICD9CM4_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9CM4_CDNull()
            Me(Me.tableMTM_OPE_NM.ICD9CM4_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9CM5_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.ICD9CM5_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9CM5_CDNull()
            Me(Me.tableMTM_OPE_NM.ICD9CM5_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsL_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.L_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetL_GRP_CDNull()
            Me(Me.tableMTM_OPE_NM.L_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.M_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM_GRP_CDNull()
            Me(Me.tableMTM_OPE_NM.M_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDIGS3_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.DIGS3_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDIGS3_GRP_CDNull()
            Me(Me.tableMTM_OPE_NM.DIGS3_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSOCIETY_ENGLISH_NMNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.SOCIETY_ENGLISH_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSOCIETY_ENGLISH_NMNull()
            Me(Me.tableMTM_OPE_NM.SOCIETY_ENGLISH_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSUBDIVISIONNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.SUBDIVISIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSUBDIVISIONNull()
            Me(Me.tableMTM_OPE_NM.SUBDIVISIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMODEL_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.MODEL_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMODEL_CDNull()
            Me(Me.tableMTM_OPE_NM.MODEL_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREVISION_DTNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.REVISION_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREVISION_DTNull()
            Me(Me.tableMTM_OPE_NM.REVISION_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAUTHORITY_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.AUTHORITY_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAUTHORITY_CDNull()
            Me(Me.tableMTM_OPE_NM.AUTHORITY_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRECEIPT_MASTERNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.RECEIPT_MASTERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRECEIPT_MASTERNull()
            Me(Me.tableMTM_OPE_NM.RECEIPT_MASTERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGENDER_NMNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.GENDER_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGENDER_NMNull()
            Me(Me.tableMTM_OPE_NM.GENDER_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRECEIPT_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.RECEIPT_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRECEIPT_CDNull()
            Me(Me.tableMTM_OPE_NM.RECEIPT_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsK_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.K_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetK_CDNull()
            Me(Me.tableMTM_OPE_NM.K_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNONDSP_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.NONDSP_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNONDSP_FLGNull()
            Me(Me.tableMTM_OPE_NM.NONDSP_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP1_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.DSP_GRP1_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP1_FLGNull()
            Me(Me.tableMTM_OPE_NM.DSP_GRP1_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP2_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.DSP_GRP2_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP2_FLGNull()
            Me(Me.tableMTM_OPE_NM.DSP_GRP2_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP3_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.DSP_GRP3_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP3_FLGNull()
            Me(Me.tableMTM_OPE_NM.DSP_GRP3_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP4_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.DSP_GRP4_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP4_FLGNull()
            Me(Me.tableMTM_OPE_NM.DSP_GRP4_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDSP_GRP5_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.DSP_GRP5_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDSP_GRP5_FLGNull()
            Me(Me.tableMTM_OPE_NM.DSP_GRP5_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHSP_OPE_CDNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.HSP_OPE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHSP_OPE_CDNull()
            Me(Me.tableMTM_OPE_NM.HSP_OPE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLASTUPD_DTNull() As Boolean
            Return Me.IsNull(Me.tableMTM_OPE_NM.LASTUPD_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLASTUPD_DTNull()
            Me(Me.tableMTM_OPE_NM.LASTUPD_DTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class MTM_OPE_NMRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MTM_OPE_NMRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As MTM_OPE_NMRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As MTM_OPE_NMRow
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

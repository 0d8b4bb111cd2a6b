Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("QUAVOTEC_BASICINFODataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class QUAVOTEC_BASICINFODataSet
    Inherits Global.System.Data.DataSet
    
    Private tableQUAVOTEC_BASICINFO As QUAVOTEC_BASICINFODataTable
    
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
            If (Not (ds.Tables("QUAVOTEC_BASICINFO")) Is Nothing) Then
                MyBase.Tables.Add(New QUAVOTEC_BASICINFODataTable(ds.Tables("QUAVOTEC_BASICINFO")))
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
    Public ReadOnly Property QUAVOTEC_BASICINFO() As QUAVOTEC_BASICINFODataTable
        Get
            Return Me.tableQUAVOTEC_BASICINFO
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
        Dim cln As QUAVOTEC_BASICINFODataSet = CType(MyBase.Clone,QUAVOTEC_BASICINFODataSet)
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
            If (Not (ds.Tables("QUAVOTEC_BASICINFO")) Is Nothing) Then
                MyBase.Tables.Add(New QUAVOTEC_BASICINFODataTable(ds.Tables("QUAVOTEC_BASICINFO")))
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
        Me.tableQUAVOTEC_BASICINFO = CType(MyBase.Tables("QUAVOTEC_BASICINFO"),QUAVOTEC_BASICINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableQUAVOTEC_BASICINFO) Is Nothing) Then
                Me.tableQUAVOTEC_BASICINFO.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "QUAVOTEC_BASICINFODataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/QUAVOTEC_BASICINFODataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQUAVOTEC_BASICINFO = New QUAVOTEC_BASICINFODataTable()
        MyBase.Tables.Add(Me.tableQUAVOTEC_BASICINFO)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeQUAVOTEC_BASICINFO() As Boolean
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
        Dim ds As QUAVOTEC_BASICINFODataSet = New QUAVOTEC_BASICINFODataSet()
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
    Public Delegate Sub QUAVOTEC_BASICINFORowChangeEventHandler(ByVal sender As Object, ByVal e As QUAVOTEC_BASICINFORowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QUAVOTEC_BASICINFODataTable
        Inherits Global.System.Data.TypedTableBase(Of QUAVOTEC_BASICINFORow)
        
        Private columnPATIENT_NO As Global.System.Data.DataColumn
        
        Private columnPATIENT_NM As Global.System.Data.DataColumn
        
        Private columnPATIENT_KNM As Global.System.Data.DataColumn
        
        Private columnPREVIOUS1_NM As Global.System.Data.DataColumn
        
        Private columnPREVIOUS1_KNM As Global.System.Data.DataColumn
        
        Private columnPREVIOUS2_NM As Global.System.Data.DataColumn
        
        Private columnPREVIOUS2_KNM As Global.System.Data.DataColumn
        
        Private columnGENDER_CD As Global.System.Data.DataColumn
        
        Private columnBIRTH_DT As Global.System.Data.DataColumn
        
        Private columnBLOODTYPE_CD As Global.System.Data.DataColumn
        
        Private columnRH_CD As Global.System.Data.DataColumn
        
        Private columnBLOOD_TRAN_CHK As Global.System.Data.DataColumn
        
        Private columnRELATION_PATIENT_NO As Global.System.Data.DataColumn
        
        Private columnSMOKING_CHK As Global.System.Data.DataColumn
        
        Private columnSMOKING_START_AGE As Global.System.Data.DataColumn
        
        Private columnSMOKING_END_AGE As Global.System.Data.DataColumn
        
        Private columnSMOKING_COUNT As Global.System.Data.DataColumn
        
        Private columnSMOKING_AGE As Global.System.Data.DataColumn
        
        Private columnDRINKING_CHK As Global.System.Data.DataColumn
        
        Private columnPREGNANCY_CHK As Global.System.Data.DataColumn
        
        Private columnPREGNANCY_COUNT As Global.System.Data.DataColumn
        
        Private columnCB_CHK As Global.System.Data.DataColumn
        
        Private columnCB_COUNT As Global.System.Data.DataColumn
        
        Private columnMENARCHE_AGE As Global.System.Data.DataColumn
        
        Private columnMENOPAUSE_AGE As Global.System.Data.DataColumn
        
        Private columnREMARKS As Global.System.Data.DataColumn
        
        Private columnFIRSTHSPVST_DT As Global.System.Data.DataColumn
        
        Private columnLASTHSPVST_DT As Global.System.Data.DataColumn
        
        Private columnLASTDEPT_CD As Global.System.Data.DataColumn
        
        Private columnLASTLEFTHSP_DT As Global.System.Data.DataColumn
        
        Private columnNATIONALITY_CD As Global.System.Data.DataColumn
        
        Private columnDOMICILE_ADDRESS_CD As Global.System.Data.DataColumn
        
        Private columnDOMICILE_ADDRESS As Global.System.Data.DataColumn
        
        Private columnCONTACT_PATIENT_NM As Global.System.Data.DataColumn
        
        Private columnCONTACT_RELATION As Global.System.Data.DataColumn
        
        Private columnCONTACT_ZIP_CD As Global.System.Data.DataColumn
        
        Private columnCONTACT_TELNUMBER As Global.System.Data.DataColumn
        
        Private columnCONTACT_ADDRESS As Global.System.Data.DataColumn
        
        Private columnNEW_REG_DT As Global.System.Data.DataColumn
        
        Private columnDATA_CAPTURE_DT As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QUAVOTEC_BASICINFO"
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
        Public ReadOnly Property PATIENT_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPATIENT_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PATIENT_KNMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPATIENT_KNM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PREVIOUS1_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREVIOUS1_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PREVIOUS1_KNMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREVIOUS1_KNM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PREVIOUS2_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREVIOUS2_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PREVIOUS2_KNMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREVIOUS2_KNM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GENDER_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGENDER_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BIRTH_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBIRTH_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BLOODTYPE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLOODTYPE_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RH_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRH_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BLOOD_TRAN_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLOOD_TRAN_CHK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RELATION_PATIENT_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELATION_PATIENT_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SMOKING_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMOKING_CHK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SMOKING_START_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMOKING_START_AGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SMOKING_END_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMOKING_END_AGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SMOKING_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMOKING_COUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SMOKING_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMOKING_AGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DRINKING_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDRINKING_CHK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PREGNANCY_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREGNANCY_CHK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PREGNANCY_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREGNANCY_COUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CB_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCB_CHK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CB_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCB_COUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MENARCHE_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMENARCHE_AGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MENOPAUSE_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMENOPAUSE_AGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REMARKSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREMARKS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FIRSTHSPVST_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIRSTHSPVST_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LASTHSPVST_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTHSPVST_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LASTDEPT_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTDEPT_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LASTLEFTHSP_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTLEFTHSP_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NATIONALITY_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNATIONALITY_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOMICILE_ADDRESS_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOMICILE_ADDRESS_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOMICILE_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOMICILE_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CONTACT_PATIENT_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_PATIENT_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CONTACT_RELATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_RELATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CONTACT_ZIP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_ZIP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CONTACT_TELNUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_TELNUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CONTACT_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_ADDRESS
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
        Public ReadOnly Property DATA_CAPTURE_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATA_CAPTURE_DT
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As QUAVOTEC_BASICINFORow
            Get
                Return CType(Me.Rows(index),QUAVOTEC_BASICINFORow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event QUAVOTEC_BASICINFORowChanging As QUAVOTEC_BASICINFORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event QUAVOTEC_BASICINFORowChanged As QUAVOTEC_BASICINFORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event QUAVOTEC_BASICINFORowDeleting As QUAVOTEC_BASICINFORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event QUAVOTEC_BASICINFORowDeleted As QUAVOTEC_BASICINFORowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddQUAVOTEC_BASICINFORow(ByVal row As QUAVOTEC_BASICINFORow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddQUAVOTEC_BASICINFORow( _
                    ByVal PATIENT_NO As String,  _
                    ByVal PATIENT_NM As String,  _
                    ByVal PATIENT_KNM As String,  _
                    ByVal PREVIOUS1_NM As String,  _
                    ByVal PREVIOUS1_KNM As String,  _
                    ByVal PREVIOUS2_NM As String,  _
                    ByVal PREVIOUS2_KNM As String,  _
                    ByVal GENDER_CD As String,  _
                    ByVal BIRTH_DT As Date,  _
                    ByVal BLOODTYPE_CD As String,  _
                    ByVal RH_CD As String,  _
                    ByVal BLOOD_TRAN_CHK As String,  _
                    ByVal RELATION_PATIENT_NO As String,  _
                    ByVal SMOKING_CHK As String,  _
                    ByVal SMOKING_START_AGE As Integer,  _
                    ByVal SMOKING_END_AGE As Integer,  _
                    ByVal SMOKING_COUNT As Integer,  _
                    ByVal SMOKING_AGE As Integer,  _
                    ByVal DRINKING_CHK As String,  _
                    ByVal PREGNANCY_CHK As String,  _
                    ByVal PREGNANCY_COUNT As Integer,  _
                    ByVal CB_CHK As String,  _
                    ByVal CB_COUNT As Integer,  _
                    ByVal MENARCHE_AGE As Integer,  _
                    ByVal MENOPAUSE_AGE As Integer,  _
                    ByVal REMARKS As String,  _
                    ByVal FIRSTHSPVST_DT As Date,  _
                    ByVal LASTHSPVST_DT As Date,  _
                    ByVal LASTDEPT_CD As String,  _
                    ByVal LASTLEFTHSP_DT As Date,  _
                    ByVal NATIONALITY_CD As String,  _
                    ByVal DOMICILE_ADDRESS_CD As String,  _
                    ByVal DOMICILE_ADDRESS As String,  _
                    ByVal CONTACT_PATIENT_NM As String,  _
                    ByVal CONTACT_RELATION As String,  _
                    ByVal CONTACT_ZIP_CD As String,  _
                    ByVal CONTACT_TELNUMBER As String,  _
                    ByVal CONTACT_ADDRESS As String,  _
                    ByVal NEW_REG_DT As Date,  _
                    ByVal DATA_CAPTURE_DT As Date,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As QUAVOTEC_BASICINFORow
            Dim rowQUAVOTEC_BASICINFORow As QUAVOTEC_BASICINFORow = CType(Me.NewRow,QUAVOTEC_BASICINFORow)
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, PATIENT_NM, PATIENT_KNM, PREVIOUS1_NM, PREVIOUS1_KNM, PREVIOUS2_NM, PREVIOUS2_KNM, GENDER_CD, BIRTH_DT, BLOODTYPE_CD, RH_CD, BLOOD_TRAN_CHK, RELATION_PATIENT_NO, SMOKING_CHK, SMOKING_START_AGE, SMOKING_END_AGE, SMOKING_COUNT, SMOKING_AGE, DRINKING_CHK, PREGNANCY_CHK, PREGNANCY_COUNT, CB_CHK, CB_COUNT, MENARCHE_AGE, MENOPAUSE_AGE, REMARKS, FIRSTHSPVST_DT, LASTHSPVST_DT, LASTDEPT_CD, LASTLEFTHSP_DT, NATIONALITY_CD, DOMICILE_ADDRESS_CD, DOMICILE_ADDRESS, CONTACT_PATIENT_NM, CONTACT_RELATION, CONTACT_ZIP_CD, CONTACT_TELNUMBER, CONTACT_ADDRESS, NEW_REG_DT, DATA_CAPTURE_DT, LASTUPDUSER_CD, LASTUPD_DT}
            rowQUAVOTEC_BASICINFORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQUAVOTEC_BASICINFORow)
            Return rowQUAVOTEC_BASICINFORow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NO(ByVal PATIENT_NO As String) As QUAVOTEC_BASICINFORow
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO}),QUAVOTEC_BASICINFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QUAVOTEC_BASICINFODataTable = CType(MyBase.Clone,QUAVOTEC_BASICINFODataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QUAVOTEC_BASICINFODataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnPATIENT_NM = MyBase.Columns("PATIENT_NM")
            Me.columnPATIENT_KNM = MyBase.Columns("PATIENT_KNM")
            Me.columnPREVIOUS1_NM = MyBase.Columns("PREVIOUS1_NM")
            Me.columnPREVIOUS1_KNM = MyBase.Columns("PREVIOUS1_KNM")
            Me.columnPREVIOUS2_NM = MyBase.Columns("PREVIOUS2_NM")
            Me.columnPREVIOUS2_KNM = MyBase.Columns("PREVIOUS2_KNM")
            Me.columnGENDER_CD = MyBase.Columns("GENDER_CD")
            Me.columnBIRTH_DT = MyBase.Columns("BIRTH_DT")
            Me.columnBLOODTYPE_CD = MyBase.Columns("BLOODTYPE_CD")
            Me.columnRH_CD = MyBase.Columns("RH_CD")
            Me.columnBLOOD_TRAN_CHK = MyBase.Columns("BLOOD_TRAN_CHK")
            Me.columnRELATION_PATIENT_NO = MyBase.Columns("RELATION_PATIENT_NO")
            Me.columnSMOKING_CHK = MyBase.Columns("SMOKING_CHK")
            Me.columnSMOKING_START_AGE = MyBase.Columns("SMOKING_START_AGE")
            Me.columnSMOKING_END_AGE = MyBase.Columns("SMOKING_END_AGE")
            Me.columnSMOKING_COUNT = MyBase.Columns("SMOKING_COUNT")
            Me.columnSMOKING_AGE = MyBase.Columns("SMOKING_AGE")
            Me.columnDRINKING_CHK = MyBase.Columns("DRINKING_CHK")
            Me.columnPREGNANCY_CHK = MyBase.Columns("PREGNANCY_CHK")
            Me.columnPREGNANCY_COUNT = MyBase.Columns("PREGNANCY_COUNT")
            Me.columnCB_CHK = MyBase.Columns("CB_CHK")
            Me.columnCB_COUNT = MyBase.Columns("CB_COUNT")
            Me.columnMENARCHE_AGE = MyBase.Columns("MENARCHE_AGE")
            Me.columnMENOPAUSE_AGE = MyBase.Columns("MENOPAUSE_AGE")
            Me.columnREMARKS = MyBase.Columns("REMARKS")
            Me.columnFIRSTHSPVST_DT = MyBase.Columns("FIRSTHSPVST_DT")
            Me.columnLASTHSPVST_DT = MyBase.Columns("LASTHSPVST_DT")
            Me.columnLASTDEPT_CD = MyBase.Columns("LASTDEPT_CD")
            Me.columnLASTLEFTHSP_DT = MyBase.Columns("LASTLEFTHSP_DT")
            Me.columnNATIONALITY_CD = MyBase.Columns("NATIONALITY_CD")
            Me.columnDOMICILE_ADDRESS_CD = MyBase.Columns("DOMICILE_ADDRESS_CD")
            Me.columnDOMICILE_ADDRESS = MyBase.Columns("DOMICILE_ADDRESS")
            Me.columnCONTACT_PATIENT_NM = MyBase.Columns("CONTACT_PATIENT_NM")
            Me.columnCONTACT_RELATION = MyBase.Columns("CONTACT_RELATION")
            Me.columnCONTACT_ZIP_CD = MyBase.Columns("CONTACT_ZIP_CD")
            Me.columnCONTACT_TELNUMBER = MyBase.Columns("CONTACT_TELNUMBER")
            Me.columnCONTACT_ADDRESS = MyBase.Columns("CONTACT_ADDRESS")
            Me.columnNEW_REG_DT = MyBase.Columns("NEW_REG_DT")
            Me.columnDATA_CAPTURE_DT = MyBase.Columns("DATA_CAPTURE_DT")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPATIENT_NO = New Global.System.Data.DataColumn("PATIENT_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATIENT_NO)
            Me.columnPATIENT_NM = New Global.System.Data.DataColumn("PATIENT_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATIENT_NM)
            Me.columnPATIENT_KNM = New Global.System.Data.DataColumn("PATIENT_KNM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATIENT_KNM)
            Me.columnPREVIOUS1_NM = New Global.System.Data.DataColumn("PREVIOUS1_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREVIOUS1_NM)
            Me.columnPREVIOUS1_KNM = New Global.System.Data.DataColumn("PREVIOUS1_KNM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREVIOUS1_KNM)
            Me.columnPREVIOUS2_NM = New Global.System.Data.DataColumn("PREVIOUS2_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREVIOUS2_NM)
            Me.columnPREVIOUS2_KNM = New Global.System.Data.DataColumn("PREVIOUS2_KNM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREVIOUS2_KNM)
            Me.columnGENDER_CD = New Global.System.Data.DataColumn("GENDER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGENDER_CD)
            Me.columnBIRTH_DT = New Global.System.Data.DataColumn("BIRTH_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBIRTH_DT)
            Me.columnBLOODTYPE_CD = New Global.System.Data.DataColumn("BLOODTYPE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLOODTYPE_CD)
            Me.columnRH_CD = New Global.System.Data.DataColumn("RH_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRH_CD)
            Me.columnBLOOD_TRAN_CHK = New Global.System.Data.DataColumn("BLOOD_TRAN_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLOOD_TRAN_CHK)
            Me.columnRELATION_PATIENT_NO = New Global.System.Data.DataColumn("RELATION_PATIENT_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRELATION_PATIENT_NO)
            Me.columnSMOKING_CHK = New Global.System.Data.DataColumn("SMOKING_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMOKING_CHK)
            Me.columnSMOKING_START_AGE = New Global.System.Data.DataColumn("SMOKING_START_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMOKING_START_AGE)
            Me.columnSMOKING_END_AGE = New Global.System.Data.DataColumn("SMOKING_END_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMOKING_END_AGE)
            Me.columnSMOKING_COUNT = New Global.System.Data.DataColumn("SMOKING_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMOKING_COUNT)
            Me.columnSMOKING_AGE = New Global.System.Data.DataColumn("SMOKING_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMOKING_AGE)
            Me.columnDRINKING_CHK = New Global.System.Data.DataColumn("DRINKING_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDRINKING_CHK)
            Me.columnPREGNANCY_CHK = New Global.System.Data.DataColumn("PREGNANCY_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREGNANCY_CHK)
            Me.columnPREGNANCY_COUNT = New Global.System.Data.DataColumn("PREGNANCY_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREGNANCY_COUNT)
            Me.columnCB_CHK = New Global.System.Data.DataColumn("CB_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCB_CHK)
            Me.columnCB_COUNT = New Global.System.Data.DataColumn("CB_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCB_COUNT)
            Me.columnMENARCHE_AGE = New Global.System.Data.DataColumn("MENARCHE_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMENARCHE_AGE)
            Me.columnMENOPAUSE_AGE = New Global.System.Data.DataColumn("MENOPAUSE_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMENOPAUSE_AGE)
            Me.columnREMARKS = New Global.System.Data.DataColumn("REMARKS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREMARKS)
            Me.columnFIRSTHSPVST_DT = New Global.System.Data.DataColumn("FIRSTHSPVST_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRSTHSPVST_DT)
            Me.columnLASTHSPVST_DT = New Global.System.Data.DataColumn("LASTHSPVST_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTHSPVST_DT)
            Me.columnLASTDEPT_CD = New Global.System.Data.DataColumn("LASTDEPT_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTDEPT_CD)
            Me.columnLASTLEFTHSP_DT = New Global.System.Data.DataColumn("LASTLEFTHSP_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTLEFTHSP_DT)
            Me.columnNATIONALITY_CD = New Global.System.Data.DataColumn("NATIONALITY_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNATIONALITY_CD)
            Me.columnDOMICILE_ADDRESS_CD = New Global.System.Data.DataColumn("DOMICILE_ADDRESS_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOMICILE_ADDRESS_CD)
            Me.columnDOMICILE_ADDRESS = New Global.System.Data.DataColumn("DOMICILE_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOMICILE_ADDRESS)
            Me.columnCONTACT_PATIENT_NM = New Global.System.Data.DataColumn("CONTACT_PATIENT_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_PATIENT_NM)
            Me.columnCONTACT_RELATION = New Global.System.Data.DataColumn("CONTACT_RELATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_RELATION)
            Me.columnCONTACT_ZIP_CD = New Global.System.Data.DataColumn("CONTACT_ZIP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_ZIP_CD)
            Me.columnCONTACT_TELNUMBER = New Global.System.Data.DataColumn("CONTACT_TELNUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_TELNUMBER)
            Me.columnCONTACT_ADDRESS = New Global.System.Data.DataColumn("CONTACT_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_ADDRESS)
            Me.columnNEW_REG_DT = New Global.System.Data.DataColumn("NEW_REG_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNEW_REG_DT)
            Me.columnDATA_CAPTURE_DT = New Global.System.Data.DataColumn("DATA_CAPTURE_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATA_CAPTURE_DT)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPATIENT_NO}, true))
            Me.columnPATIENT_NO.AllowDBNull = false
            Me.columnPATIENT_NO.Unique = true
            Me.columnPATIENT_NO.MaxLength = 10
            Me.columnPATIENT_NM.MaxLength = 20
            Me.columnPATIENT_KNM.MaxLength = 30
            Me.columnPREVIOUS1_NM.MaxLength = 20
            Me.columnPREVIOUS1_KNM.MaxLength = 30
            Me.columnPREVIOUS2_NM.MaxLength = 20
            Me.columnPREVIOUS2_KNM.MaxLength = 30
            Me.columnGENDER_CD.MaxLength = 1
            Me.columnBLOODTYPE_CD.MaxLength = 1
            Me.columnRH_CD.MaxLength = 1
            Me.columnBLOOD_TRAN_CHK.MaxLength = 1
            Me.columnRELATION_PATIENT_NO.MaxLength = 10
            Me.columnSMOKING_CHK.MaxLength = 1
            Me.columnDRINKING_CHK.MaxLength = 1
            Me.columnPREGNANCY_CHK.MaxLength = 1
            Me.columnCB_CHK.MaxLength = 1
            Me.columnREMARKS.MaxLength = 100
            Me.columnLASTDEPT_CD.MaxLength = 2
            Me.columnNATIONALITY_CD.MaxLength = 2
            Me.columnDOMICILE_ADDRESS_CD.MaxLength = 2
            Me.columnDOMICILE_ADDRESS.MaxLength = 80
            Me.columnCONTACT_PATIENT_NM.MaxLength = 20
            Me.columnCONTACT_RELATION.MaxLength = 2
            Me.columnCONTACT_ZIP_CD.MaxLength = 7
            Me.columnCONTACT_TELNUMBER.MaxLength = 15
            Me.columnCONTACT_ADDRESS.MaxLength = 80
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
            Me.columnLASTUPD_DT.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewQUAVOTEC_BASICINFORow() As QUAVOTEC_BASICINFORow
            Return CType(Me.NewRow,QUAVOTEC_BASICINFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QUAVOTEC_BASICINFORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QUAVOTEC_BASICINFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QUAVOTEC_BASICINFORowChanged(Me, New QUAVOTEC_BASICINFORowChangeEvent(CType(e.Row,QUAVOTEC_BASICINFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QUAVOTEC_BASICINFORowChanging(Me, New QUAVOTEC_BASICINFORowChangeEvent(CType(e.Row,QUAVOTEC_BASICINFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QUAVOTEC_BASICINFORowDeleted(Me, New QUAVOTEC_BASICINFORowChangeEvent(CType(e.Row,QUAVOTEC_BASICINFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QUAVOTEC_BASICINFORowDeleting(Me, New QUAVOTEC_BASICINFORowChangeEvent(CType(e.Row,QUAVOTEC_BASICINFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveQUAVOTEC_BASICINFORow(ByVal row As QUAVOTEC_BASICINFORow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As QUAVOTEC_BASICINFODataSet = New QUAVOTEC_BASICINFODataSet()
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
            attribute2.FixedValue = "QUAVOTEC_BASICINFODataTable"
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
    Partial Public Class QUAVOTEC_BASICINFORow
        Inherits Global.System.Data.DataRow
        
        Private tableQUAVOTEC_BASICINFO As QUAVOTEC_BASICINFODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQUAVOTEC_BASICINFO = CType(Me.Table,QUAVOTEC_BASICINFODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PATIENT_NO() As String
            Get
                Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PATIENT_NOColumn),String)
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PATIENT_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PATIENT_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PATIENT_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'PATIENT_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PATIENT_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PATIENT_KNM() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PATIENT_KNMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'PATIENT_KNM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PATIENT_KNMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PREVIOUS1_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS1_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'PREVIOUS1_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS1_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PREVIOUS1_KNM() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS1_KNMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'PREVIOUS1_KNM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS1_KNMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PREVIOUS2_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS2_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'PREVIOUS2_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS2_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PREVIOUS2_KNM() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS2_KNMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'PREVIOUS2_KNM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS2_KNMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GENDER_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.GENDER_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'GENDER_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.GENDER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BIRTH_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.BIRTH_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'BIRTH_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.BIRTH_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BLOODTYPE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.BLOODTYPE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'BLOODTYPE_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.BLOODTYPE_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RH_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.RH_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'RH_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.RH_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BLOOD_TRAN_CHK() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.BLOOD_TRAN_CHKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'BLOOD_TRAN_CHK' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.BLOOD_TRAN_CHKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELATION_PATIENT_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.RELATION_PATIENT_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'RELATION_PATIENT_NO' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.RELATION_PATIENT_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SMOKING_CHK() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_CHKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'SMOKING_CHK' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_CHKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SMOKING_START_AGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_START_AGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'SMOKING_START_AGE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_START_AGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SMOKING_END_AGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_END_AGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'SMOKING_END_AGE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_END_AGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SMOKING_COUNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_COUNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'SMOKING_COUNT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_COUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SMOKING_AGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_AGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'SMOKING_AGE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_AGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DRINKING_CHK() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.DRINKING_CHKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'DRINKING_CHK' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.DRINKING_CHKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PREGNANCY_CHK() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PREGNANCY_CHKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'PREGNANCY_CHK' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PREGNANCY_CHKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PREGNANCY_COUNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.PREGNANCY_COUNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'PREGNANCY_COUNT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.PREGNANCY_COUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CB_CHK() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.CB_CHKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'CB_CHK' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.CB_CHKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CB_COUNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.CB_COUNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'CB_COUNT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.CB_COUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MENARCHE_AGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.MENARCHE_AGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'MENARCHE_AGE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.MENARCHE_AGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MENOPAUSE_AGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.MENOPAUSE_AGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'MENOPAUSE_AGE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.MENOPAUSE_AGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMARKS() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.REMARKSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'REMARKS' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.REMARKSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FIRSTHSPVST_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.FIRSTHSPVST_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'FIRSTHSPVST_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.FIRSTHSPVST_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTHSPVST_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.LASTHSPVST_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'LASTHSPVST_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.LASTHSPVST_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTDEPT_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.LASTDEPT_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'LASTDEPT_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.LASTDEPT_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTLEFTHSP_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.LASTLEFTHSP_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'LASTLEFTHSP_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.LASTLEFTHSP_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NATIONALITY_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.NATIONALITY_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'NATIONALITY_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.NATIONALITY_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOMICILE_ADDRESS_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'DOMICILE_ADDRESS_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOMICILE_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.DOMICILE_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'DOMICILE_ADDRESS' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.DOMICILE_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTACT_PATIENT_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_PATIENT_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'CONTACT_PATIENT_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_PATIENT_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTACT_RELATION() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_RELATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'CONTACT_RELATION' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_RELATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTACT_ZIP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_ZIP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'CONTACT_ZIP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_ZIP_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTACT_TELNUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_TELNUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'CONTACT_TELNUMBER' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_TELNUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTACT_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'CONTACT_ADDRESS' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEW_REG_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.NEW_REG_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'NEW_REG_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.NEW_REG_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DATA_CAPTURE_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQUAVOTEC_BASICINFO.DATA_CAPTURE_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'QUAVOTEC_BASICINFO' にある列 'DATA_CAPTURE_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.DATA_CAPTURE_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPDUSER_CD() As String
            Get
                Return CType(Me(Me.tableQUAVOTEC_BASICINFO.LASTUPDUSER_CDColumn),String)
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPD_DT() As Date
            Get
                Return CType(Me(Me.tableQUAVOTEC_BASICINFO.LASTUPD_DTColumn),Date)
            End Get
            Set
                Me(Me.tableQUAVOTEC_BASICINFO.LASTUPD_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPATIENT_NMNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.PATIENT_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPATIENT_NMNull()
            Me(Me.tableQUAVOTEC_BASICINFO.PATIENT_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPATIENT_KNMNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.PATIENT_KNMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPATIENT_KNMNull()
            Me(Me.tableQUAVOTEC_BASICINFO.PATIENT_KNMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPREVIOUS1_NMNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.PREVIOUS1_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPREVIOUS1_NMNull()
            Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS1_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPREVIOUS1_KNMNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.PREVIOUS1_KNMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPREVIOUS1_KNMNull()
            Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS1_KNMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPREVIOUS2_NMNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.PREVIOUS2_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPREVIOUS2_NMNull()
            Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS2_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPREVIOUS2_KNMNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.PREVIOUS2_KNMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPREVIOUS2_KNMNull()
            Me(Me.tableQUAVOTEC_BASICINFO.PREVIOUS2_KNMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGENDER_CDNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.GENDER_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGENDER_CDNull()
            Me(Me.tableQUAVOTEC_BASICINFO.GENDER_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBIRTH_DTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.BIRTH_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBIRTH_DTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.BIRTH_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBLOODTYPE_CDNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.BLOODTYPE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBLOODTYPE_CDNull()
            Me(Me.tableQUAVOTEC_BASICINFO.BLOODTYPE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRH_CDNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.RH_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRH_CDNull()
            Me(Me.tableQUAVOTEC_BASICINFO.RH_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBLOOD_TRAN_CHKNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.BLOOD_TRAN_CHKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBLOOD_TRAN_CHKNull()
            Me(Me.tableQUAVOTEC_BASICINFO.BLOOD_TRAN_CHKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRELATION_PATIENT_NONull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.RELATION_PATIENT_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRELATION_PATIENT_NONull()
            Me(Me.tableQUAVOTEC_BASICINFO.RELATION_PATIENT_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSMOKING_CHKNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.SMOKING_CHKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSMOKING_CHKNull()
            Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_CHKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSMOKING_START_AGENull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.SMOKING_START_AGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSMOKING_START_AGENull()
            Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_START_AGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSMOKING_END_AGENull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.SMOKING_END_AGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSMOKING_END_AGENull()
            Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_END_AGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSMOKING_COUNTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.SMOKING_COUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSMOKING_COUNTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_COUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSMOKING_AGENull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.SMOKING_AGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSMOKING_AGENull()
            Me(Me.tableQUAVOTEC_BASICINFO.SMOKING_AGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDRINKING_CHKNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.DRINKING_CHKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDRINKING_CHKNull()
            Me(Me.tableQUAVOTEC_BASICINFO.DRINKING_CHKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPREGNANCY_CHKNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.PREGNANCY_CHKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPREGNANCY_CHKNull()
            Me(Me.tableQUAVOTEC_BASICINFO.PREGNANCY_CHKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPREGNANCY_COUNTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.PREGNANCY_COUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPREGNANCY_COUNTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.PREGNANCY_COUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCB_CHKNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.CB_CHKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCB_CHKNull()
            Me(Me.tableQUAVOTEC_BASICINFO.CB_CHKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCB_COUNTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.CB_COUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCB_COUNTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.CB_COUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMENARCHE_AGENull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.MENARCHE_AGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMENARCHE_AGENull()
            Me(Me.tableQUAVOTEC_BASICINFO.MENARCHE_AGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMENOPAUSE_AGENull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.MENOPAUSE_AGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMENOPAUSE_AGENull()
            Me(Me.tableQUAVOTEC_BASICINFO.MENOPAUSE_AGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREMARKSNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.REMARKSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREMARKSNull()
            Me(Me.tableQUAVOTEC_BASICINFO.REMARKSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFIRSTHSPVST_DTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.FIRSTHSPVST_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFIRSTHSPVST_DTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.FIRSTHSPVST_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLASTHSPVST_DTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.LASTHSPVST_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLASTHSPVST_DTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.LASTHSPVST_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLASTDEPT_CDNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.LASTDEPT_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLASTDEPT_CDNull()
            Me(Me.tableQUAVOTEC_BASICINFO.LASTDEPT_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLASTLEFTHSP_DTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.LASTLEFTHSP_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLASTLEFTHSP_DTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.LASTLEFTHSP_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNATIONALITY_CDNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.NATIONALITY_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNATIONALITY_CDNull()
            Me(Me.tableQUAVOTEC_BASICINFO.NATIONALITY_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDOMICILE_ADDRESS_CDNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDOMICILE_ADDRESS_CDNull()
            Me(Me.tableQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDOMICILE_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.DOMICILE_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDOMICILE_ADDRESSNull()
            Me(Me.tableQUAVOTEC_BASICINFO.DOMICILE_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTACT_PATIENT_NMNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.CONTACT_PATIENT_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTACT_PATIENT_NMNull()
            Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_PATIENT_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTACT_RELATIONNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.CONTACT_RELATIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTACT_RELATIONNull()
            Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_RELATIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTACT_ZIP_CDNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.CONTACT_ZIP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTACT_ZIP_CDNull()
            Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_ZIP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTACT_TELNUMBERNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.CONTACT_TELNUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTACT_TELNUMBERNull()
            Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_TELNUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTACT_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.CONTACT_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTACT_ADDRESSNull()
            Me(Me.tableQUAVOTEC_BASICINFO.CONTACT_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNEW_REG_DTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.NEW_REG_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNEW_REG_DTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.NEW_REG_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDATA_CAPTURE_DTNull() As Boolean
            Return Me.IsNull(Me.tableQUAVOTEC_BASICINFO.DATA_CAPTURE_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDATA_CAPTURE_DTNull()
            Me(Me.tableQUAVOTEC_BASICINFO.DATA_CAPTURE_DTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class QUAVOTEC_BASICINFORowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QUAVOTEC_BASICINFORow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As QUAVOTEC_BASICINFORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As QUAVOTEC_BASICINFORow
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

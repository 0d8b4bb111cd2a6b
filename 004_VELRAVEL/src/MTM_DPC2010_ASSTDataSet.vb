' Holds one typed in-memory table, MTM_DPC2010_ASST, with seven columns and a composite primary
' key on L_ITM_CD and S_ITM_CD, inside a typed DataSet. The outer DataSet builds that table in
' InitClass and keeps a cached reference to it; InitVars re-points this reference and the table's
' column fields after binary or XML deserialization, cloning, XML reads and table removal. The
' nested table class defines the columns and constraints, offers typed add, find and remove, and
' re-raises row events as typed events. Row objects read and write columns through the table's
' column fields. Both schema providers add the DataSet's XML schema to a schema set only when no
' byte-identical copy is already registered.
Option Strict Off
Option Explicit On


'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MTM_DPC2010_ASSTDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class MTM_DPC2010_ASSTDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached typed table. It is filled in InitClass and re-read by name in InitVars, so it must be
    ''' refreshed whenever the Tables collection is rebuilt; otherwise the MTM_DPC2010_ASST property
    ''' would hand out a table that is no longer in this DataSet, or Nothing.
    ''' </summary>
    Private tableMTM_DPC2010_ASST As MTM_DPC2010_ASSTDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode. It starts as IncludeSchema, the
    ''' mode under which the deserialization constructor and ReadXmlSerializable rebuild the typed
    ''' table from an embedded schema rather than reading the schema straight into this instance.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        ' The table is created inside BeginInit/EndInit. The SchemaChanged handlers are attached
        ' only after InitClass has added the table, so building the initial schema never reaches
        ' the handler.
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
        ' Passing false to the base constructor tells it not to build the schema itself, so the
        ' code below chooses how to restore it. On the binary path the base has already rebuilt
        ' the tables, and only the cached table field needs rebinding.
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' False skips the table's own InitVars, because the table's serialization constructor
            ' already binds its column fields. Return leaves before any XML schema string is read.
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' For non-binary serialization the schema arrives as an XML string stored under the key
        ' "XmlSchema" in the SerializationInfo.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' IncludeSchema path: the schema is read into a plain DataSet first. Its table is then
        ' wrapped in an empty typed table, the DataSet-level settings are copied, and Merge with
        ' MissingSchemaAction.Add adds the columns and constraints to that typed table. InitVars
        ' binds the fields last, after the columns exist.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("MTM_DPC2010_ASST")) Is Nothing) Then
                ' The copy constructor copies only table-level settings; the columns arrive
                ' through the Merge call further down.
                MyBase.Tables.Add(New MTM_DPC2010_ASSTDataTable(ds.Tables("MTM_DPC2010_ASST")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' preserveChanges is false and missing schema items are added, so the typed table
            ' receives every column of the embedded schema.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Any other mode reads the schema directly into this instance.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema is in place, because the values need matching
        ' columns.
        Me.GetSerializationData(info, context)
        ' The handlers are attached after the data load, so table and relation changes made while
        ' restoring do not call SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MTM_DPC2010_ASST() As MTM_DPC2010_ASSTDataTable
        Get
            ' Returns the cached field as is. It becomes Nothing once SchemaChanged has run
            ' InitVars after the table was removed.
            Return Me.tableMTM_DPC2010_ASST
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Uses this class's own field instead of the base value; Clone copies it across
            ' explicitly.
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
            ' Shadows the base property only to hide the collection from designer serialization;
            ' it returns the same base collection.
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Shadows the base property only to hide the collection from designer serialization;
            ' it returns the same base collection.
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' Rebuilds the default schema the same way the public constructor does: the same settings
        ' and one fresh typed table, added inside BeginInit/EndInit.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema into a new instance of this type. InitVars then points
        ' the clone's cached table field and column fields at the clone's own table, not at this
        ' instance's table.
        Dim cln As MTM_DPC2010_ASSTDataSet = CType(MyBase.Clone,MTM_DPC2010_ASSTDataSet)
        cln.InitVars
        ' Copied by hand because the mode lives in this class's private field.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' False keeps the designer from writing the Tables collection out; InitClass recreates the
        ' table instead.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' False keeps the designer from writing the Relations collection out.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Reads this DataSet through the XmlSerializer path. With an embedded schema everything is
        ' reset and rebuilt by the same wrap-and-merge steps as the deserialization constructor.
        ' Otherwise the XML is read into the existing schema and the fields are rebound.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset discards the current table and data first, so the typed table built below does
            ' not collide with the one InitClass created.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Schema and rows are read together into a plain DataSet; Merge below then moves the
            ' rows into the typed table.
            ds.ReadXml(reader)
            If (Not (ds.Tables("MTM_DPC2010_ASST")) Is Nothing) Then
                MyBase.Tables.Add(New MTM_DPC2010_ASSTDataTable(ds.Tables("MTM_DPC2010_ASST")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds the cached table and its column fields to the table just added and filled by
            ' Merge.
            Me.InitVars
        Else
            Me.ReadXml(reader)
            ' ReadXml can add tables or columns, so the fields are rebound afterwards.
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Writes the current schema to memory and parses it back as an XmlSchema object.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required; without it the reader would start at the end of the stream and
        ' parse nothing.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' Default overload: rebinds the cached table and also refreshes that table's column
        ' fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Looks the table up by name. A missing table gives Nothing. A table with that name that
        ' is not the typed class makes CType throw InvalidCastException.
        Me.tableMTM_DPC2010_ASST = CType(MyBase.Tables("MTM_DPC2010_ASST"),MTM_DPC2010_ASSTDataTable)
        ' initTable is false only on the binary deserialization path, where the table has already
        ' bound its own columns.
        If (initTable = true) Then
            If (Not (Me.tableMTM_DPC2010_ASST) Is Nothing) Then
                Me.tableMTM_DPC2010_ASST.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' Sets the DataSet-level identity that serialized XML and both schema providers depend on.
        ' GetTypedDataSetSchema and GetTypedTableSchema read the namespace set here from a fresh
        ' instance.
        Me.DataSetName = "MTM_DPC2010_ASSTDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/MTM_DPC2010_ASSTDataSet.xsd"
        ' EnforceConstraints true makes the composite primary key and the non-null columns take
        ' effect when rows are added or changed.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMTM_DPC2010_ASST = New MTM_DPC2010_ASSTDataTable()
        ' The only table this DataSet creates on its own; the field and the collection hold the
        ' same object.
        MyBase.Tables.Add(Me.tableMTM_DPC2010_ASST)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMTM_DPC2010_ASST() As Boolean
        ' False keeps the designer from serializing the typed table property.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Reacts only to removals: InitVars looks the table up again, so removing it leaves the
        ' cached field Nothing. Adds are ignored, so a table added later is picked up only when
        ' InitVars runs on another path.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance, used only to read the namespace and schema that InitClass sets.
        Dim ds As MTM_DPC2010_ASSTDataSet = New MTM_DPC2010_ASSTDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Duplicate check. The new schema is serialized to s1 once, and each registered schema for
        ' that namespace is serialized to s2, which is emptied first by SetLength(0). Schemas are
        ' compared by length first, then byte by byte.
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
                    ' Unequal lengths cannot match, so the byte loop is skipped. For example, 1200
                    ' against 1180 bytes moves straight on to the next schema.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Reads both streams in step and stops at the end of s1 or at the first
                        ' differing byte. A difference at byte 300 of 1200 leaves s1.Position at
                        ' 301, short of s1.Length.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 means every byte matched, so the schema is
                        ' already registered.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Runs on every exit, including the early Return inside the loop, so both streams
                ' are closed.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace is new or no registered schema is byte-identical. A differing
        ' schema with the same target namespace stays in the set beside this one.
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub MTM_DPC2010_ASSTRowChangeEventHandler(ByVal sender As Object, ByVal e As MTM_DPC2010_ASSTRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class MTM_DPC2010_ASSTDataTable
        Inherits Global.System.Data.TypedTableBase(Of MTM_DPC2010_ASSTRow)
        
        ''' <summary>
        ''' Column fields, in the order InitClass adds them. That order is also the ItemArray order
        ''' used by the multi-value AddMTM_DPC2010_ASSTRow.
        ''' </summary>
        Private columnL_ITM_CD As Global.System.Data.DataColumn
        
        Private columnS_ITM_CD As Global.System.Data.DataColumn
        
        Private columnTABLE_FIELD_NM As Global.System.Data.DataColumn
        
        Private columnUPDATED_OBJECT As Global.System.Data.DataColumn
        
        Private columnINPUT_FLG As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' TableName is set before InitClass, so the constraint and columns are created on a
            ' table that already has its final name.
            Me.TableName = "MTM_DPC2010_ASST"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Copies only table-level settings from an untyped table, not its columns or rows.
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
            ' DataSet, so that otherwise the typed table keeps inheriting them. Locales are
            ' compared by their string form. The source table must belong to a DataSet, or the
            ' table.DataSet accesses would fail.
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
            ' The base constructor restores the columns from the stream; InitVars then binds the
            ' column fields to them by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L_ITM_CDColumn() As Global.System.Data.DataColumn
            Get
                ' Each column accessor returns the field bound by InitClass or InitVars; it is
                ' Nothing if the column was missing when InitVars ran.
                Return Me.columnL_ITM_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property S_ITM_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_ITM_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TABLE_FIELD_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTABLE_FIELD_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UPDATED_OBJECTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUPDATED_OBJECT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INPUT_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINPUT_FLG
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
                ' Same as Rows.Count, which includes rows marked Deleted but not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MTM_DPC2010_ASSTRow
            Get
                ' The cast always succeeds for rows created by this table, because
                ' NewRowFromBuilder builds every row as MTM_DPC2010_ASSTRow. An index outside the
                ' rows raises the base collection's exception.
                Return CType(Me.Rows(index),MTM_DPC2010_ASSTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_DPC2010_ASSTRowChanging As MTM_DPC2010_ASSTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_DPC2010_ASSTRowChanged As MTM_DPC2010_ASSTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_DPC2010_ASSTRowDeleting As MTM_DPC2010_ASSTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MTM_DPC2010_ASSTRowDeleted As MTM_DPC2010_ASSTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddMTM_DPC2010_ASSTRow(ByVal row As MTM_DPC2010_ASSTRow)
            ' The row must come from this table's NewRow. Adding it checks the primary key and the
            ' non-null columns.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddMTM_DPC2010_ASSTRow(ByVal L_ITM_CD As Integer, ByVal S_ITM_CD As Integer, ByVal TABLE_FIELD_NM As String, ByVal UPDATED_OBJECT As String, ByVal INPUT_FLG As String, ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Date) As MTM_DPC2010_ASSTRow
            Dim rowMTM_DPC2010_ASSTRow As MTM_DPC2010_ASSTRow = CType(Me.NewRow,MTM_DPC2010_ASSTRow)
            Dim columnValuesArray() As Object = New Object() {L_ITM_CD, S_ITM_CD, TABLE_FIELD_NM, UPDATED_OBJECT, INPUT_FLG, LASTUPDUSER_CD, LASTUPD_DT}
            rowMTM_DPC2010_ASSTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMTM_DPC2010_ASSTRow)
            Return rowMTM_DPC2010_ASSTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL_ITM_CDS_ITM_CD(ByVal L_ITM_CD As Integer, ByVal S_ITM_CD As Integer) As MTM_DPC2010_ASSTRow
            Return CType(Me.Rows.Find(New Object() {L_ITM_CD, S_ITM_CD}),MTM_DPC2010_ASSTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema into a CreateInstance result; InitVars then binds
            ' the clone's column fields to the clone's own columns.
            Dim cln As MTM_DPC2010_ASSTDataTable = CType(MyBase.Clone,MTM_DPC2010_ASSTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Used by the base class whenever it needs an empty table of the same type, so clones
            ' stay typed.
            Return New MTM_DPC2010_ASSTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Binds by column name, so the fields work on tables whose columns came from
            ' deserialization or Merge rather than InitClass.
            Me.columnL_ITM_CD = MyBase.Columns("L_ITM_CD")
            Me.columnS_ITM_CD = MyBase.Columns("S_ITM_CD")
            Me.columnTABLE_FIELD_NM = MyBase.Columns("TABLE_FIELD_NM")
            Me.columnUPDATED_OBJECT = MyBase.Columns("UPDATED_OBJECT")
            Me.columnINPUT_FLG = MyBase.Columns("INPUT_FLG")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Column order here sets both the ItemArray order and the XML element order. Integer,
            ' String and Date types decide the casts the row properties perform.
            Me.columnL_ITM_CD = New Global.System.Data.DataColumn("L_ITM_CD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL_ITM_CD)
            Me.columnS_ITM_CD = New Global.System.Data.DataColumn("S_ITM_CD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_ITM_CD)
            Me.columnTABLE_FIELD_NM = New Global.System.Data.DataColumn("TABLE_FIELD_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTABLE_FIELD_NM)
            Me.columnUPDATED_OBJECT = New Global.System.Data.DataColumn("UPDATED_OBJECT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPDATED_OBJECT)
            Me.columnINPUT_FLG = New Global.System.Data.DataColumn("INPUT_FLG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINPUT_FLG)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            ' The final true makes this unique constraint the primary key, which Rows.Find and
            ' FindByL_ITM_CDS_ITM_CD depend on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL_ITM_CD, Me.columnS_ITM_CD}, true))
            ' L_ITM_CD, S_ITM_CD, LASTUPDUSER_CD and LASTUPD_DT reject DBNull, so they have no
            ' Is/Set...Null helpers and their getters do not catch cast failures. The other three
            ' columns are nullable.
            Me.columnL_ITM_CD.AllowDBNull = false
            Me.columnS_ITM_CD.AllowDBNull = false
            ' Length caps checked when values are written: 20 for TABLE_FIELD_NM, 1 for
            ' UPDATED_OBJECT and INPUT_FLG, and 8 for LASTUPDUSER_CD.
            Me.columnTABLE_FIELD_NM.MaxLength = 20
            Me.columnUPDATED_OBJECT.MaxLength = 1
            Me.columnINPUT_FLG.MaxLength = 1
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
            Me.columnLASTUPD_DT.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewMTM_DPC2010_ASSTRow() As MTM_DPC2010_ASSTRow
            ' Returns a detached typed row with this table's schema. It stays outside Rows until
            ' passed to AddMTM_DPC2010_ASSTRow.
            Return CType(Me.NewRow,MTM_DPC2010_ASSTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row the table creates, from NewRow, loading or merging, goes through here,
            ' which is what makes the typed casts elsewhere succeed.
            Return New MTM_DPC2010_ASSTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base class the element type to use when it builds row arrays.
            Return GetType(MTM_DPC2010_ASSTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs the base handling first, then raises the typed event with the row cast to
            ' MTM_DPC2010_ASSTRow. The null check on the hidden event field skips allocating the
            ' argument object when nobody listens.
            MyBase.OnRowChanged(e)
            If (Not (Me.MTM_DPC2010_ASSTRowChangedEvent) Is Nothing) Then
                RaiseEvent MTM_DPC2010_ASSTRowChanged(Me, New MTM_DPC2010_ASSTRowChangeEvent(CType(e.Row,MTM_DPC2010_ASSTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the change is applied, so a handler sees the row as it is before the
            ' change.
            MyBase.OnRowChanging(e)
            If (Not (Me.MTM_DPC2010_ASSTRowChangingEvent) Is Nothing) Then
                RaiseEvent MTM_DPC2010_ASSTRowChanging(Me, New MTM_DPC2010_ASSTRowChangeEvent(CType(e.Row,MTM_DPC2010_ASSTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern for deletions. The row passed along is already marked Deleted, so its
            ' current column values can no longer be read.
            MyBase.OnRowDeleted(e)
            If (Not (Me.MTM_DPC2010_ASSTRowDeletedEvent) Is Nothing) Then
                RaiseEvent MTM_DPC2010_ASSTRowDeleted(Me, New MTM_DPC2010_ASSTRowChangeEvent(CType(e.Row,MTM_DPC2010_ASSTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the row is marked Deleted, while its values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.MTM_DPC2010_ASSTRowDeletingEvent) Is Nothing) Then
                RaiseEvent MTM_DPC2010_ASSTRowDeleting(Me, New MTM_DPC2010_ASSTRowChangeEvent(CType(e.Row,MTM_DPC2010_ASSTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveMTM_DPC2010_ASSTRow(ByVal row As MTM_DPC2010_ASSTRow)
            ' Rows.Remove takes the row out of the collection altogether rather than leaving it
            ' marked Deleted, so no pending delete stays in the table.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MTM_DPC2010_ASSTDataSet = New MTM_DPC2010_ASSTDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue as MaxOccurs makes the particle unbounded.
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
            ' Taken from a fresh DataSet instance, so it equals the namespace InitClass sets.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MTM_DPC2010_ASSTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The new schema is serialized to s1 once, then compared with each registered schema
            ' for the same namespace, by length first and then byte by byte; an exact match
            ' returns without adding a duplicate.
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
                            
                            ' Stops at the end of s1 or at the first differing byte; only a full
                            ' run to the end counts as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on every exit, including the early Return, so both streams are closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No identical schema was found, so this one is added beside any others with the same
            ' target namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class MTM_DPC2010_ASSTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Captured once at construction; a row cannot change tables, so later access reuses this
        ''' reference.
        ''' </summary>
        Private tableMTM_DPC2010_ASST As MTM_DPC2010_ASSTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Reached only through the table's NewRowFromBuilder. Me.Table is already set by the
            ' base constructor, so the cast gives the owning typed table.
            MyBase.New(rb)
            Me.tableMTM_DPC2010_ASST = CType(Me.Table,MTM_DPC2010_ASSTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L_ITM_CD() As Integer
            Get
                ' Non-null key column, so a direct cast is enough once a value has been set. On a
                ' new row before assignment the value is DBNull and the cast throws
                ' InvalidCastException without wrapping.
                Return CType(Me(Me.tableMTM_DPC2010_ASST.L_ITM_CDColumn),Integer)
            End Get
            Set
                Me(Me.tableMTM_DPC2010_ASST.L_ITM_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S_ITM_CD() As Integer
            Get
                Return CType(Me(Me.tableMTM_DPC2010_ASST.S_ITM_CDColumn),Integer)
            End Get
            Set
                Me(Me.tableMTM_DPC2010_ASST.S_ITM_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TABLE_FIELD_NM() As String
            Get
                ' TABLE_FIELD_NM allows DBNull, and casting DBNull to String throws
                ' InvalidCastException. The catch rethrows it as StrongTypingException whose
                ' message names the table and the column. Callers should test IsTABLE_FIELD_NMNull
                ' first.
                Try 
                    Return CType(Me(Me.tableMTM_DPC2010_ASST.TABLE_FIELD_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DPC2010_ASST' にある列 'TABLE_FIELD_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing checks the 20-character MaxLength set in InitClass and raises the row
                ' changing and changed events.
                Me(Me.tableMTM_DPC2010_ASST.TABLE_FIELD_NMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UPDATED_OBJECT() As String
            Get
                ' Nullable column: a DBNull value surfaces as StrongTypingException, so test
                ' IsUPDATED_OBJECTNull before reading.
                Try 
                    Return CType(Me(Me.tableMTM_DPC2010_ASST.UPDATED_OBJECTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DPC2010_ASST' にある列 'UPDATED_OBJECT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DPC2010_ASST.UPDATED_OBJECTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INPUT_FLG() As String
            Get
                ' Nullable column: a DBNull value surfaces as StrongTypingException, so test
                ' IsINPUT_FLGNull before reading.
                Try 
                    Return CType(Me(Me.tableMTM_DPC2010_ASST.INPUT_FLGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DPC2010_ASST' にある列 'INPUT_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableMTM_DPC2010_ASST.INPUT_FLGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPDUSER_CD() As String
            Get
                ' Declared non-null, so no catch. A row that has not yet had this value assigned
                ' still holds DBNull, and the cast then throws InvalidCastException as is.
                Return CType(Me(Me.tableMTM_DPC2010_ASST.LASTUPDUSER_CDColumn),String)
            End Get
            Set
                Me(Me.tableMTM_DPC2010_ASST.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPD_DT() As Date
            Get
                ' Non-null Date column; reading it before any assignment fails the same way as the
                ' other non-null getters.
                Return CType(Me(Me.tableMTM_DPC2010_ASST.LASTUPD_DTColumn),Date)
            End Get
            Set
                Me(Me.tableMTM_DPC2010_ASST.LASTUPD_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTABLE_FIELD_NMNull() As Boolean
            ' Reads the current version of the value without casting, so it is the safe check
            ' before using the TABLE_FIELD_NM getter.
            Return Me.IsNull(Me.tableMTM_DPC2010_ASST.TABLE_FIELD_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTABLE_FIELD_NMNull()
            ' Stores DBNull.Value, which only the three nullable columns accept. Like any write,
            ' it raises the row change events.
            Me(Me.tableMTM_DPC2010_ASST.TABLE_FIELD_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUPDATED_OBJECTNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DPC2010_ASST.UPDATED_OBJECTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUPDATED_OBJECTNull()
            Me(Me.tableMTM_DPC2010_ASST.UPDATED_OBJECTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsINPUT_FLGNull() As Boolean
            Return Me.IsNull(Me.tableMTM_DPC2010_ASST.INPUT_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetINPUT_FLGNull()
            Me(Me.tableMTM_DPC2010_ASST.INPUT_FLGColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class MTM_DPC2010_ASSTRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Already cast to the typed row when the event is raised, so handlers need no cast of
        ''' their own.
        ''' </summary>
        Private eventRow As MTM_DPC2010_ASSTRow
        
        ''' <summary>
        ''' Copied from the base event's DataRowChangeEventArgs.Action, for example Add, Change or
        ''' Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As MTM_DPC2010_ASSTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As MTM_DPC2010_ASSTRow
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

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LORRIRIA_DISEASEDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class LORRIRIA_DISEASEDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached typed reference to the table named LORRIRIA_DISEASE in Tables. InitClass sets it at
    ''' construction, and InitVars looks it up again after cloning, deserialization, XML reads and
    ''' table removals. After a read whose data lacks that table it holds Nothing, and the
    ''' LORRIRIA_DISEASE property then returns Nothing.
    ''' </summary>
    Private tableLORRIRIA_DISEASE As LORRIRIA_DISEASEDataTable
    
    ''' <summary>
    ''' Serialized copies include the schema unless a caller switches to ExcludeSchema. In that case
    ''' the reader must build the schema itself, as the ExcludeSchema branches do.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Default constructor. It builds the full schema in code, leaving one empty typed table with
    ''' 59 columns and a four-column primary key, and then starts listening for schema changes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        ' BeginInit and EndInit bracket the schema build, so the table and its constraints are
        ' completed as one unit.
        MyBase.New
        Me.BeginInit
        ' Sets the set's name and namespace, turns constraint checking on and adds the typed
        ' table, so tableLORRIRIA_DISEASE is not Nothing once this returns.
        Me.InitClass
        ' The handler is attached only after InitClass has added the table, so the initial Add is
        ' never seen by it.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' One handler serves both collections. It reacts only to removals, by calling InitVars, so
        ' the typed field does not keep pointing at a table that has left the set.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Removing a relation also reaches SchemaChanged and triggers InitVars. That call only
        ' repeats the lookup by name, so the field is unchanged while the table is still present.
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserializing constructor, used when an instance is rebuilt from serialized form. It takes
    ''' one of three paths: binary data already restored by the base, XML with an embedded schema
    ''' that goes through a scratch set, or XML whose schema text is read straight into this set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false stops the base from rebuilding the schema out of the serialized data by
        ' itself. The code below builds the schema first, so the typed table exists before any
        ' rows are loaded.
        MyBase.New(info, context, false)
        ' Binary form: the base has already restored tables and rows. Only the typed field is
        ' rebound here. False skips rebinding columns, because the table's own deserializing
        ' constructor already does that.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' Looks up the restored table by name. When the binary payload held no table of that
            ' name, the typed field stays Nothing.
            Me.InitVars(false)
            ' The handlers are attached here as well because the Return below skips the common
            ' code at the end of the constructor.
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips the XML schema and data steps below, which would otherwise load
            ' the schema and the rows a second time.
            Return
        End If
        ' The schema travels as a string stored under the key XmlSchema.
        ' SerializationInfo.GetValue throws SerializationException when that entry is missing.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' The mode recorded by the sending side picks the branch. IncludeSchema goes through a
        ' scratch set so that the typed table class is used, and any other mode reads the schema
        ' text straight into this set.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Scratch set used only to parse the schema text. Its table is then turned into the
            ' typed table, so rows never land in a plain DataTable.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' An XmlTextReader over a StringReader parses the schema from memory. A malformed
            ' schema string makes ReadXmlSchema throw, and construction fails.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The name lookup yields Nothing rather than throwing when the schema has no table of
            ' that name.
            If (Not (ds.Tables("LORRIRIA_DISEASE")) Is Nothing) Then
                ' If the schema has no table of that name, nothing is added, and InitVars later
                ' leaves the typed table field as Nothing.
                MyBase.Tables.Add(New LORRIRIA_DISEASEDataTable(ds.Tables("LORRIRIA_DISEASE")))
            End If
            ' Data set settings are copied before Merge, so the merged data is compared and
            ' constrained with the same case rule, locale and constraint setting as the source.
            Me.DataSetName = ds.DataSetName
            ' Prefix and Namespace decide how elements are qualified when this set is later
            ' written to XML.
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add is what gives the typed table its columns. The
            ' table built from the plain table copies only table settings, not columns, so
            ' skipping this step leaves a typed table with no columns.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Must run after Merge. Before it, the column fields of the typed table would still be
            ' Nothing and every typed row accessor would fail.
            Me.InitVars
        Else
            ' Reads the sent schema text straight into this instance. The scratch set, the
            ' typed-table conversion, the settings copy and the merge from the branch above are
            ' not performed on this path.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Rows are read only after the schema is in place. Loading them earlier would have no
        ' matching columns to fill.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last, so building the schema above never triggers a rebind of a
        ' half-built table.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the single table. It returns the cached field without a lookup, so its value
    ''' reflects the last InitClass or InitVars call. Browsable(false) hides it from property grids.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LORRIRIA_DISEASE() As LORRIRIA_DISEASEDataTable
        Get
            Return Me.tableLORRIRIA_DISEASE
        End Get
    End Property
    
    ''' <summary>
    ''' Overrides the base property so the mode is kept in this class's own field. The attributes
    ''' make it visible to designers and shown in property grids.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' The field starts as IncludeSchema and InitClass sets the same value again, so a new
            ' instance includes the schema unless a caller changes the mode.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' Setting ExcludeSchema makes serialized copies carry data only. The receiving side
            ' must then already have the matching schema.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Returns the base collection unchanged. It is declared here only to hide it from
            ' designer serialization.
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Shadowed only to change designer serialization visibility. InitClass adds no relations, so
    ''' this collection stays empty unless code or a schema read into the set adds some.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Hook the base DataSet calls when it needs a derived set to build its own schema. It repeats
    ''' the schema build done by the default constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        ' This path only builds the schema. It attaches no SchemaChanged handlers, unlike the two
        ' constructors.
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Returns a copy with the same schema and no rows, typed as this class, with the serialization
    ''' mode carried over.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base returns a structure-only copy created as this class, which is what lets this
        ' cast succeed.
        Dim cln As LORRIRIA_DISEASEDataSet = CType(MyBase.Clone,LORRIRIA_DISEASEDataSet)
        ' The base clone copies tables but not this class's fields, so the typed table reference
        ' must be looked up again on the copy.
        cln.InitVars
        ' The mode is a plain field, not part of the schema, so a clone would fall back to the
        ' default without this copy.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Hook that designer serialization asks before writing the Tables property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' The table is reachable through the typed property, so the Tables collection itself is
        ' never written out by designer serialization.
        Return false
    End Function
    
    ''' <summary>
    ''' Hook that designer serialization asks before writing the Relations property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' This set defines no relations, and none are written out by designer serialization.
        Return false
    End Function
    
    ''' <summary>
    ''' Called when this set is read through XmlSerializer. The XML itself decides whether a scratch
    ''' set carrying its inline schema is used, or whether the content is read into the schema this
    ''' set already has.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Reads the mode marked in the XML. IncludeSchema sends the read through the scratch set
        ' below.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the current tables, so the table read below replaces the typed table
            ' rather than sitting beside it. The typed field is stale until InitVars runs at the
            ' end.
            Me.Reset
            ' Scratch set that receives both the inline schema and the rows from the reader.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Reads schema and data from the same reader in one call. Errors in the XML throw from
            ' here, after Reset has already emptied this set.
            ds.ReadXml(reader)
            ' Converts the scratch table into the typed class before the merge, so the rows merged
            ' below land in an LORRIRIA_DISEASEDataTable.
            If (Not (ds.Tables("LORRIRIA_DISEASE")) Is Nothing) Then
                MyBase.Tables.Add(New LORRIRIA_DISEASEDataTable(ds.Tables("LORRIRIA_DISEASE")))
            End If
            ' Settings are copied in the same order and for the same reason as in the
            ' deserializing constructor.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' With preserveChanges False, incoming values replace current ones. Because Reset
            ' emptied this set, every row comes from the XML. MissingSchemaAction.Add creates the
            ' columns that the converted typed table lacks.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds the typed table field and then each column field, now that the merge has
            ' created the columns.
            Me.InitVars
        Else
            ' Without an inline schema the XML is read into the tables this instance already has,
            ' then the field is rebound in case reading replaced the table.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Returns this set's schema as an XmlSchema object. The two schema provider methods use it to
    ''' place the schema in a schema set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is serialized into memory and then parsed back, which turns the set's schema
        ' into an XmlSchema object.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' An XmlTextWriter created with Nothing as its encoding writes UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The schema was just written into the stream. Rewinding to 0 lets the reader start at the
        ' beginning instead of at the end, where it would find nothing.
        stream.Position = 0
        
        ' With no validation handler, a schema error throws XmlSchemaException instead of being
        ' reported to a callback.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Parameterless form, used after cloning, XML reads and table removals.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' The usual case: rebind the typed table and then its column fields.
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Rebinds tableLORRIRIA_DISEASE by name. When initTable is True, it also rebinds that table's
    ''' column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' A missing table yields Nothing. A table of that name that is not an LORRIRIA_DISEASEDataTable
        ' makes this cast throw InvalidCastException.
        Me.tableLORRIRIA_DISEASE = CType(MyBase.Tables("LORRIRIA_DISEASE"),LORRIRIA_DISEASEDataTable)
        ' False is used only after binary deserialization, where the table has already bound its
        ' own column fields.
        If (initTable = true) Then
            ' The check keeps a missing table from causing a NullReferenceException. The field
            ' simply stays Nothing.
            If (Not (Me.tableLORRIRIA_DISEASE) Is Nothing) Then
                Me.tableLORRIRIA_DISEASE.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Builds this set's schema in code. Both the public constructor and InitializeDerivedDataSet
    ''' call it, each time between BeginInit and EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' Matches the XmlRoot name declared on the class, so the root element of written XML
        ' carries this name.
        Me.DataSetName = "LORRIRIA_DISEASEDataSet"
        ' An empty prefix writes elements without a namespace prefix.
        Me.Prefix = ""
        ' Both the XML written by this set and the schema handed out by the schema provider
        ' methods use this namespace. Data written under another namespace will not match this
        ' schema.
        Me.Namespace = "http://tempuri.org/LORRIRIA_DISEASEDataSet.xsd"
        ' With constraints on, adding a row with a duplicate four-part key or a null in a required
        ' column throws at once instead of being held.
        Me.EnforceConstraints = true
        ' Because InitializeDerivedDataSet also runs InitClass, the mode is reset to IncludeSchema
        ' on that path as well.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table's own constructor adds all 59 columns, the primary key and the length and null
        ' rules, so nothing more is needed before the table is added.
        Me.tableLORRIRIA_DISEASE = New LORRIRIA_DISEASEDataTable()
        ' InitClass runs before the removal handler is attached in the constructor, and that
        ' handler ignores additions, so this Add never triggers a rebind.
        MyBase.Tables.Add(Me.tableLORRIRIA_DISEASE)
    End Sub
    
    ''' <summary>
    ''' Found through the ShouldSerialize naming pattern for the LORRIRIA_DISEASE property, which is
    ''' why it can be Private.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLORRIRIA_DISEASE() As Boolean
        ' Keeps designer serialization from writing out the typed table property.
        Return false
    End Function
    
    ''' <summary>
    ''' Handler that both constructors attach to the Tables and Relations collections.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals matter: a removed table would leave the typed field pointing at a table no
        ' longer in the set. Additions made through InitClass or InitVars set the field
        ' themselves.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' After a removal, the lookup by name finds nothing if the typed table was the one
            ' removed, and the field becomes Nothing.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Named in the XmlSchemaProvider attribute, so XML serialization calls it to describe this
    ''' class. It adds the set's full schema to xs and returns a complex type that accepts any
    ''' element from the set's namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance is built only to get the schema. Its data is never used.
        Dim ds As LORRIRIA_DISEASEDataSet = New LORRIRIA_DISEASEDataSet()
        ' The returned type is a sequence holding one wildcard element. The actual structure lives
        ' in the schema added to xs.
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' Restricts the wildcard to the namespace that InitClass sets on the data set.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' Builds the complete schema for this set, the same one WriteXmlSchema produces.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' The set may already hold a schema for this namespace, for example when several members
        ' of this type are exported together. The loop below looks for one that is byte-for-byte
        ' equal.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' Two in-memory buffers. s1 holds this set's schema, and s2 is reused for each schema
            ' already in xs.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' Written only once, because it is the fixed side of every comparison.
                dsSchema.Write(s1)
                ' Only schemas with the same target namespace can be duplicates, so only those are
                ' compared.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' The same stream is reused for each candidate, so it is truncated first.
                    ' Otherwise bytes from the previous candidate would remain at its end.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Schemas of different lengths cannot be equal, so the byte comparison runs
                    ' only when the lengths match.
                    If (s1.Length = s2.Length) Then
                        ' Both streams are rewound so that the comparison starts at the first byte
                        ' of each.
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' The loop stops at the first differing byte. The position check below
                        ' tells a full match from an early stop.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end means every byte matched, so the same schema is already
                        ' present and adding it again is skipped.
                        If (s1.Position = s1.Length) Then
                            ' The schema is already in xs, so the type is returned without another
                            ' Add.
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Runs on the early Return as well, so both streams are closed on every path.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the set has no schema for this namespace or none of those present is
        ' identical.
        xs.Add(dsSchema)
        ' Both exits return the same wildcard type. They differ only in whether xs received the
        ' schema.
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LORRIRIA_DISEASEDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_DISEASERow)
        
        ''' <summary>
        ''' First key column: a String of at most 10 characters that may not be null. Each column
        ''' field here is set in InitClass and looked up again by name in InitVars.
        ''' </summary>
        Private columnPATIENT_NO As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Second key column: Integer, not null.
        ''' </summary>
        Private columnHSP_HISTORY_NO As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Third key column: Integer, not null.
        ''' </summary>
        Private columnCH_NO As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Fourth key column: Integer, not null. Together with the three before it, it forms
        ''' Constraint1, the primary key that Find searches.
        ''' </summary>
        Private columnDISEASE_SERIAL_NO As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column. It holds DBNull until a value is set.
        ''' </summary>
        Private columnHSP_CHANCE_DISEASE_FLG As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnDISEASE_MED_RES_FLG1 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnDISEASE_MED_RES_FLG2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnDEATH_DISEASE_FLG As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 2 characters.
        ''' </summary>
        Private columnDISEASE_DIV As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 50 characters.
        ''' </summary>
        Private columnDISEASE As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Date column. Its typed getter throws StrongTypingException while it holds
        ''' DBNull.
        ''' </summary>
        Private columnDIAGNOSIS_DT As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Date column.
        ''' </summary>
        Private columnONSET_DT As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Date column.
        ''' </summary>
        Private columnEND_DT As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 6 characters.
        ''' </summary>
        Private columnICD10_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 2 characters.
        ''' </summary>
        Private columnDISEASE_OUTCOME_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 6 characters.
        ''' </summary>
        Private columnPLURAL_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 10 characters.
        ''' </summary>
        Private columnREMARKS1 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 10 characters.
        ''' </summary>
        Private columnREMARKS2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 10 characters.
        ''' </summary>
        Private columnHSP_DISEASE_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 9 characters.
        ''' </summary>
        Private columnICD9_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 3 characters.
        ''' </summary>
        Private columnCAUSE_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnDEATH_CAUSE_FLG As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 10 characters.
        ''' </summary>
        Private columnSPECIMEN_NO As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 10 characters.
        ''' </summary>
        Private columnICDO_FORM_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 1 character.
        ''' </summary>
        Private columnICDO_FORM_6DIGS_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 2 characters.
        ''' </summary>
        Private columnL_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 3 characters.
        ''' </summary>
        Private columnM_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 3 characters.
        ''' </summary>
        Private columnS_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 3 characters.
        ''' </summary>
        Private columnGRP300_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 5 characters.
        ''' </summary>
        Private columnA_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 5 characters.
        ''' </summary>
        Private columnB_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 5 characters.
        ''' </summary>
        Private columnC_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 5 characters.
        ''' </summary>
        Private columnDEATH_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 2 characters.
        ''' </summary>
        Private columnCAUSE_L_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 5 characters.
        ''' </summary>
        Private columnCAUSE_DEATH_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 3 characters.
        ''' </summary>
        Private columnCAUSE_4GRP_PTN As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 1 character.
        ''' </summary>
        Private columnCAUSE_4DIGS_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 2 characters.
        ''' </summary>
        Private columnICD9_L_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 3 characters.
        ''' </summary>
        Private columnICD9_M_GRP_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 5 characters.
        ''' </summary>
        Private columnICD9_ASST_GRP1_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 5 characters.
        ''' </summary>
        Private columnICD9_ASST_GRP2_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 5 characters.
        ''' </summary>
        Private columnICD9_ASST_GRP3_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 1 character.
        ''' </summary>
        Private columnDISEASE_MNG_DIV As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnDISEASE_MNG_NO As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnHSP_DISEASE_FLG As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnAFTER_HSP_DISEASE_FLG As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 2 characters.
        ''' </summary>
        Private columnCNR_REG_STATUS_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Date column.
        ''' </summary>
        Private columnCNR_REG_EXTRACT_DT As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 1 character.
        ''' </summary>
        Private columnICDO_MNG_DIV As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnICDO_MNG_NO As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 100 characters.
        ''' </summary>
        Private columnICDO_FORM_NM As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnDIRECT_DEATH_DISEASE_FLG As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Integer column.
        ''' </summary>
        Private columnDIRECT_DEATH_CAUSE_FLG_V3 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 100 characters.
        ''' </summary>
        Private columnCAUSE_GRP_NM As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional String column of at most 80 characters.
        ''' </summary>
        Private columnCAUSE_4GRP_NM As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Date column.
        ''' </summary>
        Private columnDATA_CAPTURE_DT As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Optional Date column.
        ''' </summary>
        Private columnNEW_REG_DT As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Required String column of at most 8 characters. No null is allowed.
        ''' </summary>
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Required Date column. No null is allowed.
        ''' </summary>
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Public constructor. It creates an empty table with its full column set, whether used on
        ''' its own or through the data set's InitClass. CreateInstance also calls it when the base
        ''' clones the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The data set finds this table by this exact name, so renaming it breaks InitVars and
            ' deserialization.
            Me.TableName = "LORRIRIA_DISEASE"
            ' InitClass runs between BeginInit and EndInit, which group the column and constraint
            ' setup into one initialization.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Builds an empty typed table that takes the name and table-level settings of a plain
        ''' table. The data set uses it to convert a table read from a schema. Columns and rows are
        ''' not copied here; they arrive later through Merge.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The name is copied so that lookups for LORRIRIA_DISEASE in the data set find the
            ' converted table.
            Me.TableName = table.TableName
            ' Each setting is copied only when it differs from the set's. Otherwise the table
            ' keeps inheriting the value from the data set it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture name, not by object identity.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix is copied without any comparison.
            Me.Prefix = table.Prefix
            ' Keeps the same pre-allocated row capacity as the source table.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Used when the table is restored from serialized form, either on its own or inside a
        ''' binary-serialized set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' The base restores columns and rows. This call binds the typed column fields to them
            ' by name.
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the bound column object. Row accessors index by these column objects, not by
        ''' name, so they work only after InitClass or InitVars has set the fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PATIENT_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPATIENT_NO
            End Get
        End Property
        
        ''' <summary>
        ''' Column object for the second key part. Find expects this value in second position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HSP_HISTORY_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_HISTORY_NO
            End Get
        End Property
        
        ''' <summary>
        ''' Column object for the third key part. Find expects this value in third position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CH_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCH_NO
            End Get
        End Property
        
        ''' <summary>
        ''' Column object for the fourth key part. Find expects this value last.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_SERIAL_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_SERIAL_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HSP_CHANCE_DISEASE_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_CHANCE_DISEASE_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_MED_RES_FLG1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_MED_RES_FLG1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_MED_RES_FLG2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_MED_RES_FLG2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEATH_DISEASE_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEATH_DISEASE_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_DIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DIAGNOSIS_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIAGNOSIS_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ONSET_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnONSET_DT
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
        Public ReadOnly Property ICD10_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD10_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_OUTCOME_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_OUTCOME_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PLURAL_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLURAL_GRP_CD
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
        Public ReadOnly Property HSP_DISEASE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_DISEASE_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CAUSE_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAUSE_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEATH_CAUSE_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEATH_CAUSE_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SPECIMEN_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPECIMEN_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICDO_FORM_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICDO_FORM_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICDO_FORM_6DIGS_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICDO_FORM_6DIGS_CD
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
        Public ReadOnly Property CAUSE_L_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAUSE_L_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CAUSE_DEATH_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAUSE_DEATH_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CAUSE_4GRP_PTNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAUSE_4GRP_PTN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CAUSE_4DIGS_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAUSE_4DIGS_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9_L_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9_L_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9_M_GRP_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9_M_GRP_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9_ASST_GRP1_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9_ASST_GRP1_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9_ASST_GRP2_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9_ASST_GRP2_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICD9_ASST_GRP3_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICD9_ASST_GRP3_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_MNG_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_MNG_DIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISEASE_MNG_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_MNG_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HSP_DISEASE_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_DISEASE_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AFTER_HSP_DISEASE_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAFTER_HSP_DISEASE_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CNR_REG_STATUS_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCNR_REG_STATUS_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CNR_REG_EXTRACT_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCNR_REG_EXTRACT_DT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICDO_MNG_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICDO_MNG_DIV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICDO_MNG_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICDO_MNG_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICDO_FORM_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICDO_FORM_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DIRECT_DEATH_DISEASE_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIRECT_DEATH_DISEASE_FLG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DIRECT_DEATH_CAUSE_FLG_V3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIRECT_DEATH_CAUSE_FLG_V3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CAUSE_GRP_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAUSE_GRP_NM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CAUSE_4GRP_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAUSE_4GRP_NM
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
                ' Counts every row in the collection, including rows marked deleted.
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes by position. Removing a row shifts every later row down by one: after row 0 of
        ''' three is removed, the former row 1 is at index 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LORRIRIA_DISEASERow
            Get
                ' An index outside 0 to Count-1 throws from the Rows collection.
                Return CType(Me.Rows(index),LORRIRIA_DISEASERow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging before a change to a row is applied. The row and its action
        ''' arrive in a LORRIRIA_DISEASERowChangeEvent.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_DISEASERowChanging As LORRIRIA_DISEASERowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged after a change to a row has been applied.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_DISEASERowChanged As LORRIRIA_DISEASERowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting when a row is about to be deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_DISEASERowDeleting As LORRIRIA_DISEASERowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted after a row has been marked deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LORRIRIA_DISEASERowDeleted As LORRIRIA_DISEASERowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row the caller has built and filled. A row that already belongs to a table makes
        ''' the add throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLORRIRIA_DISEASERow(ByVal row As LORRIRIA_DISEASERow)
            ' The row must have been made by this table's NewLORRIRIA_DISEASERow. The same key and null
            ' checks as in the other overload apply.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call, taking one value for each of the 59 columns in
        ''' column order. Example: passing "P1", 1, 1, 1 first stores the key ("P1",1,1,1), and a
        ''' second call with those same first four values throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLORRIRIA_DISEASERow( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal DISEASE_SERIAL_NO As Integer,  _
                    ByVal HSP_CHANCE_DISEASE_FLG As Integer,  _
                    ByVal DISEASE_MED_RES_FLG1 As Integer,  _
                    ByVal DISEASE_MED_RES_FLG2 As Integer,  _
                    ByVal DEATH_DISEASE_FLG As Integer,  _
                    ByVal DISEASE_DIV As String,  _
                    ByVal DISEASE As String,  _
                    ByVal DIAGNOSIS_DT As Date,  _
                    ByVal ONSET_DT As Date,  _
                    ByVal END_DT As Date,  _
                    ByVal ICD10_CD As String,  _
                    ByVal DISEASE_OUTCOME_CD As String,  _
                    ByVal PLURAL_GRP_CD As String,  _
                    ByVal REMARKS1 As String,  _
                    ByVal REMARKS2 As String,  _
                    ByVal HSP_DISEASE_CD As String,  _
                    ByVal ICD9_CD As String,  _
                    ByVal CAUSE_GRP_CD As String,  _
                    ByVal DEATH_CAUSE_FLG As Integer,  _
                    ByVal SPECIMEN_NO As String,  _
                    ByVal ICDO_FORM_CD As String,  _
                    ByVal ICDO_FORM_6DIGS_CD As String,  _
                    ByVal L_GRP_CD As String,  _
                    ByVal M_GRP_CD As String,  _
                    ByVal S_GRP_CD As String,  _
                    ByVal GRP300_CD As String,  _
                    ByVal A_GRP_CD As String,  _
                    ByVal B_GRP_CD As String,  _
                    ByVal C_GRP_CD As String,  _
                    ByVal DEATH_GRP_CD As String,  _
                    ByVal CAUSE_L_GRP_CD As String,  _
                    ByVal CAUSE_DEATH_GRP_CD As String,  _
                    ByVal CAUSE_4GRP_PTN As String,  _
                    ByVal CAUSE_4DIGS_CD As String,  _
                    ByVal ICD9_L_GRP_CD As String,  _
                    ByVal ICD9_M_GRP_CD As String,  _
                    ByVal ICD9_ASST_GRP1_CD As String,  _
                    ByVal ICD9_ASST_GRP2_CD As String,  _
                    ByVal ICD9_ASST_GRP3_CD As String,  _
                    ByVal DISEASE_MNG_DIV As String,  _
                    ByVal DISEASE_MNG_NO As Integer,  _
                    ByVal HSP_DISEASE_FLG As Integer,  _
                    ByVal AFTER_HSP_DISEASE_FLG As Integer,  _
                    ByVal CNR_REG_STATUS_CD As String,  _
                    ByVal CNR_REG_EXTRACT_DT As Date,  _
                    ByVal ICDO_MNG_DIV As String,  _
                    ByVal ICDO_MNG_NO As Integer,  _
                    ByVal ICDO_FORM_NM As String,  _
                    ByVal DIRECT_DEATH_DISEASE_FLG As Integer,  _
                    ByVal DIRECT_DEATH_CAUSE_FLG_V3 As Integer,  _
                    ByVal CAUSE_GRP_NM As String,  _
                    ByVal CAUSE_4GRP_NM As String,  _
                    ByVal DATA_CAPTURE_DT As Date,  _
                    ByVal NEW_REG_DT As Date,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As LORRIRIA_DISEASERow
            ' Every Date parameter here is non-nullable, so this overload always stores a date in
            ' every date column. To leave a date empty, build the row with NewLORRIRIA_DISEASERow and
            ' call its Set...Null method instead.
            Dim rowLORRIRIA_DISEASERow As LORRIRIA_DISEASERow = CType(Me.NewRow,LORRIRIA_DISEASERow)
            ' Values are matched to columns by position only, so this array must stay in the same
            ' order as the columns added in InitClass. Inserting a column means updating both
            ' lists together.
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, HSP_CHANCE_DISEASE_FLG, DISEASE_MED_RES_FLG1, DISEASE_MED_RES_FLG2, DEATH_DISEASE_FLG, DISEASE_DIV, DISEASE, DIAGNOSIS_DT, ONSET_DT, END_DT, ICD10_CD, DISEASE_OUTCOME_CD, PLURAL_GRP_CD, REMARKS1, REMARKS2, HSP_DISEASE_CD, ICD9_CD, CAUSE_GRP_CD, DEATH_CAUSE_FLG, SPECIMEN_NO, ICDO_FORM_CD, ICDO_FORM_6DIGS_CD, L_GRP_CD, M_GRP_CD, S_GRP_CD, GRP300_CD, A_GRP_CD, B_GRP_CD, C_GRP_CD, DEATH_GRP_CD, CAUSE_L_GRP_CD, CAUSE_DEATH_GRP_CD, CAUSE_4GRP_PTN, CAUSE_4DIGS_CD, ICD9_L_GRP_CD, ICD9_M_GRP_CD, ICD9_ASST_GRP1_CD, ICD9_ASST_GRP2_CD, ICD9_ASST_GRP3_CD, DISEASE_MNG_DIV, DISEASE_MNG_NO, HSP_DISEASE_FLG, AFTER_HSP_DISEASE_FLG, CNR_REG_STATUS_CD, CNR_REG_EXTRACT_DT, ICDO_MNG_DIV, ICDO_MNG_NO, ICDO_FORM_NM, DIRECT_DEATH_DISEASE_FLG, DIRECT_DEATH_CAUSE_FLG_V3, CAUSE_GRP_NM, CAUSE_4GRP_NM, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT}
            ' Setting ItemArray converts each value to its column's type and applies the length
            ' limits. A PATIENT_NO of 11 characters, for instance, throws here, before the row
            ' reaches the table.
            rowLORRIRIA_DISEASERow.ItemArray = columnValuesArray
            ' Adding checks the four-part key and the required columns. A duplicate key or a null
            ' in those columns makes Add throw, and the row is then not in the table.
            Me.Rows.Add(rowLORRIRIA_DISEASERow)
            ' The returned row is in the table with RowState Added until AcceptChanges is called.
            Return rowLORRIRIA_DISEASERow
        End Function
        
        ''' <summary>
        ''' Looks a row up through the primary key. Example: with rows ("P1",1,1,1) and
        ''' ("P1",1,1,2), Find("P1",1,1,2) returns the second row and Find("P1",1,2,1) returns
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NOHSP_HISTORY_NOCH_NODISEASE_SERIAL_NO(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer, ByVal DISEASE_SERIAL_NO As Integer) As LORRIRIA_DISEASERow
            ' The values must be given in key column order: patient, history number, CH_NO,
            ' serial. Returns Nothing when no row matches.
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO}),LORRIRIA_DISEASERow)
        End Function
        
        ''' <summary>
        ''' Structure-only copy: the columns, the key and the limits come over, and the rows do not.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LORRIRIA_DISEASEDataTable = CType(MyBase.Clone,LORRIRIA_DISEASEDataTable)
            ' The base clone copies columns but not these fields, so they are bound again on the
            ' copy.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets base operations such as Clone create an instance of this typed table rather
            ' than a plain DataTable.
            Return New LORRIRIA_DISEASEDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds each column field by name to the columns the table has now. It is called from
        ''' the deserializing constructor, from Clone and from the data set's InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Each lookup is by name and gives Nothing when a column is missing. A typed accessor
            ' for that column then fails when it is used.
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnHSP_HISTORY_NO = MyBase.Columns("HSP_HISTORY_NO")
            Me.columnCH_NO = MyBase.Columns("CH_NO")
            Me.columnDISEASE_SERIAL_NO = MyBase.Columns("DISEASE_SERIAL_NO")
            Me.columnHSP_CHANCE_DISEASE_FLG = MyBase.Columns("HSP_CHANCE_DISEASE_FLG")
            Me.columnDISEASE_MED_RES_FLG1 = MyBase.Columns("DISEASE_MED_RES_FLG1")
            Me.columnDISEASE_MED_RES_FLG2 = MyBase.Columns("DISEASE_MED_RES_FLG2")
            Me.columnDEATH_DISEASE_FLG = MyBase.Columns("DEATH_DISEASE_FLG")
            Me.columnDISEASE_DIV = MyBase.Columns("DISEASE_DIV")
            Me.columnDISEASE = MyBase.Columns("DISEASE")
            Me.columnDIAGNOSIS_DT = MyBase.Columns("DIAGNOSIS_DT")
            Me.columnONSET_DT = MyBase.Columns("ONSET_DT")
            Me.columnEND_DT = MyBase.Columns("END_DT")
            Me.columnICD10_CD = MyBase.Columns("ICD10_CD")
            Me.columnDISEASE_OUTCOME_CD = MyBase.Columns("DISEASE_OUTCOME_CD")
            Me.columnPLURAL_GRP_CD = MyBase.Columns("PLURAL_GRP_CD")
            Me.columnREMARKS1 = MyBase.Columns("REMARKS1")
            Me.columnREMARKS2 = MyBase.Columns("REMARKS2")
            Me.columnHSP_DISEASE_CD = MyBase.Columns("HSP_DISEASE_CD")
            Me.columnICD9_CD = MyBase.Columns("ICD9_CD")
            Me.columnCAUSE_GRP_CD = MyBase.Columns("CAUSE_GRP_CD")
            Me.columnDEATH_CAUSE_FLG = MyBase.Columns("DEATH_CAUSE_FLG")
            Me.columnSPECIMEN_NO = MyBase.Columns("SPECIMEN_NO")
            Me.columnICDO_FORM_CD = MyBase.Columns("ICDO_FORM_CD")
            Me.columnICDO_FORM_6DIGS_CD = MyBase.Columns("ICDO_FORM_6DIGS_CD")
            Me.columnL_GRP_CD = MyBase.Columns("L_GRP_CD")
            Me.columnM_GRP_CD = MyBase.Columns("M_GRP_CD")
            Me.columnS_GRP_CD = MyBase.Columns("S_GRP_CD")
            Me.columnGRP300_CD = MyBase.Columns("GRP300_CD")
            Me.columnA_GRP_CD = MyBase.Columns("A_GRP_CD")
            Me.columnB_GRP_CD = MyBase.Columns("B_GRP_CD")
            Me.columnC_GRP_CD = MyBase.Columns("C_GRP_CD")
            Me.columnDEATH_GRP_CD = MyBase.Columns("DEATH_GRP_CD")
            Me.columnCAUSE_L_GRP_CD = MyBase.Columns("CAUSE_L_GRP_CD")
            Me.columnCAUSE_DEATH_GRP_CD = MyBase.Columns("CAUSE_DEATH_GRP_CD")
            Me.columnCAUSE_4GRP_PTN = MyBase.Columns("CAUSE_4GRP_PTN")
            Me.columnCAUSE_4DIGS_CD = MyBase.Columns("CAUSE_4DIGS_CD")
            Me.columnICD9_L_GRP_CD = MyBase.Columns("ICD9_L_GRP_CD")
            Me.columnICD9_M_GRP_CD = MyBase.Columns("ICD9_M_GRP_CD")
            Me.columnICD9_ASST_GRP1_CD = MyBase.Columns("ICD9_ASST_GRP1_CD")
            Me.columnICD9_ASST_GRP2_CD = MyBase.Columns("ICD9_ASST_GRP2_CD")
            Me.columnICD9_ASST_GRP3_CD = MyBase.Columns("ICD9_ASST_GRP3_CD")
            Me.columnDISEASE_MNG_DIV = MyBase.Columns("DISEASE_MNG_DIV")
            Me.columnDISEASE_MNG_NO = MyBase.Columns("DISEASE_MNG_NO")
            Me.columnHSP_DISEASE_FLG = MyBase.Columns("HSP_DISEASE_FLG")
            Me.columnAFTER_HSP_DISEASE_FLG = MyBase.Columns("AFTER_HSP_DISEASE_FLG")
            Me.columnCNR_REG_STATUS_CD = MyBase.Columns("CNR_REG_STATUS_CD")
            Me.columnCNR_REG_EXTRACT_DT = MyBase.Columns("CNR_REG_EXTRACT_DT")
            Me.columnICDO_MNG_DIV = MyBase.Columns("ICDO_MNG_DIV")
            Me.columnICDO_MNG_NO = MyBase.Columns("ICDO_MNG_NO")
            Me.columnICDO_FORM_NM = MyBase.Columns("ICDO_FORM_NM")
            Me.columnDIRECT_DEATH_DISEASE_FLG = MyBase.Columns("DIRECT_DEATH_DISEASE_FLG")
            Me.columnDIRECT_DEATH_CAUSE_FLG_V3 = MyBase.Columns("DIRECT_DEATH_CAUSE_FLG_V3")
            Me.columnCAUSE_GRP_NM = MyBase.Columns("CAUSE_GRP_NM")
            Me.columnCAUSE_4GRP_NM = MyBase.Columns("CAUSE_4GRP_NM")
            Me.columnDATA_CAPTURE_DT = MyBase.Columns("DATA_CAPTURE_DT")
            Me.columnNEW_REG_DT = MyBase.Columns("NEW_REG_DT")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
        ''' <summary>
        ''' Defines the table's schema in code. Each column is created with no expression, so none
        ''' is computed, and with Element mapping, so each value is written as a child element in
        ''' XML.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' The order in which columns are added here is the column order. AddLORRIRIA_DISEASERow
            ' fills columns by position in this order.
            Me.columnPATIENT_NO = New Global.System.Data.DataColumn("PATIENT_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' Each column is added right after it is created, so the field and the collection hold
            ' the same object.
            MyBase.Columns.Add(Me.columnPATIENT_NO)
            Me.columnHSP_HISTORY_NO = New Global.System.Data.DataColumn("HSP_HISTORY_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_HISTORY_NO)
            Me.columnCH_NO = New Global.System.Data.DataColumn("CH_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCH_NO)
            Me.columnDISEASE_SERIAL_NO = New Global.System.Data.DataColumn("DISEASE_SERIAL_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_SERIAL_NO)
            Me.columnHSP_CHANCE_DISEASE_FLG = New Global.System.Data.DataColumn("HSP_CHANCE_DISEASE_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_CHANCE_DISEASE_FLG)
            Me.columnDISEASE_MED_RES_FLG1 = New Global.System.Data.DataColumn("DISEASE_MED_RES_FLG1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_MED_RES_FLG1)
            Me.columnDISEASE_MED_RES_FLG2 = New Global.System.Data.DataColumn("DISEASE_MED_RES_FLG2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_MED_RES_FLG2)
            Me.columnDEATH_DISEASE_FLG = New Global.System.Data.DataColumn("DEATH_DISEASE_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEATH_DISEASE_FLG)
            Me.columnDISEASE_DIV = New Global.System.Data.DataColumn("DISEASE_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_DIV)
            Me.columnDISEASE = New Global.System.Data.DataColumn("DISEASE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE)
            Me.columnDIAGNOSIS_DT = New Global.System.Data.DataColumn("DIAGNOSIS_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIAGNOSIS_DT)
            Me.columnONSET_DT = New Global.System.Data.DataColumn("ONSET_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnONSET_DT)
            Me.columnEND_DT = New Global.System.Data.DataColumn("END_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_DT)
            Me.columnICD10_CD = New Global.System.Data.DataColumn("ICD10_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD10_CD)
            Me.columnDISEASE_OUTCOME_CD = New Global.System.Data.DataColumn("DISEASE_OUTCOME_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_OUTCOME_CD)
            Me.columnPLURAL_GRP_CD = New Global.System.Data.DataColumn("PLURAL_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLURAL_GRP_CD)
            Me.columnREMARKS1 = New Global.System.Data.DataColumn("REMARKS1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREMARKS1)
            Me.columnREMARKS2 = New Global.System.Data.DataColumn("REMARKS2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREMARKS2)
            Me.columnHSP_DISEASE_CD = New Global.System.Data.DataColumn("HSP_DISEASE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_DISEASE_CD)
            Me.columnICD9_CD = New Global.System.Data.DataColumn("ICD9_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9_CD)
            Me.columnCAUSE_GRP_CD = New Global.System.Data.DataColumn("CAUSE_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAUSE_GRP_CD)
            Me.columnDEATH_CAUSE_FLG = New Global.System.Data.DataColumn("DEATH_CAUSE_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEATH_CAUSE_FLG)
            Me.columnSPECIMEN_NO = New Global.System.Data.DataColumn("SPECIMEN_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPECIMEN_NO)
            Me.columnICDO_FORM_CD = New Global.System.Data.DataColumn("ICDO_FORM_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICDO_FORM_CD)
            Me.columnICDO_FORM_6DIGS_CD = New Global.System.Data.DataColumn("ICDO_FORM_6DIGS_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICDO_FORM_6DIGS_CD)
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
            Me.columnCAUSE_L_GRP_CD = New Global.System.Data.DataColumn("CAUSE_L_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAUSE_L_GRP_CD)
            Me.columnCAUSE_DEATH_GRP_CD = New Global.System.Data.DataColumn("CAUSE_DEATH_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAUSE_DEATH_GRP_CD)
            Me.columnCAUSE_4GRP_PTN = New Global.System.Data.DataColumn("CAUSE_4GRP_PTN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAUSE_4GRP_PTN)
            Me.columnCAUSE_4DIGS_CD = New Global.System.Data.DataColumn("CAUSE_4DIGS_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAUSE_4DIGS_CD)
            Me.columnICD9_L_GRP_CD = New Global.System.Data.DataColumn("ICD9_L_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9_L_GRP_CD)
            Me.columnICD9_M_GRP_CD = New Global.System.Data.DataColumn("ICD9_M_GRP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9_M_GRP_CD)
            Me.columnICD9_ASST_GRP1_CD = New Global.System.Data.DataColumn("ICD9_ASST_GRP1_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9_ASST_GRP1_CD)
            Me.columnICD9_ASST_GRP2_CD = New Global.System.Data.DataColumn("ICD9_ASST_GRP2_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9_ASST_GRP2_CD)
            Me.columnICD9_ASST_GRP3_CD = New Global.System.Data.DataColumn("ICD9_ASST_GRP3_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICD9_ASST_GRP3_CD)
            Me.columnDISEASE_MNG_DIV = New Global.System.Data.DataColumn("DISEASE_MNG_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_MNG_DIV)
            Me.columnDISEASE_MNG_NO = New Global.System.Data.DataColumn("DISEASE_MNG_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_MNG_NO)
            Me.columnHSP_DISEASE_FLG = New Global.System.Data.DataColumn("HSP_DISEASE_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_DISEASE_FLG)
            Me.columnAFTER_HSP_DISEASE_FLG = New Global.System.Data.DataColumn("AFTER_HSP_DISEASE_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAFTER_HSP_DISEASE_FLG)
            Me.columnCNR_REG_STATUS_CD = New Global.System.Data.DataColumn("CNR_REG_STATUS_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCNR_REG_STATUS_CD)
            Me.columnCNR_REG_EXTRACT_DT = New Global.System.Data.DataColumn("CNR_REG_EXTRACT_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCNR_REG_EXTRACT_DT)
            Me.columnICDO_MNG_DIV = New Global.System.Data.DataColumn("ICDO_MNG_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICDO_MNG_DIV)
            Me.columnICDO_MNG_NO = New Global.System.Data.DataColumn("ICDO_MNG_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICDO_MNG_NO)
            Me.columnICDO_FORM_NM = New Global.System.Data.DataColumn("ICDO_FORM_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICDO_FORM_NM)
            Me.columnDIRECT_DEATH_DISEASE_FLG = New Global.System.Data.DataColumn("DIRECT_DEATH_DISEASE_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIRECT_DEATH_DISEASE_FLG)
            Me.columnDIRECT_DEATH_CAUSE_FLG_V3 = New Global.System.Data.DataColumn("DIRECT_DEATH_CAUSE_FLG_V3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIRECT_DEATH_CAUSE_FLG_V3)
            Me.columnCAUSE_GRP_NM = New Global.System.Data.DataColumn("CAUSE_GRP_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAUSE_GRP_NM)
            Me.columnCAUSE_4GRP_NM = New Global.System.Data.DataColumn("CAUSE_4GRP_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAUSE_4GRP_NM)
            Me.columnDATA_CAPTURE_DT = New Global.System.Data.DataColumn("DATA_CAPTURE_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATA_CAPTURE_DT)
            Me.columnNEW_REG_DT = New Global.System.Data.DataColumn("NEW_REG_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNEW_REG_DT)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            ' The last argument true makes this four-column constraint the primary key. Find
            ' relies on it, and no two rows may share all four values: ("P1",1,1,1) and
            ' ("P1",1,1,2) are distinct keys, but a second ("P1",1,1,1) is rejected.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPATIENT_NO, Me.columnHSP_HISTORY_NO, Me.columnCH_NO, Me.columnDISEASE_SERIAL_NO}, true))
            ' Key columns may not be null, since the primary key needs a value in each of them.
            Me.columnPATIENT_NO.AllowDBNull = false
            ' A string longer than MaxLength makes the assignment throw. The same holds for every
            ' MaxLength set below, for example more than 10 characters here or more than 50 for
            ' DISEASE.
            Me.columnPATIENT_NO.MaxLength = 10
            ' Integer columns take no length limit. Only String columns get a MaxLength in this
            ' method.
            Me.columnHSP_HISTORY_NO.AllowDBNull = false
            Me.columnCH_NO.AllowDBNull = false
            Me.columnDISEASE_SERIAL_NO.AllowDBNull = false
            ' Example: DISEASE_DIV accepts "AB", and "ABC" throws on assignment.
            Me.columnDISEASE_DIV.MaxLength = 2
            Me.columnDISEASE.MaxLength = 50
            ' ICD10_CD holds at most 6 characters, so a 7-character value throws.
            Me.columnICD10_CD.MaxLength = 6
            Me.columnDISEASE_OUTCOME_CD.MaxLength = 2
            Me.columnPLURAL_GRP_CD.MaxLength = 6
            Me.columnREMARKS1.MaxLength = 10
            Me.columnREMARKS2.MaxLength = 10
            Me.columnHSP_DISEASE_CD.MaxLength = 10
            Me.columnICD9_CD.MaxLength = 9
            Me.columnCAUSE_GRP_CD.MaxLength = 3
            Me.columnSPECIMEN_NO.MaxLength = 10
            Me.columnICDO_FORM_CD.MaxLength = 10
            ' Single-character code column. Longer values throw on assignment.
            Me.columnICDO_FORM_6DIGS_CD.MaxLength = 1
            Me.columnL_GRP_CD.MaxLength = 2
            Me.columnM_GRP_CD.MaxLength = 3
            Me.columnS_GRP_CD.MaxLength = 3
            Me.columnGRP300_CD.MaxLength = 3
            Me.columnA_GRP_CD.MaxLength = 5
            Me.columnB_GRP_CD.MaxLength = 5
            Me.columnC_GRP_CD.MaxLength = 5
            Me.columnDEATH_GRP_CD.MaxLength = 5
            Me.columnCAUSE_L_GRP_CD.MaxLength = 2
            Me.columnCAUSE_DEATH_GRP_CD.MaxLength = 5
            Me.columnCAUSE_4GRP_PTN.MaxLength = 3
            ' Like ICDO_FORM_6DIGS_CD, this column holds a single character.
            Me.columnCAUSE_4DIGS_CD.MaxLength = 1
            Me.columnICD9_L_GRP_CD.MaxLength = 2
            Me.columnICD9_M_GRP_CD.MaxLength = 3
            Me.columnICD9_ASST_GRP1_CD.MaxLength = 5
            Me.columnICD9_ASST_GRP2_CD.MaxLength = 5
            Me.columnICD9_ASST_GRP3_CD.MaxLength = 5
            Me.columnDISEASE_MNG_DIV.MaxLength = 1
            Me.columnCNR_REG_STATUS_CD.MaxLength = 2
            Me.columnICDO_MNG_DIV.MaxLength = 1
            ' The two 100-character name columns have the longest limits in the table.
            Me.columnICDO_FORM_NM.MaxLength = 100
            Me.columnCAUSE_GRP_NM.MaxLength = 100
            Me.columnCAUSE_4GRP_NM.MaxLength = 80
            ' The last-update user and date are required, so every row needs both before it is
            ' added. Their typed getters have no null handling.
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
            Me.columnLASTUPD_DT.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' The new row starts with every column's default. No DefaultValue is set, so each column
        ''' starts as DBNull and the typed getters throw until values are assigned. Null checks on
        ''' the required columns happen only when the row is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLORRIRIA_DISEASERow() As LORRIRIA_DISEASERow
            ' Creates a detached row with this table's columns. It is not in the table until it is
            ' added.
            Return CType(Me.NewRow,LORRIRIA_DISEASERow)
        End Function
        
        ''' <summary>
        ''' The base calls this whenever it creates a row for this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This is what makes NewRow return LORRIRIA_DISEASERow objects. The casts in
            ' NewLORRIRIA_DISEASERow and AddLORRIRIA_DISEASERow depend on it.
            Return New LORRIRIA_DISEASERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row type this table holds, for typed row arrays.
            Return GetType(LORRIRIA_DISEASERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handlers run first, then the typed event, with the same row and action.
            MyBase.OnRowChanged(e)
            ' The cast succeeds for every row this table creates, because NewRowFromBuilder builds
            ' each one as a LORRIRIA_DISEASERow.
            RaiseEvent LORRIRIA_DISEASERowChanged(Me, New LORRIRIA_DISEASERowChangeEvent(CType(e.Row,LORRIRIA_DISEASERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' An exception thrown by a handler of this event propagates out of the change that
            ' raised it.
            MyBase.OnRowChanging(e)
            ' A handler can reject the pending change by throwing. The exception then ends the
            ' change, as the comment above describes.
            RaiseEvent LORRIRIA_DISEASERowChanging(Me, New LORRIRIA_DISEASERowChangeEvent(CType(e.Row,LORRIRIA_DISEASERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The row is already in Deleted state here, so reading its values through the typed
            ' properties throws DeletedRowInaccessibleException.
            MyBase.OnRowDeleted(e)
            RaiseEvent LORRIRIA_DISEASERowDeleted(Me, New LORRIRIA_DISEASERowChangeEvent(CType(e.Row,LORRIRIA_DISEASERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the row is marked deleted, so handlers still see its current values.
            MyBase.OnRowDeleting(e)
            RaiseEvent LORRIRIA_DISEASERowDeleting(Me, New LORRIRIA_DISEASERowChangeEvent(CType(e.Row,LORRIRIA_DISEASERow), e.Action))
        End Sub
        
        ''' <summary>
        ''' To record a deletion instead, call Delete on the row, which marks it deleted and keeps
        ''' it in the collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLORRIRIA_DISEASERow(ByVal row As LORRIRIA_DISEASERow)
            ' Removes the row from the collection outright rather than marking it deleted, so no
            ' deletion is kept for later.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for a table serialized on its own. The returned type is an optional run
        ''' of inline XML Schema elements followed by one diffgram element, plus fixed namespace and
        ''' tableTypeName attributes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A data set instance supplies the namespace and the full schema, because the table's
            ' definition is part of the set's schema.
            Dim ds As LORRIRIA_DISEASEDataSet = New LORRIRIA_DISEASEDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Lax processing validates inline schema elements only where a definition for them is
            ' known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 together with MaxOccurs Decimal.MaxValue lets the inline schema part be
            ' absent or repeat any number of times.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one diffgram element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed attributes tie the serialized table to this data set's namespace and to this
            ' table type name.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LORRIRIA_DISEASEDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' As in the data set version, a byte-equal schema already in the set is not added
            ' twice.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' This set's schema is written once and compared against each candidate.
                    dsSchema.Write(s1)
                    ' Only schemas with the same target namespace are compared.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Each candidate is written into an emptied stream, so leftover bytes
                        ' cannot make a shorter schema look different.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            ' Both streams are rewound so that the comparison starts at the first
                            ' byte.
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' All bytes matched, so the identical schema is already in the set.
                            If (s1.Position = s1.Length) Then
                                ' A matching schema is already in xs, so the type is returned
                                ' without another Add.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on the early Return as well, so both streams are always closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for this namespace or none of the candidates matched.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LORRIRIA_DISEASERow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed table that created this row, cast once in the constructor. Every typed
        ''' accessor reaches its column objects through it.
        ''' </summary>
        Private tableLORRIRIA_DISEASE As LORRIRIA_DISEASEDataTable
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create rows this way. The table's
        ''' NewRowFromBuilder creates its rows through it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The typed table is cached once, and every accessor reads its column objects through
            ' it. The row must therefore come from an LORRIRIA_DISEASEDataTable.
            Me.tableLORRIRIA_DISEASE = CType(Me.Table,LORRIRIA_DISEASEDataTable)
        End Sub
        
        ''' <summary>
        ''' First key part. Setting it on a row already in the table checks the primary key at once,
        ''' and a value that duplicates another row's key throws ConstraintException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PATIENT_NO() As String
            Get
                ' Key columns do not allow null, so this getter has no DBNull handling. On a new
                ' row not yet given a value it throws InvalidCastException.
                Return CType(Me(Me.tableLORRIRIA_DISEASE.PATIENT_NOColumn),String)
            End Get
            Set
                ' A String longer than 10 characters throws here.
                Me(Me.tableLORRIRIA_DISEASE.PATIENT_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Second key part, stored as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_HISTORY_NO() As Integer
            Get
                ' No DBNull handling, as with PATIENT_NO.
                Return CType(Me(Me.tableLORRIRIA_DISEASE.HSP_HISTORY_NOColumn),Integer)
            End Get
            Set
                ' Example: with rows ("P1",1,1,1) and ("P1",2,1,1), setting the second row's
                ' HSP_HISTORY_NO to 1 would duplicate the first row's key, so the assignment
                ' throws.
                Me(Me.tableLORRIRIA_DISEASE.HSP_HISTORY_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third key part, stored as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CH_NO() As Integer
            Get
                Return CType(Me(Me.tableLORRIRIA_DISEASE.CH_NOColumn),Integer)
            End Get
            Set
                ' Changing it on a row in the table checks the four-column key, just as the other
                ' key parts do.
                Me(Me.tableLORRIRIA_DISEASE.CH_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fourth key part. With the other three it identifies the row for Find.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_SERIAL_NO() As Integer
            Get
                Return CType(Me(Me.tableLORRIRIA_DISEASE.DISEASE_SERIAL_NOColumn),Integer)
            End Get
            Set
                ' Example: rows ("P1",1,1,1) and ("P1",1,1,2) stay distinct only while their
                ' serial numbers differ.
                Me(Me.tableLORRIRIA_DISEASE.DISEASE_SERIAL_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. The getter throws on DBNull and the setter cannot write
        ''' DBNull, so IsHSP_CHANCE_DISEASE_FLGNull and SetHSP_CHANCE_DISEASE_FLGNull complete it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_CHANCE_DISEASE_FLG() As Integer
            Get
                ' Columns that allow null hold DBNull when empty. The cast then fails, and that
                ' failure is rethrown as StrongTypingException. Call IsHSP_CHANCE_DISEASE_FLGNull
                ' first to avoid it. The same pattern holds for every optional column below.
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message, in Japanese, names the table and column and says the value is
                    ' DBNull. The original InvalidCastException is kept as the inner exception.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'HSP_CHANCE_DISEASE_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Any Integer replaces DBNull. The column has no range check, so any Integer value
                ' is stored.
                Me(Me.tableLORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLGColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Pair it with IsDISEASE_MED_RES_FLG1Null before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_MED_RES_FLG1() As Integer
            Get
                Try 
                    ' Only InvalidCastException is caught. Reading a row in Deleted state throws
                    ' DeletedRowInaccessibleException, which passes through unwrapped.
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DISEASE_MED_RES_FLG1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DISEASE_MED_RES_FLG1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing a number clears DBNull. Use SetDISEASE_MED_RES_FLG1Null to restore it.
                Me(Me.tableLORRIRIA_DISEASE.DISEASE_MED_RES_FLG1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property with the same DBNull pattern. Pair it with
        ''' IsDISEASE_MED_RES_FLG2Null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_MED_RES_FLG2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DISEASE_MED_RES_FLG2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DISEASE_MED_RES_FLG2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' On a row in the table, this assignment raises the row Changing and Changed
                ' events with action Change.
                Me(Me.tableLORRIRIA_DISEASE.DISEASE_MED_RES_FLG2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Check IsDEATH_DISEASE_FLGNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEATH_DISEASE_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DEATH_DISEASE_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DEATH_DISEASE_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The typed setter always stores a number. Use SetDEATH_DISEASE_FLGNull to return
                ' the column to DBNull.
                Me(Me.tableLORRIRIA_DISEASE.DEATH_DISEASE_FLGColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property. DBNull throws from the getter, so check IsDISEASE_DIVNull
        ''' first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_DIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DISEASE_DIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DISEASE_DIV' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' At most 2 characters: "AB" is stored and "ABC" throws.
                Me(Me.tableLORRIRIA_DISEASE.DISEASE_DIVColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 50 characters. Check IsDISEASENull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DISEASEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DISEASE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value of 50 characters is stored, and one of 51 throws.
                Me(Me.tableLORRIRIA_DISEASE.DISEASEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Date property. A Date can never be Nothing, so emptiness is tracked only as
        ''' DBNull in the row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DIAGNOSIS_DT() As Date
            Get
                Try 
                    ' An empty date column throws the same way, since DBNull cannot become a Date.
                    ' Check IsDIAGNOSIS_DTNull first.
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DIAGNOSIS_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DIAGNOSIS_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The full Date is stored, including its time of day. Nothing here strips the time
                ' part.
                Me(Me.tableLORRIRIA_DISEASE.DIAGNOSIS_DTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Date property. Check IsONSET_DTNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ONSET_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ONSET_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ONSET_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Storing a Date replaces DBNull. SetONSET_DTNull clears it again.
                Me(Me.tableLORRIRIA_DISEASE.ONSET_DTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Date property. Check IsEND_DTNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property END_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.END_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'END_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' No ordering against the other date columns is enforced, so any Date is accepted
                ' here.
                Me(Me.tableLORRIRIA_DISEASE.END_DTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 6 characters. Check IsICD10_CDNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD10_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICD10_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICD10_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 6-character value is stored, and a 7-character one throws.
                Me(Me.tableLORRIRIA_DISEASE.ICD10_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 2 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_OUTCOME_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DISEASE_OUTCOME_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DISEASE_OUTCOME_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "AB" is stored and "ABC" throws.
                Me(Me.tableLORRIRIA_DISEASE.DISEASE_OUTCOME_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 6 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PLURAL_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.PLURAL_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'PLURAL_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value longer than 6 characters throws, and the row keeps its previous value.
                Me(Me.tableLORRIRIA_DISEASE.PLURAL_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 10 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMARKS1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.REMARKS1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'REMARKS1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 10-character value is stored, and an 11-character one throws.
                Me(Me.tableLORRIRIA_DISEASE.REMARKS1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 10 characters, with the same DBNull pattern as REMARKS1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMARKS2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.REMARKS2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'REMARKS2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Limited to 10 characters, as REMARKS1 is.
                Me(Me.tableLORRIRIA_DISEASE.REMARKS2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 10 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_DISEASE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.HSP_DISEASE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'HSP_DISEASE_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' An 11-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.HSP_DISEASE_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 9 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICD9_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICD9_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 9-character value is stored, and a 10-character one throws.
                Me(Me.tableLORRIRIA_DISEASE.ICD9_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 3 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAUSE_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CAUSE_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CAUSE_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "ABC" is stored and "ABCD" throws.
                Me(Me.tableLORRIRIA_DISEASE.CAUSE_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Check IsDEATH_CAUSE_FLGNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEATH_CAUSE_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DEATH_CAUSE_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DEATH_CAUSE_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Any Integer is stored. Clearing it needs SetDEATH_CAUSE_FLGNull.
                Me(Me.tableLORRIRIA_DISEASE.DEATH_CAUSE_FLGColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 10 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPECIMEN_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.SPECIMEN_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'SPECIMEN_NO' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' An 11-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.SPECIMEN_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 10 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICDO_FORM_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICDO_FORM_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value longer than 10 characters throws.
                Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property limited to a single character.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICDO_FORM_6DIGS_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_6DIGS_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICDO_FORM_6DIGS_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "A" is stored and "AB" throws.
                Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_6DIGS_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 2 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.L_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'L_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "AB" is stored and "ABC" throws.
                Me(Me.tableLORRIRIA_DISEASE.L_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 3 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.M_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'M_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value longer than 3 characters throws.
                Me(Me.tableLORRIRIA_DISEASE.M_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 3 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.S_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'S_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "ABC" is stored and "ABCD" throws.
                Me(Me.tableLORRIRIA_DISEASE.S_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 3 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GRP300_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.GRP300_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'GRP300_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 4-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.GRP300_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 5 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.A_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'A_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "ABCDE" is stored and "ABCDEF" throws.
                Me(Me.tableLORRIRIA_DISEASE.A_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 5 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property B_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.B_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'B_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value longer than 5 characters throws.
                Me(Me.tableLORRIRIA_DISEASE.B_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 5 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.C_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'C_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 6-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.C_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 5 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEATH_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DEATH_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DEATH_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "ABCDE" is stored and "ABCDEF" throws.
                Me(Me.tableLORRIRIA_DISEASE.DEATH_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 2 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAUSE_L_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CAUSE_L_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CAUSE_L_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 3-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.CAUSE_L_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 5 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAUSE_DEATH_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CAUSE_DEATH_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CAUSE_DEATH_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value longer than 5 characters throws.
                Me(Me.tableLORRIRIA_DISEASE.CAUSE_DEATH_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 3 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAUSE_4GRP_PTN() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CAUSE_4GRP_PTNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CAUSE_4GRP_PTN' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "ABC" is stored and "ABCD" throws.
                Me(Me.tableLORRIRIA_DISEASE.CAUSE_4GRP_PTNColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property limited to a single character.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAUSE_4DIGS_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CAUSE_4DIGS_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CAUSE_4DIGS_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Only one character fits: "A" is stored and "AB" throws.
                Me(Me.tableLORRIRIA_DISEASE.CAUSE_4DIGS_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 2 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9_L_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICD9_L_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICD9_L_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 3-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.ICD9_L_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 3 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9_M_GRP_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICD9_M_GRP_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICD9_M_GRP_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value longer than 3 characters throws.
                Me(Me.tableLORRIRIA_DISEASE.ICD9_M_GRP_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 5 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9_ASST_GRP1_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP1_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICD9_ASST_GRP1_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "ABCDE" is stored and "ABCDEF" throws.
                Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP1_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 5 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9_ASST_GRP2_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP2_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICD9_ASST_GRP2_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 6-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP2_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 5 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICD9_ASST_GRP3_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP3_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICD9_ASST_GRP3_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value longer than 5 characters throws.
                Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP3_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property limited to a single character.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_MNG_DIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DISEASE_MNG_DIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DISEASE_MNG_DIV' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "A" is stored and "AB" throws.
                Me(Me.tableLORRIRIA_DISEASE.DISEASE_MNG_DIVColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Check IsDISEASE_MNG_NONull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISEASE_MNG_NO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DISEASE_MNG_NOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DISEASE_MNG_NO' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Any Integer is stored. Use SetDISEASE_MNG_NONull to clear it.
                Me(Me.tableLORRIRIA_DISEASE.DISEASE_MNG_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Check IsHSP_DISEASE_FLGNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HSP_DISEASE_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.HSP_DISEASE_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'HSP_DISEASE_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The typed setter cannot write DBNull. SetHSP_DISEASE_FLGNull does that.
                Me(Me.tableLORRIRIA_DISEASE.HSP_DISEASE_FLGColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Check IsAFTER_HSP_DISEASE_FLGNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AFTER_HSP_DISEASE_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.AFTER_HSP_DISEASE_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'AFTER_HSP_DISEASE_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Any Integer replaces DBNull here.
                Me(Me.tableLORRIRIA_DISEASE.AFTER_HSP_DISEASE_FLGColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 2 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CNR_REG_STATUS_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CNR_REG_STATUS_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CNR_REG_STATUS_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' "AB" is stored and "ABC" throws.
                Me(Me.tableLORRIRIA_DISEASE.CNR_REG_STATUS_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Date property. Check IsCNR_REG_EXTRACT_DTNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CNR_REG_EXTRACT_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CNR_REG_EXTRACT_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CNR_REG_EXTRACT_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The full Date, time of day included, is stored as given.
                Me(Me.tableLORRIRIA_DISEASE.CNR_REG_EXTRACT_DTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property limited to a single character.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICDO_MNG_DIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICDO_MNG_DIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICDO_MNG_DIV' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 2-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.ICDO_MNG_DIVColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Check IsICDO_MNG_NONull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICDO_MNG_NO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICDO_MNG_NOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICDO_MNG_NO' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Any Integer is stored. SetICDO_MNG_NONull clears it.
                Me(Me.tableLORRIRIA_DISEASE.ICDO_MNG_NOColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICDO_FORM_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'ICDO_FORM_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value of 100 characters is stored, and one of 101 throws.
                Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_NMColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Check IsDIRECT_DEATH_DISEASE_FLGNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DIRECT_DEATH_DISEASE_FLG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DIRECT_DEATH_DISEASE_FLG' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The typed setter always stores a number. SetDIRECT_DEATH_DISEASE_FLGNull clears
                ' it.
                Me(Me.tableLORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLGColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Integer property. Check IsDIRECT_DEATH_CAUSE_FLG_V3Null before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DIRECT_DEATH_CAUSE_FLG_V3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DIRECT_DEATH_CAUSE_FLG_V3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DIRECT_DEATH_CAUSE_FLG_V3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Any Integer replaces DBNull here.
                Me(Me.tableLORRIRIA_DISEASE.DIRECT_DEATH_CAUSE_FLG_V3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAUSE_GRP_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CAUSE_GRP_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CAUSE_GRP_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A 101-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.CAUSE_GRP_NMColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional String property, up to 80 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAUSE_4GRP_NM() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.CAUSE_4GRP_NMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'CAUSE_4GRP_NM' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value of 80 characters is stored, and one of 81 throws.
                Me(Me.tableLORRIRIA_DISEASE.CAUSE_4GRP_NMColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Date property. Check IsDATA_CAPTURE_DTNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DATA_CAPTURE_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.DATA_CAPTURE_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'DATA_CAPTURE_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The Date is stored as given. No other column is derived from it.
                Me(Me.tableLORRIRIA_DISEASE.DATA_CAPTURE_DTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional Date property. Check IsNEW_REG_DTNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEW_REG_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_DISEASE.NEW_REG_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_DISEASE' にある列 'NEW_REG_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Storing a Date replaces DBNull. SetNEW_REG_DTNull clears it.
                Me(Me.tableLORRIRIA_DISEASE.NEW_REG_DTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Required String property of at most 8 characters. Every row must have it before it is
        ''' added to the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPDUSER_CD() As String
            Get
                ' Required column without null handling. Reading it before it is set on a new row
                ' throws InvalidCastException rather than StrongTypingException.
                Return CType(Me(Me.tableLORRIRIA_DISEASE.LASTUPDUSER_CDColumn),String)
            End Get
            Set
                ' A 9-character value throws on assignment.
                Me(Me.tableLORRIRIA_DISEASE.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Required Date property. Every row must have it before it is added to the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPD_DT() As Date
            Get
                ' Same as the last-update user: required, and it throws InvalidCastException if
                ' read before it is set.
                Return CType(Me(Me.tableLORRIRIA_DISEASE.LASTUPD_DTColumn),Date)
            End Get
            Set
                ' Storing the Date on a new row satisfies the not-null rule that is checked when
                ' the row is added.
                Me(Me.tableLORRIRIA_DISEASE.LASTUPD_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHSP_CHANCE_DISEASE_FLGNull() As Boolean
            ' True when the column holds DBNull. This is the check to make before reading the
            ' typed property.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHSP_CHANCE_DISEASE_FLGNull()
            ' Writes DBNull, which the typed setter cannot do because it takes an Integer. Only
            ' optional columns have such a method: the key and last-update columns have none,
            ' since they reject null.
            Me(Me.tableLORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_MED_RES_FLG1Null() As Boolean
            ' True only while the column holds DBNull. After a number is assigned it returns
            ' False.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DISEASE_MED_RES_FLG1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_MED_RES_FLG1Null()
            ' On a row in the table, clearing the value raises the Changing and Changed events
            ' with action Change, like any other assignment.
            Me(Me.tableLORRIRIA_DISEASE.DISEASE_MED_RES_FLG1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_MED_RES_FLG2Null() As Boolean
            ' Check this before reading DISEASE_MED_RES_FLG2.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DISEASE_MED_RES_FLG2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_MED_RES_FLG2Null()
            ' After this call IsDISEASE_MED_RES_FLG2Null returns True until a number is assigned.
            Me(Me.tableLORRIRIA_DISEASE.DISEASE_MED_RES_FLG2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEATH_DISEASE_FLGNull() As Boolean
            ' Check this before reading DEATH_DISEASE_FLG.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DEATH_DISEASE_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEATH_DISEASE_FLGNull()
            ' Returns the column to DBNull. The typed setter cannot do this, because it takes an
            ' Integer.
            Me(Me.tableLORRIRIA_DISEASE.DEATH_DISEASE_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_DIVNull() As Boolean
            ' Check this before reading DISEASE_DIV.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DISEASE_DIVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_DIVNull()
            Me(Me.tableLORRIRIA_DISEASE.DISEASE_DIVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASENull() As Boolean
            ' Check this before reading DISEASE.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DISEASEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASENull()
            Me(Me.tableLORRIRIA_DISEASE.DISEASEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDIAGNOSIS_DTNull() As Boolean
            ' Check this before reading DIAGNOSIS_DT. A Date property cannot show emptiness on its
            ' own.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DIAGNOSIS_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDIAGNOSIS_DTNull()
            ' Clearing a date is only possible through this method, because a Date value can never
            ' be null.
            Me(Me.tableLORRIRIA_DISEASE.DIAGNOSIS_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsONSET_DTNull() As Boolean
            ' Check this before reading ONSET_DT.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ONSET_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetONSET_DTNull()
            ' A Date value cannot be Nothing, so this is the only way to clear the column.
            Me(Me.tableLORRIRIA_DISEASE.ONSET_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEND_DTNull() As Boolean
            ' Check this before reading END_DT.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.END_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEND_DTNull()
            ' Clears the Date back to DBNull.
            Me(Me.tableLORRIRIA_DISEASE.END_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD10_CDNull() As Boolean
            ' Check this before reading ICD10_CD.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICD10_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD10_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICD10_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_OUTCOME_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DISEASE_OUTCOME_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_OUTCOME_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.DISEASE_OUTCOME_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPLURAL_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.PLURAL_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPLURAL_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.PLURAL_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREMARKS1Null() As Boolean
            ' Check this before reading REMARKS1.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.REMARKS1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREMARKS1Null()
            Me(Me.tableLORRIRIA_DISEASE.REMARKS1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREMARKS2Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.REMARKS2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREMARKS2Null()
            Me(Me.tableLORRIRIA_DISEASE.REMARKS2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHSP_DISEASE_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.HSP_DISEASE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHSP_DISEASE_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.HSP_DISEASE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICD9_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICD9_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCAUSE_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CAUSE_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCAUSE_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.CAUSE_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEATH_CAUSE_FLGNull() As Boolean
            ' Check this before reading DEATH_CAUSE_FLG.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DEATH_CAUSE_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEATH_CAUSE_FLGNull()
            Me(Me.tableLORRIRIA_DISEASE.DEATH_CAUSE_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSPECIMEN_NONull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.SPECIMEN_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSPECIMEN_NONull()
            Me(Me.tableLORRIRIA_DISEASE.SPECIMEN_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICDO_FORM_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICDO_FORM_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICDO_FORM_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICDO_FORM_6DIGS_CDNull() As Boolean
            ' Check this before reading ICDO_FORM_6DIGS_CD.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICDO_FORM_6DIGS_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICDO_FORM_6DIGS_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_6DIGS_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsL_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.L_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetL_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.L_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.M_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.M_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsS_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.S_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetS_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.S_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGRP300_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.GRP300_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGRP300_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.GRP300_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.A_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.A_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsB_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.B_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetB_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.B_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsC_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.C_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetC_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.C_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEATH_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DEATH_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEATH_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.DEATH_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCAUSE_L_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CAUSE_L_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCAUSE_L_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.CAUSE_L_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCAUSE_DEATH_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CAUSE_DEATH_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCAUSE_DEATH_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.CAUSE_DEATH_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCAUSE_4GRP_PTNNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CAUSE_4GRP_PTNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCAUSE_4GRP_PTNNull()
            Me(Me.tableLORRIRIA_DISEASE.CAUSE_4GRP_PTNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCAUSE_4DIGS_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CAUSE_4DIGS_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCAUSE_4DIGS_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.CAUSE_4DIGS_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9_L_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICD9_L_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9_L_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICD9_L_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9_M_GRP_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICD9_M_GRP_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9_M_GRP_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICD9_M_GRP_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9_ASST_GRP1_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP1_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9_ASST_GRP1_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP1_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9_ASST_GRP2_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP2_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9_ASST_GRP2_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP2_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICD9_ASST_GRP3_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP3_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICD9_ASST_GRP3_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.ICD9_ASST_GRP3_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_MNG_DIVNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DISEASE_MNG_DIVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_MNG_DIVNull()
            Me(Me.tableLORRIRIA_DISEASE.DISEASE_MNG_DIVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISEASE_MNG_NONull() As Boolean
            ' Check this before reading DISEASE_MNG_NO.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DISEASE_MNG_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISEASE_MNG_NONull()
            Me(Me.tableLORRIRIA_DISEASE.DISEASE_MNG_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHSP_DISEASE_FLGNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.HSP_DISEASE_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHSP_DISEASE_FLGNull()
            Me(Me.tableLORRIRIA_DISEASE.HSP_DISEASE_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAFTER_HSP_DISEASE_FLGNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.AFTER_HSP_DISEASE_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAFTER_HSP_DISEASE_FLGNull()
            Me(Me.tableLORRIRIA_DISEASE.AFTER_HSP_DISEASE_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCNR_REG_STATUS_CDNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CNR_REG_STATUS_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCNR_REG_STATUS_CDNull()
            Me(Me.tableLORRIRIA_DISEASE.CNR_REG_STATUS_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCNR_REG_EXTRACT_DTNull() As Boolean
            ' Check this before reading CNR_REG_EXTRACT_DT.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CNR_REG_EXTRACT_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCNR_REG_EXTRACT_DTNull()
            ' Clears the Date back to DBNull.
            Me(Me.tableLORRIRIA_DISEASE.CNR_REG_EXTRACT_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICDO_MNG_DIVNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICDO_MNG_DIVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICDO_MNG_DIVNull()
            Me(Me.tableLORRIRIA_DISEASE.ICDO_MNG_DIVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICDO_MNG_NONull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICDO_MNG_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICDO_MNG_NONull()
            Me(Me.tableLORRIRIA_DISEASE.ICDO_MNG_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICDO_FORM_NMNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.ICDO_FORM_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICDO_FORM_NMNull()
            Me(Me.tableLORRIRIA_DISEASE.ICDO_FORM_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDIRECT_DEATH_DISEASE_FLGNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDIRECT_DEATH_DISEASE_FLGNull()
            Me(Me.tableLORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDIRECT_DEATH_CAUSE_FLG_V3Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DIRECT_DEATH_CAUSE_FLG_V3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDIRECT_DEATH_CAUSE_FLG_V3Null()
            Me(Me.tableLORRIRIA_DISEASE.DIRECT_DEATH_CAUSE_FLG_V3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCAUSE_GRP_NMNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CAUSE_GRP_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCAUSE_GRP_NMNull()
            Me(Me.tableLORRIRIA_DISEASE.CAUSE_GRP_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCAUSE_4GRP_NMNull() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.CAUSE_4GRP_NMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCAUSE_4GRP_NMNull()
            Me(Me.tableLORRIRIA_DISEASE.CAUSE_4GRP_NMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDATA_CAPTURE_DTNull() As Boolean
            ' Check this before reading DATA_CAPTURE_DT.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.DATA_CAPTURE_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDATA_CAPTURE_DTNull()
            Me(Me.tableLORRIRIA_DISEASE.DATA_CAPTURE_DTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNEW_REG_DTNull() As Boolean
            ' Check this before reading NEW_REG_DT.
            Return Me.IsNull(Me.tableLORRIRIA_DISEASE.NEW_REG_DTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNEW_REG_DTNull()
            ' Clears the Date back to DBNull. The two required columns have no such method.
            Me(Me.tableLORRIRIA_DISEASE.NEW_REG_DTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class LORRIRIA_DISEASERowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event is about. It is the same object as the one in the table, so edits made
        ''' through it change the table.
        ''' </summary>
        Private eventRow As LORRIRIA_DISEASERow
        
        ''' <summary>
        ''' The kind of change reported by the base event that triggered this one.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Created by the table's four On... overrides from the row and action of the base event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As LORRIRIA_DISEASERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row and action are captured when the event is raised. The row itself is the live
            ' row, not a copy.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As LORRIRIA_DISEASERow
            Get
                ' Returns the live row. In a Deleted event its values can no longer be read
                ' through the typed properties.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Tells handlers what kind of change occurred, for example Add, Change or Delete.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that will handle the <see cref="LORRIRIA_DISEASERowChangeEvent"/> event.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub LORRIRIA_DISEASERowChangeEventHandler(ByVal sender As Object, ByVal e As LORRIRIA_DISEASERowChangeEvent)
End Class

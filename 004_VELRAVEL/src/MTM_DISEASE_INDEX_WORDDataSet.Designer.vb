Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MTM_DISEASE_INDEX_WORDDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class MTM_DISEASE_INDEX_WORDDataSet
	Inherits Global.System.Data.DataSet
	
	Private tableMTM_DISEASE_INDEX_WORD As MTM_DISEASE_INDEX_WORDDataTable
	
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
			If (Not (ds.Tables("MTM_DISEASE_INDEX_WORD")) Is Nothing) Then
				MyBase.Tables.Add(New MTM_DISEASE_INDEX_WORDDataTable(ds.Tables("MTM_DISEASE_INDEX_WORD")))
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
	Public ReadOnly Property MTM_DISEASE_INDEX_WORD() As MTM_DISEASE_INDEX_WORDDataTable
		Get
			Return Me.tableMTM_DISEASE_INDEX_WORD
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
		Dim cln As MTM_DISEASE_INDEX_WORDDataSet = CType(MyBase.Clone,MTM_DISEASE_INDEX_WORDDataSet)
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
			If (Not (ds.Tables("MTM_DISEASE_INDEX_WORD")) Is Nothing) Then
				MyBase.Tables.Add(New MTM_DISEASE_INDEX_WORDDataTable(ds.Tables("MTM_DISEASE_INDEX_WORD")))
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
		Me.tableMTM_DISEASE_INDEX_WORD = CType(MyBase.Tables("MTM_DISEASE_INDEX_WORD"),MTM_DISEASE_INDEX_WORDDataTable)
		If (initTable = true) Then
			If (Not (Me.tableMTM_DISEASE_INDEX_WORD) Is Nothing) Then
				Me.tableMTM_DISEASE_INDEX_WORD.InitVars
			End If
		End If
	End Sub
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
	Private Sub InitClass()
		Me.DataSetName = "MTM_DISEASE_INDEX_WORDDataSet"
		Me.Prefix = ""
		Me.Namespace = "http://tempuri.org/MTM_DISEASE_INDEX_WORDDataSet.xsd"
		Me.EnforceConstraints = true
		Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
		Me.tableMTM_DISEASE_INDEX_WORD = New MTM_DISEASE_INDEX_WORDDataTable()
		MyBase.Tables.Add(Me.tableMTM_DISEASE_INDEX_WORD)
	End Sub
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
	Private Function ShouldSerializeMTM_DISEASE_INDEX_WORD() As Boolean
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
		Dim ds As MTM_DISEASE_INDEX_WORDDataSet = New MTM_DISEASE_INDEX_WORDDataSet()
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
	Partial Public Class MTM_DISEASE_INDEX_WORDDataTable
		Inherits Global.System.Data.TypedTableBase(Of MTM_DISEASE_INDEX_WORDRow)
		
		Private columnINDEX_WORD As Global.System.Data.DataColumn
		
		Private columnSPT_WORD_CD As Global.System.Data.DataColumn
		
		Private columnDISEASE_MDFR_DIV As Global.System.Data.DataColumn
		
		Private columnKNM_KANJI_DIV As Global.System.Data.DataColumn
		
		Private columnSYNONYM_DIV As Global.System.Data.DataColumn
		
		Private columnDIFFERENT_LETTER_DIV As Global.System.Data.DataColumn
		
		Private columnVERSION1_ADOPTION_DEP_DIV As Global.System.Data.DataColumn
		
		Private columnWORD_DIV As Global.System.Data.DataColumn
		
		Private columnABBREVIATION_DIV As Global.System.Data.DataColumn
		
		Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
		
		Private columnLASTUPD_DT As Global.System.Data.DataColumn
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub New()
			MyBase.New
			Me.TableName = "MTM_DISEASE_INDEX_WORD"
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
		Public ReadOnly Property INDEX_WORDColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnINDEX_WORD
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property SPT_WORD_CDColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnSPT_WORD_CD
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property DISEASE_MDFR_DIVColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnDISEASE_MDFR_DIV
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property KNM_KANJI_DIVColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnKNM_KANJI_DIV
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property SYNONYM_DIVColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnSYNONYM_DIV
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property DIFFERENT_LETTER_DIVColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnDIFFERENT_LETTER_DIV
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property VERSION1_ADOPTION_DEP_DIVColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnVERSION1_ADOPTION_DEP_DIV
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property WORD_DIVColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnWORD_DIV
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property ABBREVIATION_DIVColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnABBREVIATION_DIV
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
		Public Default ReadOnly Property Item(ByVal index As Integer) As MTM_DISEASE_INDEX_WORDRow
			Get
				Return CType(Me.Rows(index),MTM_DISEASE_INDEX_WORDRow)
			End Get
		End Property
		
		<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Event MTM_DISEASE_INDEX_WORDRowChanging As MTM_DISEASE_INDEX_WORDRowChangeEventHandler
		
		<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Event MTM_DISEASE_INDEX_WORDRowChanged As MTM_DISEASE_INDEX_WORDRowChangeEventHandler
		
		<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Event MTM_DISEASE_INDEX_WORDRowDeleting As MTM_DISEASE_INDEX_WORDRowChangeEventHandler
		
		<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Event MTM_DISEASE_INDEX_WORDRowDeleted As MTM_DISEASE_INDEX_WORDRowChangeEventHandler
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Overloads Sub AddMTM_DISEASE_INDEX_WORDRow(ByVal row As MTM_DISEASE_INDEX_WORDRow)
			Me.Rows.Add(row)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Overloads Function AddMTM_DISEASE_INDEX_WORDRow( _
					ByVal INDEX_WORD As String,  _
					ByVal SPT_WORD_CD As String,  _
					ByVal DISEASE_MDFR_DIV As String,  _
					ByVal KNM_KANJI_DIV As String,  _
					ByVal SYNONYM_DIV As String,  _
					ByVal DIFFERENT_LETTER_DIV As String,  _
					ByVal VERSION1_ADOPTION_DEP_DIV As String,  _
					ByVal WORD_DIV As String,  _
					ByVal ABBREVIATION_DIV As String,  _
					ByVal LASTUPDUSER_CD As String,  _
					ByVal LASTUPD_DT As Date) As MTM_DISEASE_INDEX_WORDRow
			Dim rowMTM_DISEASE_INDEX_WORDRow As MTM_DISEASE_INDEX_WORDRow = CType(Me.NewRow,MTM_DISEASE_INDEX_WORDRow)
			Dim columnValuesArray() As Object = New Object() {INDEX_WORD, SPT_WORD_CD, DISEASE_MDFR_DIV, KNM_KANJI_DIV, SYNONYM_DIV, DIFFERENT_LETTER_DIV, VERSION1_ADOPTION_DEP_DIV, WORD_DIV, ABBREVIATION_DIV, LASTUPDUSER_CD, LASTUPD_DT}
			rowMTM_DISEASE_INDEX_WORDRow.ItemArray = columnValuesArray
			Me.Rows.Add(rowMTM_DISEASE_INDEX_WORDRow)
			Return rowMTM_DISEASE_INDEX_WORDRow
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Overrides Function Clone() As Global.System.Data.DataTable
			Dim cln As MTM_DISEASE_INDEX_WORDDataTable = CType(MyBase.Clone,MTM_DISEASE_INDEX_WORDDataTable)
			cln.InitVars
			Return cln
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
			Return New MTM_DISEASE_INDEX_WORDDataTable()
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Friend Sub InitVars()
			Me.columnINDEX_WORD = MyBase.Columns("INDEX_WORD")
			Me.columnSPT_WORD_CD = MyBase.Columns("SPT_WORD_CD")
			Me.columnDISEASE_MDFR_DIV = MyBase.Columns("DISEASE_MDFR_DIV")
			Me.columnKNM_KANJI_DIV = MyBase.Columns("KNM_KANJI_DIV")
			Me.columnSYNONYM_DIV = MyBase.Columns("SYNONYM_DIV")
			Me.columnDIFFERENT_LETTER_DIV = MyBase.Columns("DIFFERENT_LETTER_DIV")
			Me.columnVERSION1_ADOPTION_DEP_DIV = MyBase.Columns("VERSION1_ADOPTION_DEP_DIV")
			Me.columnWORD_DIV = MyBase.Columns("WORD_DIV")
			Me.columnABBREVIATION_DIV = MyBase.Columns("ABBREVIATION_DIV")
			Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
			Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Private Sub InitClass()
			Me.columnINDEX_WORD = New Global.System.Data.DataColumn("INDEX_WORD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnINDEX_WORD)
			Me.columnSPT_WORD_CD = New Global.System.Data.DataColumn("SPT_WORD_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnSPT_WORD_CD)
			Me.columnDISEASE_MDFR_DIV = New Global.System.Data.DataColumn("DISEASE_MDFR_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnDISEASE_MDFR_DIV)
			Me.columnKNM_KANJI_DIV = New Global.System.Data.DataColumn("KNM_KANJI_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnKNM_KANJI_DIV)
			Me.columnSYNONYM_DIV = New Global.System.Data.DataColumn("SYNONYM_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnSYNONYM_DIV)
			Me.columnDIFFERENT_LETTER_DIV = New Global.System.Data.DataColumn("DIFFERENT_LETTER_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnDIFFERENT_LETTER_DIV)
			Me.columnVERSION1_ADOPTION_DEP_DIV = New Global.System.Data.DataColumn("VERSION1_ADOPTION_DEP_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnVERSION1_ADOPTION_DEP_DIV)
			Me.columnWORD_DIV = New Global.System.Data.DataColumn("WORD_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnWORD_DIV)
			Me.columnABBREVIATION_DIV = New Global.System.Data.DataColumn("ABBREVIATION_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnABBREVIATION_DIV)
			Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
			Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnLASTUPD_DT)
			Me.columnINDEX_WORD.MaxLength = 50
			Me.columnSPT_WORD_CD.MaxLength = 4
			Me.columnDISEASE_MDFR_DIV.MaxLength = 1
			Me.columnKNM_KANJI_DIV.MaxLength = 1
			Me.columnSYNONYM_DIV.MaxLength = 1
			Me.columnDIFFERENT_LETTER_DIV.MaxLength = 1
			Me.columnVERSION1_ADOPTION_DEP_DIV.MaxLength = 1
			Me.columnWORD_DIV.MaxLength = 1
			Me.columnABBREVIATION_DIV.MaxLength = 1
			Me.columnLASTUPDUSER_CD.AllowDBNull = false
			Me.columnLASTUPDUSER_CD.MaxLength = 8
			Me.columnLASTUPD_DT.AllowDBNull = false
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function NewMTM_DISEASE_INDEX_WORDRow() As MTM_DISEASE_INDEX_WORDRow
			Return CType(Me.NewRow,MTM_DISEASE_INDEX_WORDRow)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
			Return New MTM_DISEASE_INDEX_WORDRow(builder)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Protected Overrides Function GetRowType() As Global.System.Type
			Return GetType(MTM_DISEASE_INDEX_WORDRow)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			RaiseEvent MTM_DISEASE_INDEX_WORDRowChanged(Me, New MTM_DISEASE_INDEX_WORDRowChangeEvent(CType(e.Row,MTM_DISEASE_INDEX_WORDRow), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
			RaiseEvent MTM_DISEASE_INDEX_WORDRowChanging(Me, New MTM_DISEASE_INDEX_WORDRowChangeEvent(CType(e.Row,MTM_DISEASE_INDEX_WORDRow), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			RaiseEvent MTM_DISEASE_INDEX_WORDRowDeleted(Me, New MTM_DISEASE_INDEX_WORDRowChangeEvent(CType(e.Row,MTM_DISEASE_INDEX_WORDRow), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			RaiseEvent MTM_DISEASE_INDEX_WORDRowDeleting(Me, New MTM_DISEASE_INDEX_WORDRowChangeEvent(CType(e.Row,MTM_DISEASE_INDEX_WORDRow), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub RemoveMTM_DISEASE_INDEX_WORDRow(ByVal row As MTM_DISEASE_INDEX_WORDRow)
			Me.Rows.Remove(row)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
			Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
			Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
			Dim ds As MTM_DISEASE_INDEX_WORDDataSet = New MTM_DISEASE_INDEX_WORDDataSet()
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
			attribute2.FixedValue = "MTM_DISEASE_INDEX_WORDDataTable"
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
	Partial Public Class MTM_DISEASE_INDEX_WORDRow
		Inherits Global.System.Data.DataRow
		
		Private tableMTM_DISEASE_INDEX_WORD As MTM_DISEASE_INDEX_WORDDataTable
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.tableMTM_DISEASE_INDEX_WORD = CType(Me.Table,MTM_DISEASE_INDEX_WORDDataTable)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property INDEX_WORD() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.INDEX_WORDColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'INDEX_WORD' の値は DBNull です。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.INDEX_WORDColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property SPT_WORD_CD() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.SPT_WORD_CDColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'SPT_WORD_CD' の値は DBNull です。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.SPT_WORD_CDColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property DISEASE_MDFR_DIV() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.DISEASE_MDFR_DIVColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'DISEASE_MDFR_DIV' の値は DBNull で"& _ 
							"す。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.DISEASE_MDFR_DIVColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property KNM_KANJI_DIV() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.KNM_KANJI_DIVColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'KNM_KANJI_DIV' の値は DBNull です。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.KNM_KANJI_DIVColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property SYNONYM_DIV() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.SYNONYM_DIVColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'SYNONYM_DIV' の値は DBNull です。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.SYNONYM_DIVColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property DIFFERENT_LETTER_DIV() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.DIFFERENT_LETTER_DIVColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'DIFFERENT_LETTER_DIV' の値は DB"& _ 
							"Null です。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.DIFFERENT_LETTER_DIVColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property VERSION1_ADOPTION_DEP_DIV() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.VERSION1_ADOPTION_DEP_DIVColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'VERSION1_ADOPTION_DEP_DIV' の値"& _ 
							"は DBNull です。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.VERSION1_ADOPTION_DEP_DIVColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property WORD_DIV() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.WORD_DIVColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'WORD_DIV' の値は DBNull です。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.WORD_DIVColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property ABBREVIATION_DIV() As String
			Get
				Try 
					Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.ABBREVIATION_DIVColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("テーブル 'MTM_DISEASE_INDEX_WORD' にある列 'ABBREVIATION_DIV' の値は DBNull"& _ 
							" です。", e)
				End Try
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.ABBREVIATION_DIVColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property LASTUPDUSER_CD() As String
			Get
				Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.LASTUPDUSER_CDColumn),String)
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.LASTUPDUSER_CDColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property LASTUPD_DT() As Date
			Get
				Return CType(Me(Me.tableMTM_DISEASE_INDEX_WORD.LASTUPD_DTColumn),Date)
			End Get
			Set
				Me(Me.tableMTM_DISEASE_INDEX_WORD.LASTUPD_DTColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsINDEX_WORDNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.INDEX_WORDColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetINDEX_WORDNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.INDEX_WORDColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsSPT_WORD_CDNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.SPT_WORD_CDColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetSPT_WORD_CDNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.SPT_WORD_CDColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsDISEASE_MDFR_DIVNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.DISEASE_MDFR_DIVColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetDISEASE_MDFR_DIVNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.DISEASE_MDFR_DIVColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsKNM_KANJI_DIVNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.KNM_KANJI_DIVColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetKNM_KANJI_DIVNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.KNM_KANJI_DIVColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsSYNONYM_DIVNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.SYNONYM_DIVColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetSYNONYM_DIVNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.SYNONYM_DIVColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsDIFFERENT_LETTER_DIVNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.DIFFERENT_LETTER_DIVColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetDIFFERENT_LETTER_DIVNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.DIFFERENT_LETTER_DIVColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsVERSION1_ADOPTION_DEP_DIVNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.VERSION1_ADOPTION_DEP_DIVColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetVERSION1_ADOPTION_DEP_DIVNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.VERSION1_ADOPTION_DEP_DIVColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsWORD_DIVNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.WORD_DIVColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetWORD_DIVNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.WORD_DIVColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsABBREVIATION_DIVNull() As Boolean
			Return Me.IsNull(Me.tableMTM_DISEASE_INDEX_WORD.ABBREVIATION_DIVColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetABBREVIATION_DIVNull()
			Me(Me.tableMTM_DISEASE_INDEX_WORD.ABBREVIATION_DIVColumn) = Global.System.Convert.DBNull
		End Sub
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
	Public Class MTM_DISEASE_INDEX_WORDRowChangeEvent
		Inherits Global.System.EventArgs
		
		Private eventRow As MTM_DISEASE_INDEX_WORDRow
		
		Private eventAction As Global.System.Data.DataRowAction
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub New(ByVal row As MTM_DISEASE_INDEX_WORDRow, ByVal action As Global.System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public ReadOnly Property Row() As MTM_DISEASE_INDEX_WORDRow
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
	
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
	Public Delegate Sub MTM_DISEASE_INDEX_WORDRowChangeEventHandler(ByVal sender As Object, ByVal e As MTM_DISEASE_INDEX_WORDRowChangeEvent)
End Class

' Generated members the designer pieces of LORRIRIA_ASST2DataSet lack (delegate, RowChangeEvent, column accessors).
Partial Public Class LORRIRIA_ASST2DataSet
    ''' <summary>
    ''' Handlers of this type get the sender and a LORRIRIA_ASST2RowChangeEvent whose Row and Action
    ''' are fixed when it is built. A single handler can branch on Action for adds, changes and
    ''' deletes.
    ''' </summary>
    Public Delegate Sub LORRIRIA_ASST2RowChangeEventHandler(ByVal sender As Object, ByVal e As LORRIRIA_ASST2RowChangeEvent)
    Partial Public Class LORRIRIA_ASST2DataTable
        ''' <summary>
        ''' Returns the DataColumn held in columnNUMBER12, with no name lookup. DataRow's indexer
        ''' throws ArgumentException for a column from a different table instance, including a copy,
        ''' so take the column from the same table the row belongs to.
        ''' </summary>
        Public ReadOnly Property NUMBER12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER12
            End Get
        End Property
        ''' <summary>
        ''' DATE1 through DATE12 have consecutive accessors. Unlike ASST_ITM, these suffixes are not
        ''' zero-padded, so sorting by name puts DATE10, DATE11 and DATE12 before DATE2. Code that
        ''' orders these columns must use the number, not the name.
        ''' </summary>
        Public ReadOnly Property DATE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE1
            End Get
        End Property
        ''' <summary>
        ''' The getter returns the field as it stands. If columnDATE2 holds Nothing, the result is
        ''' Nothing rather than an exception, and the failure shows where the column is used.
        ''' </summary>
        Public ReadOnly Property DATE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE2
            End Get
        End Property
        Public ReadOnly Property DATE3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE3
            End Get
        End Property
        Public ReadOnly Property DATE4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE4
            End Get
        End Property
        Public ReadOnly Property DATE5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE5
            End Get
        End Property
        Public ReadOnly Property DATE6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE6
            End Get
        End Property
        Public ReadOnly Property DATE7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE7
            End Get
        End Property
        Public ReadOnly Property DATE8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE8
            End Get
        End Property
        Public ReadOnly Property DATE9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE9
            End Get
        End Property
        Public ReadOnly Property DATE10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE10
            End Get
        End Property
        Public ReadOnly Property DATE11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE11
            End Get
        End Property
        Public ReadOnly Property DATE12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE12
            End Get
        End Property
        ''' <summary>
        ''' COMBO1 through COMBO12 come here; the COMBO numbering resumes at COMBO13 after the
        ''' NUMBER accessors. A loop that builds these names must cover both runs, 1 to 12 and 13 to
        ''' 36.
        ''' </summary>
        Public ReadOnly Property COMBO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO1
            End Get
        End Property
        ''' <summary>
        ''' No setter exists, so the table's column object cannot be replaced from outside. Settings
        ''' on it, such as Caption, DefaultValue or AllowDBNull, can still be changed through the
        ''' returned reference.
        ''' </summary>
        Public ReadOnly Property COMBO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO2
            End Get
        End Property
        Public ReadOnly Property COMBO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO3
            End Get
        End Property
        Public ReadOnly Property COMBO4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO4
            End Get
        End Property
        Public ReadOnly Property COMBO5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO5
            End Get
        End Property
        Public ReadOnly Property COMBO6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO6
            End Get
        End Property
        Public ReadOnly Property COMBO7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO7
            End Get
        End Property
        Public ReadOnly Property COMBO8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO8
            End Get
        End Property
        Public ReadOnly Property COMBO9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO9
            End Get
        End Property
        Public ReadOnly Property COMBO10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO10
            End Get
        End Property
        Public ReadOnly Property COMBO11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO11
            End Get
        End Property
        Public ReadOnly Property COMBO12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO12
            End Get
        End Property
        ''' <summary>
        ''' The TEXT accessors run from TEXT13 to TEXT30, 18 in all. Their numbering starts at 13,
        ''' as NUMBER13 and COMBO13 do further down.
        ''' </summary>
        Public ReadOnly Property TEXT13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT13
            End Get
        End Property
        ''' <summary>
        ''' For a string column, MaxLength on the returned object limits what the indexer stores.
        ''' With MaxLength 20, a 25-character value throws ArgumentException on assignment, while
        ''' the default -1 sets no limit.
        ''' </summary>
        Public ReadOnly Property TEXT14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT14
            End Get
        End Property
        Public ReadOnly Property TEXT15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT15
            End Get
        End Property
        Public ReadOnly Property TEXT16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT16
            End Get
        End Property
        Public ReadOnly Property TEXT17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT17
            End Get
        End Property
        Public ReadOnly Property TEXT18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT18
            End Get
        End Property
        Public ReadOnly Property TEXT19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT19
            End Get
        End Property
        Public ReadOnly Property TEXT20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT20
            End Get
        End Property
        Public ReadOnly Property TEXT21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT21
            End Get
        End Property
        Public ReadOnly Property TEXT22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT22
            End Get
        End Property
        Public ReadOnly Property TEXT23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT23
            End Get
        End Property
        Public ReadOnly Property TEXT24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT24
            End Get
        End Property
        Public ReadOnly Property TEXT25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT25
            End Get
        End Property
        Public ReadOnly Property TEXT26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT26
            End Get
        End Property
        Public ReadOnly Property TEXT27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT27
            End Get
        End Property
        Public ReadOnly Property TEXT28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT28
            End Get
        End Property
        Public ReadOnly Property TEXT29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT29
            End Get
        End Property
        Public ReadOnly Property TEXT30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEXT30
            End Get
        End Property
        ''' <summary>
        ''' NUMBER13 through NUMBER30 follow, 18 accessors. Together with NUMBER12 above, the NUMBER
        ''' names cover 12 to 30 without a gap.
        ''' </summary>
        Public ReadOnly Property NUMBER13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER13
            End Get
        End Property
        ''' <summary>
        ''' Writing a value that cannot be converted to the column's DataType, e.g. text into a
        ''' numeric column, throws ArgumentException from the indexer. Check NUMBER14Column.DataType
        ''' when values come from user input.
        ''' </summary>
        Public ReadOnly Property NUMBER14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER14
            End Get
        End Property
        Public ReadOnly Property NUMBER15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER15
            End Get
        End Property
        Public ReadOnly Property NUMBER16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER16
            End Get
        End Property
        Public ReadOnly Property NUMBER17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER17
            End Get
        End Property
        Public ReadOnly Property NUMBER18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER18
            End Get
        End Property
        Public ReadOnly Property NUMBER19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER19
            End Get
        End Property
        Public ReadOnly Property NUMBER20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER20
            End Get
        End Property
        Public ReadOnly Property NUMBER21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER21
            End Get
        End Property
        Public ReadOnly Property NUMBER22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER22
            End Get
        End Property
        Public ReadOnly Property NUMBER23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER23
            End Get
        End Property
        Public ReadOnly Property NUMBER24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER24
            End Get
        End Property
        Public ReadOnly Property NUMBER25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER25
            End Get
        End Property
        Public ReadOnly Property NUMBER26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER26
            End Get
        End Property
        Public ReadOnly Property NUMBER27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER27
            End Get
        End Property
        Public ReadOnly Property NUMBER28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER28
            End Get
        End Property
        Public ReadOnly Property NUMBER29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER29
            End Get
        End Property
        Public ReadOnly Property NUMBER30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMBER30
            End Get
        End Property
        ''' <summary>
        ''' COMBO13 through COMBO36, 24 accessors, continue the COMBO run begun above. With COMBO1
        ''' to COMBO12 that makes 36 COMBO columns reachable from this table.
        ''' </summary>
        Public ReadOnly Property COMBO13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO13
            End Get
        End Property
        ''' <summary>
        ''' DataTable.Select and DataView.RowFilter take expression strings. Use
        ''' COMBO14Column.ColumnName to build them so the filter text matches the column's real
        ''' name.
        ''' </summary>
        Public ReadOnly Property COMBO14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO14
            End Get
        End Property
        Public ReadOnly Property COMBO15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO15
            End Get
        End Property
        Public ReadOnly Property COMBO16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO16
            End Get
        End Property
        Public ReadOnly Property COMBO17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO17
            End Get
        End Property
        Public ReadOnly Property COMBO18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO18
            End Get
        End Property
        Public ReadOnly Property COMBO19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO19
            End Get
        End Property
        Public ReadOnly Property COMBO20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO20
            End Get
        End Property
        Public ReadOnly Property COMBO21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO21
            End Get
        End Property
        Public ReadOnly Property COMBO22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO22
            End Get
        End Property
        Public ReadOnly Property COMBO23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO23
            End Get
        End Property
        Public ReadOnly Property COMBO24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO24
            End Get
        End Property
        Public ReadOnly Property COMBO25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO25
            End Get
        End Property
        Public ReadOnly Property COMBO26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO26
            End Get
        End Property
        Public ReadOnly Property COMBO27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO27
            End Get
        End Property
        Public ReadOnly Property COMBO28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO28
            End Get
        End Property
        Public ReadOnly Property COMBO29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO29
            End Get
        End Property
        ''' <summary>
        ''' row(COMBO30Column, DataRowVersion.Original) reads the value as of the last
        ''' AcceptChanges. That read throws VersionNotFoundException on a row added since then.
        ''' </summary>
        Public ReadOnly Property COMBO30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO30
            End Get
        End Property
        Public ReadOnly Property COMBO31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO31
            End Get
        End Property
        Public ReadOnly Property COMBO32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO32
            End Get
        End Property
        Public ReadOnly Property COMBO33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO33
            End Get
        End Property
        Public ReadOnly Property COMBO34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO34
            End Get
        End Property
        Public ReadOnly Property COMBO35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO35
            End Get
        End Property
        Public ReadOnly Property COMBO36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBO36
            End Get
        End Property
        ''' <summary>
        ''' This is the column that the row property LASTUPDUSER_CD below reads and writes through.
        ''' Both refer to the same cell, and a change to this column's settings applies to that
        ''' property too.
        ''' </summary>
        Public ReadOnly Property LASTUPDUSER_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPDUSER_CD
            End Get
        End Property
        ''' <summary>
        ''' The indexer returns this column's value as Object. DBNull does not convert to Date, and
        ''' CDate(DBNull.Value) throws InvalidCastException, so test row.IsNull(LASTUPD_DTColumn)
        ''' before converting.
        ''' </summary>
        Public ReadOnly Property LASTUPD_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPD_DT
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Same shape as the event type of the other data set: EventArgs with a row and a
    ''' DataRowAction, both set once in the constructor.
    ''' </summary>
    Public Class LORRIRIA_ASST2RowChangeEvent
        Inherits Global.System.EventArgs
        ''' <summary>
        ''' The ReadOnly modifier covers both declarators, so Row and Action are public fields that
        ''' only the constructor can assign.
        ''' </summary>
        Public ReadOnly Row As LORRIRIA_ASST2Row, Action As Global.System.Data.DataRowAction
        ''' <summary>
        ''' The parameters row and action differ from the fields only by case, which VB ignores. The
        ''' Me. qualifier on the left is therefore what sends each value to the field.
        ''' </summary>
        Public Sub New(ByVal row As LORRIRIA_ASST2Row, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row : Me.Action = action
        End Sub
    End Class
    Partial Public Class LORRIRIA_ASST2Row
        Public Property LASTUPDUSER_CD() As String
            Get
                ' Reads through the table's LASTUPDUSER_CDColumn accessor, so the cell is found by
                ' column object, not by name. If the cell holds DBNull, CType to String throws
                ' InvalidCastException instead of returning Nothing, so call IsNull on that column
                ' first.
                Return CType(Me(Me.tableLORRIRIA_ASST2.LASTUPDUSER_CDColumn), String)
            End Get
            Set(ByVal value As String)
                ' The DataRow indexer converts the value to the column's DataType and applies
                ' AllowDBNull and MaxLength. It also raises the table's ColumnChanging and
                ' ColumnChanged events. Inside BeginEdit the value stays Proposed until EndEdit.
                Me(Me.tableLORRIRIA_ASST2.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
    End Class
End Class

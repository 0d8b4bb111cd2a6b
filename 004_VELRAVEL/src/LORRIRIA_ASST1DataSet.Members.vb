' Generated members the designer pieces of LORRIRIA_ASST1DataSet lack (delegate, RowChangeEvent, column accessors).
Partial Public Class LORRIRIA_ASST1DataSet
    ''' <summary>
    ''' Handlers of this type get the sender and a LORRIRIA_ASST1RowChangeEvent that carries both
    ''' the affected row and its DataRowAction. One handler can therefore tell an add from a change
    ''' or a delete by reading Action.
    ''' </summary>
    Public Delegate Sub LORRIRIA_ASST1RowChangeEventHandler(ByVal sender As Object, ByVal e As LORRIRIA_ASST1RowChangeEvent)
    Partial Public Class LORRIRIA_ASST1DataTable
        ''' <summary>
        ''' Returns the DataColumn held in columnASST_ITM017 without any lookup by name, so
        ''' row(tbl.ASST_ITM017Column) skips the string search that row("ASST_ITM017") makes in
        ''' Columns. The object belongs to this table instance. The DataRow indexer throws
        ''' ArgumentException when it is given a column of another table, even one from
        ''' DataSet.Copy, so take the accessor from the row's own table.
        ''' </summary>
        Public ReadOnly Property ASST_ITM017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM017
            End Get
        End Property
        ''' <summary>
        ''' There is no setter, so callers cannot swap the object kept in columnASST_ITM018. They
        ''' can still change settings on the returned column, such as Caption or DefaultValue,
        ''' because they hold the very instance the table uses.
        ''' </summary>
        Public ReadOnly Property ASST_ITM018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM018
            End Get
        End Property
        ''' <summary>
        ''' Each call returns the field as it stands at that moment. If columnASST_ITM019 holds
        ''' Nothing, this getter returns Nothing rather than throwing, and the error surfaces later,
        ''' where the column is used.
        ''' </summary>
        Public ReadOnly Property ASST_ITM019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM019
            End Get
        End Property
        Public ReadOnly Property ASST_ITM020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM020
            End Get
        End Property
        Public ReadOnly Property ASST_ITM021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM021
            End Get
        End Property
        Public ReadOnly Property ASST_ITM022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM022
            End Get
        End Property
        Public ReadOnly Property ASST_ITM023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM023
            End Get
        End Property
        Public ReadOnly Property ASST_ITM024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM024
            End Get
        End Property
        ''' <summary>
        ''' Setting DefaultValue on the returned column affects rows created afterwards by NewRow.
        ''' Rows that already exist keep their stored ASST_ITM025 value.
        ''' </summary>
        Public ReadOnly Property ASST_ITM025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM025
            End Get
        End Property
        Public ReadOnly Property ASST_ITM026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM026
            End Get
        End Property
        Public ReadOnly Property ASST_ITM027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM027
            End Get
        End Property
        Public ReadOnly Property ASST_ITM028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM028
            End Get
        End Property
        Public ReadOnly Property ASST_ITM029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM029
            End Get
        End Property
        ''' <summary>
        ''' The getter hands back the same instance while the field is unchanged. A loop over many
        ''' rows can read it once into a local, e.g. Dim c = tbl.ASST_ITM030Column, and then index
        ''' each row with c.
        ''' </summary>
        Public ReadOnly Property ASST_ITM030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM030
            End Get
        End Property
        Public ReadOnly Property ASST_ITM031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM031
            End Get
        End Property
        Public ReadOnly Property ASST_ITM032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM032
            End Get
        End Property
        Public ReadOnly Property ASST_ITM033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM033
            End Get
        End Property
        Public ReadOnly Property ASST_ITM034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM034
            End Get
        End Property
        ''' <summary>
        ''' DataRow.SetColumnError(column, text) and GetColumnError(column) accept this object
        ''' directly. Validation code can attach a message to the ASST_ITM035 cell of one row
        ''' without spelling out the column name.
        ''' </summary>
        Public ReadOnly Property ASST_ITM035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM035
            End Get
        End Property
        Public ReadOnly Property ASST_ITM036Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM036
            End Get
        End Property
        Public ReadOnly Property ASST_ITM037Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM037
            End Get
        End Property
        Public ReadOnly Property ASST_ITM038Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM038
            End Get
        End Property
        Public ReadOnly Property ASST_ITM039Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM039
            End Get
        End Property
        ''' <summary>
        ''' row(ASST_ITM040Column, DataRowVersion.Original) and row.IsNull(ASST_ITM040Column) read
        ''' the stored value without converting it. A caller can test for DBNull, or compare the
        ''' original and current values, before writing.
        ''' </summary>
        Public ReadOnly Property ASST_ITM040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM040
            End Get
        End Property
        Public ReadOnly Property ASST_ITM041Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM041
            End Get
        End Property
        Public ReadOnly Property ASST_ITM042Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM042
            End Get
        End Property
        Public ReadOnly Property ASST_ITM043Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM043
            End Get
        End Property
        Public ReadOnly Property ASST_ITM044Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM044
            End Get
        End Property
        ''' <summary>
        ''' Writing DBNull.Value through row(ASST_ITM045Column) is accepted only while the column's
        ''' AllowDBNull is True. Otherwise the assignment throws NoNullAllowedException.
        ''' </summary>
        Public ReadOnly Property ASST_ITM045Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM045
            End Get
        End Property
        Public ReadOnly Property ASST_ITM046Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM046
            End Get
        End Property
        Public ReadOnly Property ASST_ITM047Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM047
            End Get
        End Property
        Public ReadOnly Property ASST_ITM048Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM048
            End Get
        End Property
        Public ReadOnly Property ASST_ITM049Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM049
            End Get
        End Property
        ''' <summary>
        ''' The returned column's Ordinal is its index in Columns, so
        ''' row.ItemArray(ASST_ITM050Column.Ordinal) is the same cell as row(ASST_ITM050Column).
        ''' This helps when values are copied by position between rows of this table.
        ''' </summary>
        Public ReadOnly Property ASST_ITM050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM050
            End Get
        End Property
        Public ReadOnly Property ASST_ITM051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM051
            End Get
        End Property
        Public ReadOnly Property ASST_ITM052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM052
            End Get
        End Property
        Public ReadOnly Property ASST_ITM053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM053
            End Get
        End Property
        Public ReadOnly Property ASST_ITM054Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM054
            End Get
        End Property
        ''' <summary>
        ''' Setting Unique to True on the returned column adds a UniqueConstraint to the table. From
        ''' then on, storing a value that another row already has in ASST_ITM055 throws
        ''' ConstraintException.
        ''' </summary>
        Public ReadOnly Property ASST_ITM055Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM055
            End Get
        End Property
        Public ReadOnly Property ASST_ITM056Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM056
            End Get
        End Property
        Public ReadOnly Property ASST_ITM057Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM057
            End Get
        End Property
        Public ReadOnly Property ASST_ITM058Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM058
            End Get
        End Property
        Public ReadOnly Property ASST_ITM059Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM059
            End Get
        End Property
        ''' <summary>
        ''' DataTable.Select, DataTable.Compute and DataView.RowFilter take expression strings, not
        ''' DataColumn objects. Build their text from ASST_ITM060Column.ColumnName so the filter
        ''' follows the column's actual name.
        ''' </summary>
        Public ReadOnly Property ASST_ITM060Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM060
            End Get
        End Property
        Public ReadOnly Property ASST_ITM061Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM061
            End Get
        End Property
        Public ReadOnly Property ASST_ITM062Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM062
            End Get
        End Property
        Public ReadOnly Property ASST_ITM063Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM063
            End Get
        End Property
        Public ReadOnly Property ASST_ITM064Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM064
            End Get
        End Property
        ''' <summary>
        ''' Caption on the returned column is what data-bound grids show as the header. Changing it
        ''' there leaves ColumnName, and therefore the indexer and any filters, untouched.
        ''' </summary>
        Public ReadOnly Property ASST_ITM065Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM065
            End Get
        End Property
        Public ReadOnly Property ASST_ITM066Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM066
            End Get
        End Property
        Public ReadOnly Property ASST_ITM067Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM067
            End Get
        End Property
        Public ReadOnly Property ASST_ITM068Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM068
            End Get
        End Property
        Public ReadOnly Property ASST_ITM069Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM069
            End Get
        End Property
        ''' <summary>
        ''' Columns.IndexOf(ASST_ITM070Column) gives its position in this table. It returns -1 when
        ''' the object is not in Columns, for example when the field holds a column of another
        ''' table.
        ''' </summary>
        Public ReadOnly Property ASST_ITM070Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM070
            End Get
        End Property
        Public ReadOnly Property ASST_ITM071Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM071
            End Get
        End Property
        Public ReadOnly Property ASST_ITM072Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM072
            End Get
        End Property
        Public ReadOnly Property ASST_ITM073Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM073
            End Get
        End Property
        Public ReadOnly Property ASST_ITM074Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM074
            End Get
        End Property
        Public ReadOnly Property ASST_ITM075Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM075
            End Get
        End Property
        Public ReadOnly Property ASST_ITM076Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM076
            End Get
        End Property
        Public ReadOnly Property ASST_ITM077Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM077
            End Get
        End Property
        Public ReadOnly Property ASST_ITM078Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM078
            End Get
        End Property
        Public ReadOnly Property ASST_ITM079Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM079
            End Get
        End Property
        ''' <summary>
        ''' The column's DataType decides what the row indexer accepts. A value of another type is
        ''' converted when it can be; otherwise the assignment throws ArgumentException. Callers
        ''' should pass values of ASST_ITM080Column.DataType.
        ''' </summary>
        Public ReadOnly Property ASST_ITM080Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM080
            End Get
        End Property
        Public ReadOnly Property ASST_ITM081Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM081
            End Get
        End Property
        Public ReadOnly Property ASST_ITM082Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM082
            End Get
        End Property
        Public ReadOnly Property ASST_ITM083Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM083
            End Get
        End Property
        Public ReadOnly Property ASST_ITM084Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM084
            End Get
        End Property
        ''' <summary>
        ''' During row.BeginEdit, an assignment through this column is kept as the Proposed version.
        ''' It becomes Current only at EndEdit, and CancelEdit drops it.
        ''' </summary>
        Public ReadOnly Property ASST_ITM085Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM085
            End Get
        End Property
        Public ReadOnly Property ASST_ITM086Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM086
            End Get
        End Property
        Public ReadOnly Property ASST_ITM087Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM087
            End Get
        End Property
        Public ReadOnly Property ASST_ITM088Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM088
            End Get
        End Property
        Public ReadOnly Property ASST_ITM089Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM089
            End Get
        End Property
        ''' <summary>
        ''' MaxLength lives on the returned object; -1 means no limit. With a MaxLength of 10,
        ''' storing a string of 12 characters through this column throws ArgumentException. Compare
        ''' Length with ASST_ITM090Column.MaxLength before assigning.
        ''' </summary>
        Public ReadOnly Property ASST_ITM090Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM090
            End Get
        End Property
        Public ReadOnly Property ASST_ITM091Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM091
            End Get
        End Property
        Public ReadOnly Property ASST_ITM092Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM092
            End Get
        End Property
        Public ReadOnly Property ASST_ITM093Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM093
            End Get
        End Property
        Public ReadOnly Property ASST_ITM094Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM094
            End Get
        End Property
        ''' <summary>
        ''' DataView sorting also uses a string, e.g. view.Sort = ASST_ITM095Column.ColumnName &amp;
        ''' " DESC". Taking the name from the accessor keeps that string in step with the column.
        ''' </summary>
        Public ReadOnly Property ASST_ITM095Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM095
            End Get
        End Property
        Public ReadOnly Property ASST_ITM096Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM096
            End Get
        End Property
        Public ReadOnly Property ASST_ITM097Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM097
            End Get
        End Property
        Public ReadOnly Property ASST_ITM098Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM098
            End Get
        End Property
        Public ReadOnly Property ASST_ITM099Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM099
            End Get
        End Property
        ''' <summary>
        ''' Every suffix keeps three digits, so ASST_ITM099 is followed by ASST_ITM100 with no
        ''' change in width. Ordering these columns or accessors by name gives the same order as
        ''' their numbers.
        ''' </summary>
        Public ReadOnly Property ASST_ITM100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM100
            End Get
        End Property
        Public ReadOnly Property ASST_ITM101Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM101
            End Get
        End Property
        Public ReadOnly Property ASST_ITM102Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM102
            End Get
        End Property
        Public ReadOnly Property ASST_ITM103Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM103
            End Get
        End Property
        Public ReadOnly Property ASST_ITM104Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM104
            End Get
        End Property
        ''' <summary>
        ''' row.HasVersion(DataRowVersion.Original) is False for a row added since the last
        ''' AcceptChanges. Reading row(ASST_ITM105Column, DataRowVersion.Original) on such a row
        ''' throws VersionNotFoundException.
        ''' </summary>
        Public ReadOnly Property ASST_ITM105Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM105
            End Get
        End Property
        Public ReadOnly Property ASST_ITM106Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM106
            End Get
        End Property
        Public ReadOnly Property ASST_ITM107Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM107
            End Get
        End Property
        Public ReadOnly Property ASST_ITM108Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM108
            End Get
        End Property
        Public ReadOnly Property ASST_ITM109Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM109
            End Get
        End Property
        ''' <summary>
        ''' Whether this column can be written depends on the returned object. When its ReadOnly is
        ''' True, an assignment through a row that already belongs to the table throws
        ''' ReadOnlyException.
        ''' </summary>
        Public ReadOnly Property ASST_ITM110Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM110
            End Get
        End Property
        Public ReadOnly Property ASST_ITM111Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM111
            End Get
        End Property
        Public ReadOnly Property ASST_ITM112Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM112
            End Get
        End Property
        Public ReadOnly Property ASST_ITM113Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM113
            End Get
        End Property
        Public ReadOnly Property ASST_ITM114Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM114
            End Get
        End Property
        ''' <summary>
        ''' Setting Expression on the returned column turns ASST_ITM115 into a computed column. Its
        ''' value is then derived from other columns, and it can no longer be written through a row.
        ''' </summary>
        Public ReadOnly Property ASST_ITM115Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM115
            End Get
        End Property
        Public ReadOnly Property ASST_ITM116Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM116
            End Get
        End Property
        Public ReadOnly Property ASST_ITM117Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM117
            End Get
        End Property
        Public ReadOnly Property ASST_ITM118Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM118
            End Get
        End Property
        Public ReadOnly Property ASST_ITM119Column() As Global.System.Data.DataColumn
            Get
                ' Any further accessor follows this same shape: a read-only property that returns
                ' its columnASST_ITMnnn field, with no name lookup and no side effect.
                Return Me.columnASST_ITM119
            End Get
        End Property
    End Class
    ''' <summary>
    ''' The two fields cannot be rebound after construction. Row still points to a live DataRow,
    ''' though, so a handler that edits Row changes the table itself, and every later handler sees
    ''' that edit.
    ''' </summary>
    Public Class LORRIRIA_ASST1RowChangeEvent
        Inherits Global.System.EventArgs
        ''' <summary>
        ''' In VB a modifier placed before a list of declarators applies to each of them, so both
        ''' Row and Action are Public ReadOnly fields, assignable only in the constructor.
        ''' </summary>
        Public ReadOnly Row As LORRIRIA_ASST1Row, Action As Global.System.Data.DataRowAction
        ''' <summary>
        ''' VB is case-insensitive, so inside this constructor the parameters row and action hide
        ''' the fields Row and Action. The Me. on the left of each assignment is what makes it
        ''' target the field rather than the parameter.
        ''' </summary>
        Public Sub New(ByVal row As LORRIRIA_ASST1Row, ByVal action As Global.System.Data.DataRowAction)
            ' Both values are stored as given, with no check. A Nothing row or any DataRowAction
            ' value, such as Add or Delete, reaches the handlers unchanged.
            Me.Row = row : Me.Action = action
        End Sub
    End Class
End Class

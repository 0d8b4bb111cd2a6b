' Generated members the designer pieces of LORRIRIA_DPCDataSet lack (delegate, RowChangeEvent, column accessors).
Partial Public Class LORRIRIA_DPCDataSet
    ''' <summary>
    ''' This delegate has the same shape as the CH delegate but is typed to
    ''' LORRIRIA_DPCRowChangeEvent, so a handler written for one dataset's args does not match the
    ''' other. A single Sub taking (Object, EventArgs) can still be bound to both through VB's
    ''' relaxed delegate conversion, at the cost of casting e to reach Row and Action.
    ''' </summary>
    Public Delegate Sub LORRIRIA_DPCRowChangeEventHandler(ByVal sender As Object, ByVal e As LORRIRIA_DPCRowChangeEvent)
    Partial Public Class LORRIRIA_DPCDataTable
        ''' <summary>
        ''' The numbered accessors run from DPC_022 through DPC_100, 79 in all with no gaps. The
        ''' numbers exist only in the names. A loop must build "DPC_" &amp; n.ToString("000") and
        ''' look that up through Columns: n = 22 gives "DPC_022", while formatting 22 without "000"
        ''' still works but 5 would give "DPC_5", which matches none of these names.
        ''' </summary>
        Public ReadOnly Property DPC_022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_022
            End Get
        End Property
        Public ReadOnly Property DPC_023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_023
            End Get
        End Property
        Public ReadOnly Property DPC_024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_024
            End Get
        End Property
        Public ReadOnly Property DPC_025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_025
            End Get
        End Property
        ''' <summary>
        ''' As in the CH table, each getter returns the DataColumn itself rather than a value. Read
        ''' a cell with row(table.DPC_026Column), and guard it with row.IsNull(table.DPC_026Column)
        ''' when the column allows DBNull.
        ''' </summary>
        Public ReadOnly Property DPC_026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_026
            End Get
        End Property
        Public ReadOnly Property DPC_027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_027
            End Get
        End Property
        Public ReadOnly Property DPC_028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_028
            End Get
        End Property
        Public ReadOnly Property DPC_029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_029
            End Get
        End Property
        Public ReadOnly Property DPC_030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_030
            End Get
        End Property
        Public ReadOnly Property DPC_031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_031
            End Get
        End Property
        ''' <summary>
        ''' A column's Ordinal follows the order in which it was added to the table, not the order
        ''' of these accessors or their numeric suffix. Read table.DPC_032Column.Ordinal instead of
        ''' deriving a position such as 32 - 22 = 10.
        ''' </summary>
        Public ReadOnly Property DPC_032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_032
            End Get
        End Property
        Public ReadOnly Property DPC_033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_033
            End Get
        End Property
        Public ReadOnly Property DPC_034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_034
            End Get
        End Property
        Public ReadOnly Property DPC_035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_035
            End Get
        End Property
        Public ReadOnly Property DPC_036Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_036
            End Get
        End Property
        Public ReadOnly Property DPC_037Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_037
            End Get
        End Property
        Public ReadOnly Property DPC_038Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_038
            End Get
        End Property
        Public ReadOnly Property DPC_039Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_039
            End Get
        End Property
        ''' <summary>
        ''' Renaming an accessor breaks callers at compile time, but changing ColumnName through the
        ''' returned object does not. After such a change, Columns("DPC_040") returns Nothing and
        ''' Select filters naming the old column fail.
        ''' </summary>
        Public ReadOnly Property DPC_040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_040
            End Get
        End Property
        Public ReadOnly Property DPC_041Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_041
            End Get
        End Property
        Public ReadOnly Property DPC_042Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_042
            End Get
        End Property
        Public ReadOnly Property DPC_043Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_043
            End Get
        End Property
        Public ReadOnly Property DPC_044Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_044
            End Get
        End Property
        Public ReadOnly Property DPC_045Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_045
            End Get
        End Property
        Public ReadOnly Property DPC_046Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_046
            End Get
        End Property
        Public ReadOnly Property DPC_047Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_047
            End Get
        End Property
        Public ReadOnly Property DPC_048Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_048
            End Get
        End Property
        Public ReadOnly Property DPC_049Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_049
            End Get
        End Property
        ''' <summary>
        ''' DataTable.Select and Compute take column names as text. Building the filter from the
        ''' column keeps it tied to this object, for example
        ''' table.Select(table.DPC_050Column.ColumnName &amp; " IS NULL").
        ''' </summary>
        Public ReadOnly Property DPC_050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_050
            End Get
        End Property
        Public ReadOnly Property DPC_051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_051
            End Get
        End Property
        Public ReadOnly Property DPC_052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_052
            End Get
        End Property
        Public ReadOnly Property DPC_053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_053
            End Get
        End Property
        Public ReadOnly Property DPC_054Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_054
            End Get
        End Property
        Public ReadOnly Property DPC_055Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_055
            End Get
        End Property
        Public ReadOnly Property DPC_056Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_056
            End Get
        End Property
        Public ReadOnly Property DPC_057Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_057
            End Get
        End Property
        Public ReadOnly Property DPC_058Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_058
            End Get
        End Property
        Public ReadOnly Property DPC_059Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_059
            End Get
        End Property
        ''' <summary>
        ''' The getter returns the same field on every call, so table.DPC_060Column Is
        ''' table.DPC_060Column is True as long as the field is not reassigned. Callers can
        ''' therefore cache the reference.
        ''' </summary>
        Public ReadOnly Property DPC_060Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_060
            End Get
        End Property
        Public ReadOnly Property DPC_061Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_061
            End Get
        End Property
        Public ReadOnly Property DPC_062Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_062
            End Get
        End Property
        Public ReadOnly Property DPC_063Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_063
            End Get
        End Property
        Public ReadOnly Property DPC_064Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_064
            End Get
        End Property
        Public ReadOnly Property DPC_065Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_065
            End Get
        End Property
        Public ReadOnly Property DPC_066Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_066
            End Get
        End Property
        Public ReadOnly Property DPC_067Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_067
            End Get
        End Property
        Public ReadOnly Property DPC_068Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_068
            End Get
        End Property
        Public ReadOnly Property DPC_069Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_069
            End Get
        End Property
        ''' <summary>
        ''' The column's DataType decides what row(table.DPC_066Column) accepts. Assigning a value
        ''' that cannot be converted to that type throws ArgumentException.
        ''' </summary>
        Public ReadOnly Property DPC_070Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_070
            End Get
        End Property
        Public ReadOnly Property DPC_071Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_071
            End Get
        End Property
        Public ReadOnly Property DPC_072Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_072
            End Get
        End Property
        Public ReadOnly Property DPC_073Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_073
            End Get
        End Property
        Public ReadOnly Property DPC_074Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_074
            End Get
        End Property
        Public ReadOnly Property DPC_075Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_075
            End Get
        End Property
        Public ReadOnly Property DPC_076Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_076
            End Get
        End Property
        Public ReadOnly Property DPC_077Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_077
            End Get
        End Property
        Public ReadOnly Property DPC_078Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_078
            End Get
        End Property
        Public ReadOnly Property DPC_079Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_079
            End Get
        End Property
        ''' <summary>
        ''' Setting DataType on a returned column throws once the table holds data for it, so type
        ''' changes have to happen before rows are loaded.
        ''' </summary>
        Public ReadOnly Property DPC_080Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_080
            End Get
        End Property
        Public ReadOnly Property DPC_081Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_081
            End Get
        End Property
        Public ReadOnly Property DPC_082Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_082
            End Get
        End Property
        Public ReadOnly Property DPC_083Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_083
            End Get
        End Property
        Public ReadOnly Property DPC_084Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_084
            End Get
        End Property
        Public ReadOnly Property DPC_085Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_085
            End Get
        End Property
        Public ReadOnly Property DPC_086Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_086
            End Get
        End Property
        Public ReadOnly Property DPC_087Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_087
            End Get
        End Property
        Public ReadOnly Property DPC_088Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_088
            End Get
        End Property
        Public ReadOnly Property DPC_089Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_089
            End Get
        End Property
        ''' <summary>
        ''' Reading row(table.DPC_090Column, DataRowVersion.Original) on a newly added row throws
        ''' VersionNotFoundException, because such a row has only a current version until
        ''' AcceptChanges is called.
        ''' </summary>
        Public ReadOnly Property DPC_090Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_090
            End Get
        End Property
        Public ReadOnly Property DPC_091Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_091
            End Get
        End Property
        Public ReadOnly Property DPC_092Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_092
            End Get
        End Property
        Public ReadOnly Property DPC_093Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_093
            End Get
        End Property
        Public ReadOnly Property DPC_094Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_094
            End Get
        End Property
        Public ReadOnly Property DPC_095Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_095
            End Get
        End Property
        Public ReadOnly Property DPC_096Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_096
            End Get
        End Property
        Public ReadOnly Property DPC_097Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_097
            End Get
        End Property
        Public ReadOnly Property DPC_098Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_098
            End Get
        End Property
        Public ReadOnly Property DPC_099Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_099
            End Get
        End Property
        ''' <summary>
        ''' DPC_100 ends the numbered run. A loop that stops at n = 100 touches none of the three
        ''' accessors that follow.
        ''' </summary>
        Public ReadOnly Property DPC_100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_100
            End Get
        End Property
        ''' <summary>
        ''' DATA_CAPTURE_DT, LASTUPDUSER_CD and LASTUPD_DT share their names with columns of
        ''' LORRIRIA_CHDataTable but are separate objects. Using one of these to index a LORRIRIA_CH
        ''' row throws ArgumentException.
        ''' </summary>
        Public ReadOnly Property DATA_CAPTURE_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATA_CAPTURE_DT
            End Get
        End Property
        Public ReadOnly Property LASTUPDUSER_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPDUSER_CD
            End Get
        End Property
        ''' <summary>
        ''' Like the others, this getter hands back whatever columnLASTUPD_DT currently holds and
        ''' performs no lookup or creation of its own.
        ''' </summary>
        Public ReadOnly Property LASTUPD_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPD_DT
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Carries one LORRIRIA_DPCRow and the DataRowAction applied to it, both fixed at construction.
    ''' It is shaped like the CH args class but is a distinct type, so neither can be passed where
    ''' the other is expected.
    ''' </summary>
    Public Class LORRIRIA_DPCRowChangeEvent
        Inherits Global.System.EventArgs
        ''' <summary>
        ''' Both fields are Public ReadOnly from one declaration, so handlers can read them but only
        ''' the constructor can set them.
        ''' </summary>
        Public ReadOnly Row As LORRIRIA_DPCRow, Action As Global.System.Data.DataRowAction
        ''' <summary>
        ''' No validation happens here: a Nothing row or any DataRowAction value, including flag
        ''' combinations, is stored exactly as passed.
        ''' </summary>
        Public Sub New(ByVal row As LORRIRIA_DPCRow, ByVal action As Global.System.Data.DataRowAction)
            ' Because VB ignores case, the Me. qualifier is what separates the fields from the
            ' parameters row and action. Without it, both assignments would target the parameters
            ' and the fields would stay Nothing and 0.
            Me.Row = row : Me.Action = action
        End Sub
    End Class
End Class

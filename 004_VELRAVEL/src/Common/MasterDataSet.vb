Namespace Common
''' <summary>
''' Base of the small typed master DataSets the repo lacks (MasterDataSets.vb): one DataTable named after the V4
''' table, its columns (length &gt; 0: String of that MaxLength, 0: Integer), then LASTUPDUSER_CD and LASTUPD_DT;
''' the first column is the key.
''' </summary>
Public Class MasterDataSet
    Inherits DataSet
    Protected Sub New(ByVal table As DataTable)
        Me.DataSetName = table.TableName & "DataSet"
        Me.Tables.Add(table)
    End Sub
End Class

Public Class MasterTable(Of R As DataRow)
    Inherits DataTable
    Protected Sub New(ByVal name As String, ByVal ParamArray cols() As Object)
        MyBase.New(name)
        For i As Integer = 0 To cols.Length - 1 Step 2
            Dim c As DataColumn = Columns.Add(cols(i), If(cols(i + 1) > 0, GetType(String), GetType(Integer)))
            If cols(i + 1) > 0 Then c.MaxLength = cols(i + 1)
        Next
        Columns.Add("LASTUPDUSER_CD", GetType(String)).MaxLength = 8
        Columns.Add("LASTUPD_DT", GetType(Date))
        For Each c As DataColumn In {Columns(0), Columns("LASTUPDUSER_CD"), Columns("LASTUPD_DT")}
            c.AllowDBNull = False
        Next
        PrimaryKey = {Columns(0)}
    End Sub
    Protected Overrides Function GetRowType() As Type
        Return GetType(R)
    End Function
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return Activator.CreateInstance(GetType(R), builder)
    End Function
End Class

Public Class MasterRow
    Inherits DataRow
    Public Sub New(ByVal builder As DataRowBuilder)
        MyBase.New(builder)
    End Sub
    Public Property LASTUPDUSER_CD() As String
        Get
            Return Me("LASTUPDUSER_CD")
        End Get
        Set(ByVal value As String)
            Me("LASTUPDUSER_CD") = value
        End Set
    End Property
    Public Property LASTUPD_DT() As Date
        Get
            Return Me("LASTUPD_DT")
        End Get
        Set(ByVal value As Date)
            Me("LASTUPD_DT") = value
        End Set
    End Property
End Class
End Namespace

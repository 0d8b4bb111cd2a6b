Imports System.Data.SqlClient

Namespace Common
''' <summary>
''' The designer part of the TableAdapters that the repo lacks: a SqlDataAdapter over the typed DataTable T with
''' the INSERT of all its columns and, where T has a primary key, the UPDATE by that key of the columns named (default: all the others).
''' An adapter whose own piece keeps InitAdapter overrides it.
''' </summary>
Public Class TableAdapterBase(Of T As {DataTable, New})
    Inherits System.ComponentModel.Component

    Protected _adapter As SqlDataAdapter
    Private _connection As SqlConnection
    Private ReadOnly updateColumns As String()

    Public Sub New()
        Me.New(New String() {})
    End Sub
    Protected Sub New(ByVal updateColumns As String())
        Me.updateColumns = updateColumns
    End Sub

    Friend Property Connection() As SqlConnection
        Get
            If _connection Is Nothing Then _connection = New SqlConnection(My.MySettings.Default.BT4DBConnectionString)
            Return _connection
        End Get
        Set(ByVal value As SqlConnection)
            _connection = value
        End Set
    End Property

    Protected Friend ReadOnly Property Adapter() As SqlDataAdapter
        Get
            If _adapter Is Nothing Then InitAdapter()
            Return _adapter
        End Get
    End Property

    Public Function GetAdapter() As SqlDataAdapter
        Return Adapter
    End Function

    Protected Overridable Sub InitAdapter()
        Dim t As New T
        Dim cols As DataColumn() = t.Columns.Cast(Of DataColumn).ToArray
        Dim keys As DataColumn() = t.PrimaryKey
        Dim eq = Function(c As DataColumn) "[" & c.ColumnName & "] = @" & c.ColumnName
        _adapter = New SqlDataAdapter
        _adapter.TableMappings.Add("Table", t.TableName)
        _adapter.InsertCommand = newCommand("INSERT INTO [dbo].[" & t.TableName & "] (" & String.Join(", ", cols.Select(Function(c) "[" & c.ColumnName & "]")) & _
                                            ") VALUES (" & String.Join(", ", cols.Select(Function(c) "@" & c.ColumnName)) & ")", cols)
        If keys.Length > 0 Then
            Dim sets As DataColumn() = cols.Where(Function(c) If(updateColumns.Length = 0, Not keys.Contains(c), updateColumns.Contains(c.ColumnName))).ToArray
            _adapter.UpdateCommand = newCommand("UPDATE [dbo].[" & t.TableName & "] SET " & String.Join(", ", sets.Select(eq)) & _
                                                " WHERE " & String.Join(" AND ", keys.Select(eq)), sets.Concat(keys).ToArray)
        End If
    End Sub

    Private Function newCommand(ByVal sql As String, ByVal cols As DataColumn()) As SqlCommand
        Dim cmd As New SqlCommand(sql, Connection)
        For Each c In cols
            ' The SqlDbType is the one SqlClient gives a value of the column's type.
            Dim sample As Object = If(c.DataType Is GetType(String), CObj(""), Activator.CreateInstance(c.DataType))
            cmd.Parameters.Add("@" & c.ColumnName, New SqlParameter("@", sample).SqlDbType, Math.Max(c.MaxLength, 0), c.ColumnName)
        Next
        Return cmd
    End Function
End Class
End Namespace

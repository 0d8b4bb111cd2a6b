' Stores clsColumn objects in an ArrayList and adds a typed default indexer, so callers can write
' cols(i).ColumnName without casting. Add, Remove, Sort and the other ArrayList members are
' inherited unchanged.
Option Strict On
Option Explicit On

Imports System
Imports System.Data.SqlClient
Imports System.ComponentModel


Public Class clsColumnCollection
    Inherits System.Collections.ArrayList
    Implements IDisposable

    Protected disposed As Boolean
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' インスタンス破棄
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        'アンマネージ リソースが破棄されたことを GC に通知します。
        GC.SuppressFinalize(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        Me.disposed = False
    End Sub

    '-- Property Get --
    <Description("カラム項目を取得、設定する。")> _
    <Category("カスタムプロパティ")> _
    Default Public Shadows Property Item(ByVal Index As Integer) As clsColumn
        Get
            ' CType throws InvalidCastException if the element is not a clsColumn, which the
            ' inherited Add permits; a Nothing element returns Nothing.
            Return CType(MyBase.Item(Index), clsColumn)
        End Get
        Set(ByVal pColumn As clsColumn)
            MyBase.Item(Index) = pColumn
        End Set
    End Property

End Class

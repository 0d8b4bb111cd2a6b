' Holds the settings for one column: its table column name and database type, key, search,
' required and update flags, list sort position and direction, grid caption, alignment,
' visibility, lengths and tooltip, plus a reference to a screen control. Each setting is a plain
' field behind a get/set property with no validation or side effects, so callers read back exactly
' what they stored. The System.ComponentModel attributes group the properties into categories and
' give defaults and descriptions for a PropertyGrid or designer. Dispose only records that the
' instance was disposed and releases or clears no field.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Implements IDisposable so a column can sit in a Using block or be disposed with its owner;
''' disposal leaves every property, including Control, as it was.
''' </summary>
Public Class clsColumn
    Implements IDisposable

    ''' <summary>
    ''' Becomes True after the first Dispose call and stays True; no property reads it, so a
    ''' disposed column can still be read and written.
    ''' </summary>
    Protected disposed As Boolean = False
    ''' <summary>
    ''' Called with True from the public Dispose; a second call only sets the flag again, so
    ''' repeated disposal raises no error.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' インスタンス破棄
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Runs the disposal first, then tells the GC not to finalize this object, which has an
        ' effect only if a derived class adds a finalizer.
        Me.Dispose(True)
        'アンマネージ リソースが破棄されたことを GC に通知します。
        GC.SuppressFinalize(Me)
    End Sub

    '-- Property Const --
    Public Enum ENUM_SORT_ORDER
        ''' <summary>
        ''' None is 0, so a field or array element left at its default value already means no sort
        ''' order.
        ''' </summary>
        None = 0   '未設定
        Asc = 1    '昇順
        Desc = 2   '降順
    End Enum

    Private _ColumnName As String = String.Empty
    ''' <summary>
    ''' Starts as dbNVarChar, the same value the DefaultValue attribute on DbType names, so a new
    ''' column shows this property as unchanged in a PropertyGrid.
    ''' </summary>
    Private _DbType As TELREMEX.clsDB.Enum_dbType = TELREMEX.clsDB.Enum_dbType.dbNVarChar
    Private _PrimaryKey As Boolean = False
    Private _SearchItem As Boolean = False
    Private _SearchLike As Boolean = False
    ''' <summary>
    ''' Has no initializer, so it starts False, matching the DefaultValue(False) on Required.
    ''' </summary>
    Private _Required As Boolean
    ''' <summary>
    ''' The only flag that starts True, matching DefaultValue(True) on UpdateItem.
    ''' </summary>
    Private _UpdateItem As Boolean = True
    Private _SortItemNo As Integer = 0
    Private _SortOrder As ENUM_SORT_ORDER = ENUM_SORT_ORDER.None
    Private _Caption As String = String.Empty
    Private _TextAlign As ContentAlignment = ContentAlignment.MiddleLeft
    Private _Visible As Boolean = True
    Private _ByteLength As Integer = 0
    Private _HeaderByteLength As Integer = 0
    Private _ToolTipText As String = String.Empty
    ''' <summary>
    ''' Holds only a reference to a control; Dispose neither disposes nor clears it.
    ''' </summary>
    Private _Control As Control = Nothing

    '-- Property Set --
    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(GetType(String), Nothing)> _
    <Description("テーブルの列名を取得、設定します。")> _
    Public Property ColumnName() As String
        Get
            Return Me._ColumnName
        End Get
        Set(ByVal value As String)
            ' Stores the value as given, so Nothing, an empty string or a name repeated in another
            ' column are all accepted.
            Me._ColumnName = value
        End Set
    End Property

    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(TELREMEX.clsDB.Enum_dbType.dbNVarChar)> _
    <Description("ＤＢタイプを取得、設定します。")> _
    Public Property DbType() As TELREMEX.clsDB.Enum_dbType
        Get
            Return _DbType
        End Get
        Set(ByVal value As TELREMEX.clsDB.Enum_dbType)
            Me._DbType = value
        End Set
    End Property


    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    <Description("プライマリキーフラグを取得、設定します。")> _
    Public Property PrimaryKey() As Boolean
        Get
            Return _PrimaryKey
        End Get
        Set(ByVal value As Boolean)
            Me._PrimaryKey = value
        End Set
    End Property

    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    <Description("検索キーフラグを取得、設定します。")> _
    Public Property SearchItem() As Boolean
        Get
            Return _SearchItem
        End Get
        Set(ByVal value As Boolean)
            Me._SearchItem = value
        End Set
    End Property

    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    <Description("Like検索フラグを取得、設定します。")> _
    Public Property SearchLike() As Boolean
        Get
            Return _SearchLike
        End Get
        Set(ByVal value As Boolean)
            Me._SearchLike = value
        End Set
    End Property

    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    <Description("必須フラグを取得、設定します。")> _
    Public Property Required() As Boolean
        Get
            Return _Required
        End Get
        Set(ByVal value As Boolean)
            Me._Required = value
        End Set
    End Property

    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(True)> _
    <Description("更新項目かどうかを取得、設定します。")> _
    Public Property UpdateItem() As Boolean
        Get
            Return _UpdateItem
        End Get
        Set(ByVal value As Boolean)
            Me._UpdateItem = value
        End Set
    End Property

    ''' <summary>
    ''' SortItemNo and SortOrder are stored separately and this class enforces no pairing, so for
    ''' example SortItemNo 2 with SortOrder None is kept as given.
    ''' </summary>
    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(0)> _
    <Description("一覧のソート順番号を取得、設定します。（０はソート対象外）")> _
    Public Property SortItemNo() As Integer
        Get
            Return _SortItemNo
        End Get
        Set(ByVal value As Integer)
            Me._SortItemNo = value
        End Set
    End Property

    <Category("データ")> _
    <Browsable(True)> _
    <DefaultValue(ENUM_SORT_ORDER.None)> _
    <Description("一覧のソート順（昇順、降順）を取得、設定します。")> _
    Public Property SortOrder() As ENUM_SORT_ORDER
        Get
            Return Me._SortOrder
        End Get
        Set(ByVal value As ENUM_SORT_ORDER)
            Me._SortOrder = value
        End Set
    End Property

    <Category("表示")> _
    <DefaultValue(GetType(String), Nothing)> _
    <Description("グリッドのタイトルを取得、設定します。")> _
    <Browsable(True)> _
    Public Property Caption() As String
        Get
            Return _Caption
        End Get
        Set(ByVal value As String)
            ' The field starts as String.Empty, but setting Nothing stores Nothing, since the
            ' setter substitutes nothing.
            Me._Caption = value
        End Set
    End Property

    <Category("表示")> _
    <DefaultValue(ContentAlignment.MiddleLeft)> _
    <Description("グリッドの表示位置を取得、設定します。")> _
    <Browsable(True)> _
    Public Property TextAlign() As ContentAlignment
        Get
            Return _TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            Me._TextAlign = value
        End Set
    End Property

    <Category("表示")> _
    <DefaultValue(True)> _
    <Description("グリッドの表示／非表示を取得、設定します。")> _
    <Browsable(True)> _
    Public Property Visible() As Boolean
        Get
            Return _Visible
        End Get
        Set(ByVal value As Boolean)
            Me._Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Both length properties accept any Integer, including negative ones, and return the stored
    ''' value unchanged.
    ''' </summary>
    <Category("表示")> _
    <DefaultValue(0)> _
    <Description("グリッドのテキスト最大長を取得、設定します。")> _
    <Browsable(True)> _
    Public Property ByteLength() As Integer
        Get
            Return _ByteLength
        End Get
        Set(ByVal value As Integer)
            Me._ByteLength = value
        End Set
    End Property

    <Category("表示")> _
    <DefaultValue(0)> _
    <Description("グリッドのヘッダテキスト最大長を取得、設定します。")> _
    <Browsable(True)> _
    Public Property HeaderByteLength() As Integer
        Get
            Return _HeaderByteLength
        End Get
        Set(ByVal value As Integer)
            Me._HeaderByteLength = value
        End Set
    End Property

    <Category("表示")> _
    <DefaultValue(GetType(String), Nothing)> _
    <Description("ツールチップ文字列を取得、設定します。")> _
    <Browsable(True)> _
    Public Property ToolTipText() As String
        Get
            Return _ToolTipText
        End Get
        Set(ByVal value As String)
            Me._ToolTipText = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a control here links it to the column without changing the control itself.
    ''' </summary>
    <Category("リンク")> _
    <DefaultValue(GetType(Control), Nothing)> _
    <Description("画面上の関連付けられたコントロールを取得、設定します。")> _
    <Browsable(True)> _
    Public Property Control() As Control
        Get
            Return _Control
        End Get
        Set(ByVal value As Control)
            Me._Control = value
        End Set
    End Property

End Class

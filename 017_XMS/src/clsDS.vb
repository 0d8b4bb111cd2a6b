' Defines plain holder classes that link database rows and columns to form controls. clsRow ties a
' row ID and a caption to one Control. clsRowControl describes one column and the name of the
' control shown for it. clsRowCollection and clsRowControlCollection are ArrayList subclasses with
' typed integer indexers over those two classes. All four implement IDisposable the same way, and
' their Dispose methods only record that disposal happened and suppress finalization. The
' properties are get/set over backing fields, and the attributes only shape how a designer or
' property grid shows them.
Imports System.ComponentModel
Imports BRIVIVEL.clsCom
Imports TELREMEX.clsDB
Imports XcmConstant
Imports XmsConstant
''' <summary>
''' Holds a reference to the Control but neither creates nor disposes it; the form keeps ownership.
''' </summary>
Public Class clsRow
    Implements IDisposable

#Region "  Dispose関連 "
    ''' <summary>
    ''' Set to True by Dispose. The guard means any release code added later runs once, even if
    ''' Dispose is called twice.
    ''' </summary>
    Protected disposed As Boolean = False

    ' このメソッドは直接若しくはDisposeメソッドから呼ぶ。
    Protected Sub Dispose(ByVal disposing As Boolean)
        If (Me.disposed = False) Then
            If disposing Then
                ' マネージドオブジェクトの開放
            End If
            ' 共通（マネージ／アンマネージ）のオブジェクト開放
        End If
        Me.disposed = True
    End Sub

    ' 直接呼ぶためのメソッド
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Marks the instance as needing no finalization once disposal has run.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' DefaultValue(Nothing) is designer metadata only. The field actually starts as an empty
    ''' string.
    ''' </summary>
    Private _RowID As String = String.Empty
    ''' <summary>
    ''' 行ＩＤの取得、設定
    ''' </summary>
    <Browsable(True), [Category]("データ"), DefaultValue(CStr(Nothing)), 
    Description("行ＩＤを取得、設定します。")> _
    Public Property RowID() As String
        Get
            Return _RowID
        End Get
        Set(ByVal Value As String)
            _RowID = Value
        End Set
    End Property

    Private _RowCaption As String = String.Empty
    ''' <summary>
    ''' 行表示名
    ''' </summary>
    <Browsable(True), [Category]("データ"), DefaultValue(CStr(Nothing)), 
    Description("行表示名を取得、設定します。")> _
    Public Property RowCaption() As String
        Get
            Return _RowCaption
        End Get
        Set(ByVal Value As String)
            _RowCaption = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores the control object itself; clsRowControl links a control by name instead.
    ''' </summary>
    Private _Control As Control = Nothing
    ''' <summary>
    ''' 画面上の関連付けられたコントロール
    ''' </summary>
    <Browsable(True), [Category]("リンク"), DefaultValue(CStr(Nothing)), 
    Description("画面上の関連付けられたコントロールを取得、設定します。")> _
    Public Property Control() As Control
        Get
            Return _Control
        End Get
        Set(ByVal Value As Control)
            _Control = Value
        End Set
    End Property

End Class

''' <summary>
''' An ArrayList meant to hold clsRow items. Add still accepts any Object, so a wrong item is only
''' caught when read by index, where the cast throws InvalidCastException.
''' </summary>
Public Class clsRowCollection
    Inherits ArrayList
    Implements IDisposable

#Region "  Dispose関連 "
    Protected disposed As Boolean = False

    ' このメソッドは直接若しくはDisposeメソッドから呼ぶ。
    Protected Sub Dispose(ByVal disposing As Boolean)
        If (Me.disposed = False) Then
            If disposing Then
                ' マネージドオブジェクトの開放
            End If
            ' 共通（マネージ／アンマネージ）のオブジェクト開放
        End If
        Me.disposed = True
    End Sub

    ' 直接呼ぶためのメソッド
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>ロウ項目を取得、設定する</summary>
    <[Category]("カスタムプロパティ"), Description("ロウ項目を取得、設定する。")> _
    Default Overloads Property Item(ByVal Index As Integer) As clsRow
        Get
            Return CType(MyBase.Item(Index), clsRow)
        End Get
        Set(ByVal Value As clsRow)
            MyBase.Item(Index) = Value
        End Set
    End Property

End Class


''' <summary>
''' Describes one table column for screen binding: its name, DB type, key and required flags,
''' whether it is an update item, its grid caption, a header flag and the linked control's name.
''' </summary>
Public Class clsRowControl
    Implements IDisposable

#Region "  Dispose関連 "
    Protected disposed As Boolean = False

    ' このメソッドは直接若しくはDisposeメソッドから呼ぶ。
    Protected Sub Dispose(ByVal disposing As Boolean)
        If (Me.disposed = False) Then
            If disposing Then
                ' マネージドオブジェクトの開放
            End If
            ' 共通（マネージ／アンマネージ）のオブジェクト開放
        End If
        Me.disposed = True
    End Sub

    ' 直接呼ぶためのメソッド
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    Private _ColumnName As String = String.Empty
    ''' <summary>
    ''' テーブルの列名の取得、設定
    ''' </summary>
    <Browsable(True), [Category]("データ"), DefaultValue(CStr(Nothing)), 
    Description("テーブルの列名を取得、設定します。")> _
    Public Property ColumnName() As String
        Get
            Return _ColumnName
        End Get
        Set(ByVal Value As String)
            _ColumnName = Value
        End Set
    End Property

    Private _ToolTipText As String = String.Empty
    ''' <summary>
    ''' ツールチップ文字列の取得、設定
    ''' </summary>
    <Browsable(True), [Category]("データ"), DefaultValue(CStr(Nothing)), 
    Description("ツールチップ文字列を取得、設定します。")> _
    Public Property ToolTipText() As String
        Get
            Return _ToolTipText
        End Get
        Set(ByVal Value As String)
            _ToolTipText = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as dbNull, the same value that DefaultValue reports to the designer.
    ''' </summary>
    Private _DbType As TELREMEX.clsDB.Enum_dbType = TELREMEX.clsDB.Enum_dbType.dbNull
    ''' <summary>
    ''' ＤＢタイプの取得、設定
    ''' </summary>
    <Browsable(True), [Category]("データ"), DefaultValue(TELREMEX.clsDB.Enum_dbType.dbNull), 
    Description("ＤＢタイプを取得、設定します。")> _
    Public Property DbType() As TELREMEX.clsDB.Enum_dbType
        Get
            Return _DbType
        End Get
        Set(ByVal Value As TELREMEX.clsDB.Enum_dbType)
            _DbType = Value
        End Set
    End Property

    Private _PrimaryKey As Boolean = False
    ''' <summary>
    ''' プライマリキーフラグの取得、設定
    ''' </summary>
    <Browsable(True), [Category]("データ"), DefaultValue(False), 
    Description("プライマリキーフラグを取得、設定します。")> _
    Public Property PrimaryKey() As Boolean
        Get
            Return _PrimaryKey
        End Get
        Set(ByVal Value As Boolean)
            _PrimaryKey = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer; a Boolean field starts False, which matches DefaultValue(False).
    ''' </summary>
    Private _Required As Boolean
    ''' <summary>
    ''' 必須フラグの取得、設定
    ''' </summary>
    <Browsable(True), [Category]("データ"), DefaultValue(False), 
    Description("必須フラグを取得、設定します。")> _
    Public Property Required() As Boolean
        Get
            Return _Required
        End Get
        Set(ByVal Value As Boolean)
            _Required = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts True, unlike the other flags here, so a new column counts as an update item until set
    ''' otherwise.
    ''' </summary>
    Private _UpdateItem As Boolean = True
    ''' <summary>
    ''' 更新項目かどうかの取得、設定
    ''' </summary>
    <Browsable(True), [Category]("データ"), DefaultValue(True), 
    Description("更新項目かどうかを取得、設定します。")> _
    Public Property UpdateItem() As Boolean
        Get
            Return _UpdateItem
        End Get
        Set(ByVal Value As Boolean)
            _UpdateItem = Value
        End Set
    End Property


    Private _Caption As String = String.Empty
    ''' <summary>
    ''' グリッドのタイトルの取得、設定
    ''' </summary>
    <Browsable(True), [Category]("表示"), DefaultValue(CStr(Nothing)), 
    Description("グリッドのタイトルを取得、設定します。")> _
    Public Property Caption() As String
        Get
            Return _Caption
        End Get
        Set(ByVal Value As String)
            _Caption = Value
        End Set
    End Property

    Private _RowHeader As Boolean = False
    ''' <summary>
    ''' 画面上のコントロールがヘッダタイトルフラグ取得、設定
    ''' </summary>
    <Browsable(True), [Category]("表示"), DefaultValue(False), 
    Description("画面上のコントロールがヘッダタイトルフラグを取得、設定します。")> _
    Public Property RowHeader() As Boolean
        Get
            Return _RowHeader
        End Get
        Set(ByVal Value As Boolean)
            _RowHeader = Value
        End Set
    End Property

    ''' <summary>
    ''' Names the control instead of holding it. Here DefaultValue is an empty string, which matches
    ''' the field initializer.
    ''' </summary>
    Private _ControlName As String = String.Empty
    ''' <summary>
    ''' 画面上の関連付けられたコントロールの取得、設定
    ''' </summary>
    <Browsable(True), [Category]("リンク"), DefaultValue(""), 
    Description("画面上の関連付けられたコントロール名を取得、設定します。")> _
    Public Property ControlName() As String
        Get
            Return _ControlName
        End Get
        Set(ByVal Value As String)
            _ControlName = Value
        End Set
    End Property


End Class


''' <summary>
''' The same typed-indexer wrapper as clsRowCollection, for clsRowControl items. A non-clsRowControl
''' item fails its cast only when read back by index.
''' </summary>
Public Class clsRowControlCollection
    Inherits ArrayList
    Implements IDisposable

#Region "  Dispose関連 "
    Protected disposed As Boolean = False

    ' このメソッドは直接若しくはDisposeメソッドから呼ぶ。
    Protected Sub Dispose(ByVal disposing As Boolean)
        If (Me.disposed = False) Then
            If disposing Then
                ' マネージドオブジェクトの開放
            End If
            ' 共通（マネージ／アンマネージ）のオブジェクト開放
        End If
        Me.disposed = True
    End Sub

    ' 直接呼ぶためのメソッド
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>コントロール項目を取得、設定する</summary>
    <[Category]("カスタムプロパティ"), Description("コントロール項目を取得、設定する。")> _
    Default Overloads Property Item(ByVal Index As Integer) As clsRowControl
        Get
            Return CType(MyBase.Item(Index), clsRowControl)
        End Get
        Set(ByVal Value As clsRowControl)
            MyBase.Item(Index) = Value
        End Set
    End Property

End Class

''' <summary>
''' Input side of a lookup search: the control being checked, the table code, the item name, the
''' search type and the linked controls.
''' </summary>
Public NotInheritable Class datSearchInput
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Public CheckControl As String
    Public TableCd As String
    Public ItemName As String
    Public SearchType As clsSearch.ENUM_SEARCH_TYPE


    ''' <summary>
    ''' One linked control, the condition type it stands for, and the DB type of its parameter.
    ''' </summary>
    Public NotInheritable Class clsLinkControls
        Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
        Implements IDisposable

        Private Const CST_SQL_PARAM As String = "@"

        Public LinkControl As String                    'リンク先コントロール
        Public LinkControlType As clsSearch.ENUM_SQL_CTYPE    '抽出条件
        Public DbType As TELREMEX.clsDB.Enum_dbType    'DBタイプ

        Sub New(ByVal pLinkControl As String, ByVal pLinkControlType As clsSearch.ENUM_SQL_CTYPE, ByVal pDbType As TELREMEX.clsDB.Enum_dbType)
            LinkControl = pLinkControl
            LinkControlType = pLinkControlType
            DbType = pDbType
        End Sub

        Public Function getParamNm() As String
            Return CST_SQL_PARAM & LinkControl
        End Function


#Region "降临"

        ''' <summary>
        ''' There is no guard, so every call resets the fields again. The disposing argument is not
        ''' used.
        ''' </summary>
        Public Sub Dispose(ByVal disposing As Boolean)

            LinkControl = Nothing
            LinkControlType = Nothing
            DbType = Nothing
        End Sub


        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put clean-up code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

#End Region

    End Class

    Public LinkControls() As clsLinkControls

#Region "降临"

    ''' <summary>
    ''' Only the array reference is dropped; the clsLinkControls it held are not disposed here.
    ''' </summary>
    Public Sub Dispose(ByVal disposing As Boolean)

        CheckControl = Nothing
        TableCd = Nothing
        ItemName = Nothing
        SearchType = Nothing
        LinkControls = Nothing
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put clean-up code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    Public Sub New(ByVal pCheckControl As String, ByVal pTableCd As String, ByVal pItemName As String, ByVal pSearchType As clsSearch.ENUM_SEARCH_TYPE, ByVal pLinkControl() As clsLinkControls)
        '-----------------------------------------------------------
        '機能      : コンストラクタ
        '-----------------------------------------------------------
        CheckControl = pCheckControl
        TableCd = pTableCd
        ItemName = pItemName
        SearchType = pSearchType
        LinkControls = pLinkControl
    End Sub

    ''' <summary>
    ''' Returns the first link of the given type, so later links of the same type are never
    ''' returned, and returns Nothing when none match. A Nothing array or element throws
    ''' NullReferenceException, which is rethrown unchanged.
    ''' </summary>
    Public Function getLinkControl(ByVal cTyp As clsSearch.ENUM_SQL_CTYPE) As clsLinkControls
        '-----------------------------------------------------------
        '機能      : cTypのlinkControlを返却する
        '-----------------------------------------------------------
        Dim cWk As clsLinkControls
        Try
            For Each cWk In LinkControls
                If cWk.LinkControlType = cTyp Then
                    Return cWk
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function


End Class

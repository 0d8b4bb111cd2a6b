' Describes one search input item: the checkbox control it belongs to, its table code, display and
' item names, a function string, and either an SQL text or an end-range type, along with any
' number of linked controls. The nested link-control class pairs a control name with its SQL
' control type and DB type, and builds the SQL parameter name from the control name.
' getLinkControl picks one of those linked controls by its type. Dispose resets every field, so a
' disposed instance no longer holds its link controls.
Imports TELREMEX.clsDB
Imports MSR.clsMSRCOMMON

' ************************************************************************************************
'	クラス名	:	MSR_INP
'
'	機能		:	MSR INPUT構造体
'
'	修正履歴	:	 _ ###　　 　yyyy/MM/dd　　名称　内容
' ************************************************************************************************
Public NotInheritable Class clsMSRSearchInp
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>リンク条件クラス</summary>
    NotInheritable Class clsLinkControls
        Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
        Implements IDisposable
        ''' <summary>
        ''' Prefix that getParamNm puts in front of LinkControl to form the SQL parameter name.
        ''' </summary>
        Private CST_SQL_PARAM As String = "@"
        Public LinkControl As String                                ' リンクコントロール
        Public LinkControlType As clsMSRSearch.ENUM_SQL_CTYPE       ' リンクコントロールタイプ
        Public DbType As Enum_dbType                                ' DBタイプ

        ''' <summary>リソース解放</summary>
        Public sub Dispose(disposing As Boolean)
            ' The disposing flag is not read. Each field is reset whatever is passed, and the
            ' enum-typed fields become their zero value.
            Me.LinkControl = nothing
            Me.LinkControlType = nothing
            Me.DbType = nothing
        End sub

        ''' <summary>リソース解放</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Resets the fields first, then runs the base finalizer, then tells the GC not to call
            ' the finalizer again later.
            Me.Dispose(True)
            MyBase.Finalize()
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>コンストラクタ</summary>
        Public Sub New(pLinkControl as String, 
                pLinkControlType As clsMSRSearch.ENUM_SQL_CTYPE, _
                pDbType As Enum_dbType)

            Me.LinkControl = pLinkControl
            Me.LinkControlType = pLinkControlType
            Me.DbType = pDbType
        End Sub

        ''' <summary>パラメータ名の取得</summary>
        Public Function getParamNm() As String
            
            ' Example: a LinkControl of "txtFrom" yields the parameter name "@txtFrom".
            Return Me.CST_SQL_PARAM & Me.LinkControl
        End Function
    End Class

    Public CheckBoxControl As String
    Public TableCd As Enum_Tbl_CD
    Public DispName As String
    Public ItemName As String
    Public Func As String
    Public Sql As String
    ' 20140621 START
    Public Range2Type As clsMSRSearch.ENUM_RANGE2_TYPE
    ' 20140621 END

    ' 20130322 START
    Public LinkControls() As clsLinkControls
    ' 20130322 END

    ''' <summary>リソース解放</summary>
    public sub Dispose(disposing As Boolean)

        ''変数の解放
        Me.CheckBoxControl = nothing
        Me.TableCd = nothing
        Me.DispName = nothing
        Me.ItemName = nothing
        Me.Func = nothing
        Me.Sql = nothing
        Me.Range2Type = nothing
        Me.LinkControls = nothing
    End Sub

    ''' <summary>リソース解放</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>デフォルトコンストラクタ</summary>
    Public Sub New(pCheckBoxControl As String, _
            pTableCd As Enum_Tbl_CD, _
            pDispName As String, _
            pItemName As String, _
            pFunc As String, _
            ParamArray pLinkControl() As clsLinkControls)

        ' Sql stays Nothing and Range2Type stays at its zero value. When no link controls are
        ' passed, ParamArray supplies an empty array rather than Nothing.
        Me.CheckBoxControl = pCheckBoxControl
        Me.TableCd = pTableCd
        Me.DispName = pDispName
        Me.ItemName = pItemName
        Me.Func = pFunc
        Me.LinkControls = pLinkControl
    End Sub

    ''' <summary>コンストラクタ(SQL指定)</summary>
    Public Sub New(pCheckBoxControl As String, _
            pTableCd As Enum_Tbl_CD, _
            pDispName As String, _
            pItemName As String, _
            pFunc As String, _
            pSql As String, _
            ParamArray pLinkControl() As clsLinkControls)

        ' A String sixth argument selects this overload over the range-type one, so Sql and
        ' Range2Type are never both set by a constructor.
        Me.CheckBoxControl = pCheckBoxControl
        Me.TableCd = pTableCd
        Me.DispName = pDispName
        Me.ItemName = pItemName
        Me.Func = pFunc
        Me.Sql = pSql
        Me.LinkControls = pLinkControl
    End Sub

    ''' <summary>コンストラクタ(終了範囲タイプ指定)</summary>
    Public Sub New(pCheckBoxControl As String, _
            pTableCd As Enum_Tbl_CD, _
            pDispName As String, _
            pItemName As String, _
            pFunc As String, _
            pRange2Type As clsMSRSearch.ENUM_RANGE2_TYPE, _
            ParamArray pLinkControl() As clsLinkControls)

        ' Sql stays Nothing in this overload.
        Me.CheckBoxControl = pCheckBoxControl
        Me.TableCd = pTableCd
        Me.DispName = pDispName
        Me.ItemName = pItemName
        Me.Func = pFunc
        Me.Range2Type = pRange2Type
        Me.LinkControls = pLinkControl
    End Sub

    ''' <summary>リンクコントロールの取得</summary>
    ''' <param name="cTyp">リンクコントロールタイプ</param>
    Public Function getLinkControl(cTyp As clsMSRSearch.ENUM_SQL_CTYPE) As clsLinkControls
        Try
            ' Returns the first linked control whose type matches, in the order given to the
            ' constructor. If several share a type, later ones are never returned, and no match
            ' gives Nothing. After Dispose has set LinkControls to Nothing, the loop throws, and
            ' the Catch rethrows the exception unchanged.
            For Each linkCtrl As clsLinkControls In Me.LinkControls
                If linkCtrl.LinkControlType = cTyp Then
                    Return linkCtrl
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

' Collects the output of building one search: the final SQL text with its parameter list, the
' screen controls and their values, the search conditions, and a title record, plus a scratch SQL
' text and parameter list used while the statement is assembled. Callers fill it through the Add
' methods, and AddDBParam also keeps TableList as the distinct table codes seen so far. The
' setDbParam and setDbParamDa overloads then pass the stored parameters to a clsDB object, either
' all of them or only those for one table code. Dispose empties each list before dropping it.
Imports XCM.clsCF
Imports TELREMEX.clsDB
Imports XCM.clsCF.clsMsgInfo
Imports MSR.clsMSRCOMMON

' ************************************************************************************************
'	クラス名	:	OUTPUT
'
'	機能		:	MSR OUTPUT構造体
'
'	修正履歴	:	 _ ###　　 　yyyy/MM/dd　　名称　内容
' ************************************************************************************************
Public NotInheritable Class clsMSRSearchOut
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    'SQL作成時に特殊処理が必要なもの
    Public Enum ENUM_MAKE_WORK ' REQ ###　150203 入力パラメータにSQL文作成時に特殊な処理が必要な場合
        ''' <summary>
        ''' MSR010C0110_WARD takes the implicit value 1, and the constructor starts every instance
        ''' at NONE.
        ''' </summary>
        NONE = 0
        MSR010C0110_WARD
    End Enum


    '******************************************************************************************
    ' クラス?構造体定義    
    '******************************************************************************************
    ''' <summary>
    ''' DBパラメータクラス
    ''' </summary>
    Public Class clsDbParam
        Public TableCd As Enum_Tbl_CD       'テーブルコード
        Public Where As String        ' Join後にどのテーブルか
        Public ParamNm As String      'パラメータ名
        Public DbType As Enum_dbType  'パラメータタイプ
        Public Value As String        '値

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New(Optional pTableCd As Enum_Tbl_CD = Enum_Tbl_CD.NONE, Optional pWhere As String = Nothing, Optional pParamNm As String = Nothing, Optional pDbType As Enum_dbType = Enum_dbType.dbNVarChar, Optional pValue As String = Nothing)
            ' Every argument is optional. Omitted ones leave TableCd at NONE, DbType at dbNVarChar
            ' and the strings Nothing. A Nothing or empty ParamNm makes the setDbParam and
            ' setDbParamDa methods skip the entry.
            Me.Where = pWhere
            Me.TableCd = pTableCd
            Me.ParamNm = pParamNm
            Me.DbType = pDbType
            Me.Value = pValue
        End Sub

    End Class

    ''' <summary>
    ''' 画面コントロールクラス
    ''' </summary>
    NotInheritable Class clsControl
        ''' <summary>
        ''' Pairs a screen control name with its value, both held as strings.
        ''' </summary>
        Public Ctrl_Cd As String    '画面コントロール名
        Public Ctrl_Val As String   '画面コントロール値

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New(pCtrl_Cd As String, pCtrl_Val As String)
            Me.Ctrl_Cd = pCtrl_Cd
            Me.Ctrl_Val = pCtrl_Val
        End Sub

    End Class

    ''' <summary>
    ''' 検索条件クラス
    ''' </summary>
    Public Class clsCondition
        Public TableCd As Enum_Tbl_CD
        Public SqlSnt As String      '09DEC2013ADD
        Public TabName As String  '表示項目
        Public ItemName As String '検索項目
        Public SqlCnd As String   '条件文
        Public SqlPlus As String

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New(Optional pTableCd As Enum_Tbl_CD = Enum_Tbl_CD.NONE, Optional pSqlSnt As String = Nothing, Optional pTabName As String = Nothing, Optional pItemName As String = Nothing, Optional pSqlCnd As String = Nothing, Optional pSqlPlus As String = Nothing)
            ' Every argument is optional, so a condition can be built with only the parts it uses.
            ' The rest stay Nothing, and TableCd stays NONE.
            Me.TableCd = pTableCd
            Me.SqlSnt = pSqlSnt
            Me.TabName = pTabName
            Me.ItemName = pItemName
            Me.SqlCnd = pSqlCnd
            Me.SqlPlus = pSqlPlus
        End Sub
    End Class

    Public Class clsInfo
        Const CST_NULL_VALUE As String = "未入力" ' 20141022

        Public TableCd As Enum_Tbl_CD
        Public Title As String
        ' 20141022 CHG START 
        ''' <summary>デフォルトコンストラクタ</summary>
        Public Sub New(pTableCd As Enum_Tbl_CD, pTitle As String)
            Me.TableCd = pTableCd
            Me.Title = pTitle
        End Sub

        ' 20141022 CHG END
    End Class

    '******************************************************************************************
    ' OUTPUT構造体
    '******************************************************************************************
    Public MakeWork As ENUM_MAKE_WORK       ' 20150203追加 処理時にSQL文作成に特殊な処理が必要な場合設定する。
    ''' <summary>
    ''' Scratch SQL and parameters kept apart from Sql and DbParam. AddWorkParam fills WorkParam
    ''' without touching TableList, and the setDbParam methods never read it.
    ''' </summary>
    Public WorkSql As String                 'SQL文 ※処理中にWork的に作成されるSQL文程度を表す
    Public WorkParam As New List(Of clsDbParam)   'SQL条件文に含まれているパラメータ情報 ※処理中にWork的に作成されるSQL文程度を表す

    Public Sql As String                 'SQL文
    Public DbParam As New List(Of clsDbParam)   'パラメータ情報
    Public Control As New List(Of clsControl)  'コントロール情報
    Public Condition As New List(Of clsCondition)  '20130926 \追加　検索条件情報クラス
    Public Info As clsInfo '20141022 ADD

    ''' <summary>
    ''' Untyped list of Enum_Tbl_CD values, each stored once by AddDBParam in first-seen order.
    ''' </summary>
    Public TableList As New ArrayList

    ''' <summary>リソース解放</summary>
    Public Sub Dispose(disposing As Boolean)

        ''変数の解放
        Me.Sql = nothing
        ' The disposing flag is not read, so every field is reset whichever value is passed.
        Me.Info = nothing
        
        Me.MakeWork = Nothing

        Me.WorkSql = Nothing

        ' 20150203 ADD START WARD管理 病棟リストが重複して表示される
        ' Clearした後に、Nothingにしないとインスタンスは残るため、Nothing代入を先に行ってはならない
        If Me.WorkParam IsNot Nothing Then
            Me.WorkParam.Clear()
            Me.WorkParam = Nothing
        End If
        ' 20150203 ADD END WARD管理 病棟リストが重複して表示される

        If not Me.DbParam Is nothing Then
            ' Each list is checked for Nothing first, so a second Dispose call finds the fields
            ' already Nothing and does not throw.
            Me.DbParam.clear
            Me.DbParam = Nothing
        End If

        If not Me.Control Is nothing Then
            Me.Control.clear
            Me.Control = Nothing
        End If

        '20130926 \追加
        If not Me.Condition Is nothing Then
            Me.Condition.clear
            Me.Condition = Nothing
        End If

        If not Me.TableList Is nothing Then
            Me.TableList.clear
            Me.TableList = Nothing
        End If

    End Sub

    ''' <summary>リソース解放</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resets the fields, runs the base finalizer, then tells the GC not to call the finalizer
        ' again later.
        Me.Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    Sub New()
        Me.MakeWork = ENUM_MAKE_WORK.NONE     ' 20150203 追加 初期化(String型の場合は、Nothingが初期値のため初期化必要なし)

        Me.Sql = Nothing

        ' The field initializers have already created each list before this body runs, so these
        ' Clear calls act on empty lists and cannot throw.
        Me.DbParam.Clear()
        Me.WorkParam.Clear()
        Me.Control.Clear()
        Me.Condition.Clear() '20130926 \追加
        Me.TableList.Clear()  
    End Sub

    ''' <summary>
    ''' SQL条件文に含まれているパラメータ情報を追加
    ''' </summary>
    Public Sub AddWorkParam(cliDbParam As clsDbParam)
        Me.WorkParam.Add(cliDbParam)
    End Sub

    ''' <summary>
    ''' パラメータ情報を追加
    ''' </summary>
    Public Sub AddDBParam(cliDbParam As clsDbParam)
        ' Example: adding parameters for tables A, B and then A again leaves DbParam with three
        ' entries and TableList holding A, B. IndexOf compares the boxed enum values by value, so
        ' the second A is found and not added.
        Me.DbParam.Add(cliDbParam)
        If Me.TableList.IndexOf(cliDbParam.TableCd) = -1 Then
            Me.TableList.Add(cliDbParam.TableCd)
        End If
    End Sub

    ''' <summary>
    ''' コントロール情報を追加
    ''' </summary>
    Public Sub AddControl(cliControl As clsControl)
        Me.Control.Add(cliControl)
    End Sub

    ''' <summary>
    ''' 条件情報を追加
    ''' </summary>
    Public Sub AddCondition(cliCondition As clsCondition)
        Me.Condition.Add(cliCondition)
    End Sub

    '***************************************************
    ' ﾊﾟﾗﾒｰﾀを変数に入力｢db.setParam｣｢db.setVal｣実行する下位関数
    '   - VIW_結果をDataTable展開するための手続
    ' db:ｸﾞﾛｰﾊﾞﾙのﾒﾝﾊﾞｰであるSqlClientｵﾌﾞｼﾞｪｸﾄ &
    ' pTableCd:検索対象となる配列番号
    '*************************************************** #2012.09.22_1
    Public Sub setDbParam(db As clsDB, pTableCd As Enum_Tbl_CD)
        Try
            ' Example: with entries (T1, "@a"), (T2, "@b") and (T1, empty name), passing T1 sets
            ' only "@a". Entries are handled in insertion order, each declared with setParam
            ' before setVal gives it its value.
            For Each param In Me.DbParam
                If param.TableCd = pTableCd AndAlso Not String.IsNullOrEmpty(param.ParamNm) Then
                    Call db.setParam(param.ParamNm, param.DbType)
                    Call db.setVal(param.ParamNm, param.Value)
                End If
            Next
        Catch ex As Exception
            ' Throw with no argument rethrows the original exception with its stack trace intact.
            Throw
        End Try
    End Sub

    ''' <summary>
    ' ﾊﾟﾗﾒｰﾀを変数に入力｢db.setParam｣｢db.setVal｣実行する下位関数
    '   - VIWと非VIWが混ざり，結果処理をDataReaderで行う場合
    ''' </summary>
    ''' <param name="db">clsDBオブジェクト</param>
    Public Sub setDbParam(db As clsDB)
        Try
            ' Same as the table-filtered overload but without the table check, so in the example
            ' above both "@a" and "@b" are set.
            For Each param In Me.DbParam
                If Not String.IsNullOrEmpty(param.ParamNm) Then
                    Call db.setParam(param.ParamNm, param.DbType)
                    Call db.setVal(param.ParamNm, param.Value)
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '***************************************************
    ' ﾊﾟﾗﾒｰﾀを変数に入力｢db.setParamDa｣｢db.setValDa｣実行する下位関数
	'   - VIW_結果をDataTable展開するための手続
    ' db:ｸﾞﾛｰﾊﾞﾙのﾒﾝﾊﾞｰであるSqlClientｵﾌﾞｼﾞｪｸﾄ &
    ' pTableCd:検索対象となる配列番号
    '***************************************************
    Public Sub setDbParamDa(db As clsDB, pTableCd As Enum_Tbl_CD)
        Try
            ' Mirrors the table-filtered setDbParam, with the same filter and order, but calls the
            ' Da variants of clsDB.
            For Each param In Me.DbParam
                If param.TableCd = pTableCd AndAlso Not String.IsNullOrEmpty(param.ParamNm) Then
                    Call db.setParamDa(param.ParamNm, param.DbType)
                    Call db.setValDa(param.ParamNm, param.Value)
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '***************************************************
    ' ﾊﾟﾗﾒｰﾀを変数に入力｢db.setParamDa｣｢db.setValDa｣実行する下位関数
    '   - VIWと非VIWが混ざり，結果処理をDataReaderで行う場合
    '***************************************************
    Public Sub setDbParamDa(db As clsDB)
        Try
            ' Unfiltered counterpart using the Da variants, where only entries with an empty or
            ' Nothing name are skipped.
            For Each param In Me.DbParam
                If Not String.IsNullOrEmpty(param.ParamNm) Then
                    Call db.setParamDa(param.ParamNm, param.DbType)
                    Call db.setValDa(param.ParamNm, param.Value)
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class

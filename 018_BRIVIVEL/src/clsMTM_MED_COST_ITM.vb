' Reads the medical cost item master MTM_MED_COST_ITM. The parameterless getMedCostItmInfo opens a
' TELREMEX.clsDB and passes it to the overload that takes one. That overload runs a single SELECT
' of code, name and TOTAL_OBJECT_FLG, ordered by code, and returns the rows as datMTM_MED_COST_ITM
' objects in an ArrayList. Importing the members of clsConst and clsSysMst lets ctlConfigData be
' written without qualification.
Imports System.Data.SqlClient
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
''' <summary>
''' 医学用物品管理_費用項目
''' </summary>
Public NotInheritable Class clsMTM_MED_COST_ITM : Implements IDisposable
#Region " IDisposable Support "
    ' オブジェクトが既に破棄されているかどうかを検出するには
    Protected disposed As Boolean

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not disposed Then
            If disposing Then
            End If
        End If
        disposed = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加された疑いを最初に提供する Dispose メソッド
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の
        ' Dispose(ByVal disposing As Boolean) に追加します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region

    '****************************************************
    'インスタンス
    '****************************************************
    Public Sub New()
        '初期化
        Me.disposed = False
    End Sub
    ''' <summary>費用項目マスタ全件取得</summary>
    ''' <returns>データリスト(Nothing:該当なし)</returns>
    Public Function getMedCostItmInfo() As ArrayList
        ' db is closed once the overload returns, and also when it throws.
        Try
            'データベースオープン
            Using db As New TELREMEX.clsDB(ctlConfigData, False)
                '----------------------------------
                'まとめリストの取得
                '----------------------------------
                Return Me.getMedCostItmInfo(db)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>費用項目マスタ全件取得</summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <returns>データリスト(Nothing:該当なし)</returns>
    Public Function getMedCostItmInfo(ByVal db As TELREMEX.clsDB) As ArrayList
        Dim datlist As ArrayList '対象データのリスト
        Dim dataCnt As Integer
        Try
            ' The list is returned even when the query finds no rows, so callers get an empty
            ' ArrayList rather than Nothing; items arrive ordered by MED_COST_CD.
            datlist = New ArrayList
            '----------------------------------
            'SQLの作成（ベース部分）
            '----------------------------------
            db.setSQL("SELECT " & _
                        " MED_COST_CD, MED_COST_NM, TOTAL_OBJECT_FLG" & _
                        " FROM MTM_MED_COST_ITM" & _
                        " ORDER BY MED_COST_CD", False)
            '----------------------------------
            'SQL実行
            '----------------------------------
            dataCnt = db.execQuery(GetType(datMTM_MED_COST_ITM), datlist, True)

            Return datlist

        Catch ex As Exception
            Throw
        End Try
    End Function
End Class

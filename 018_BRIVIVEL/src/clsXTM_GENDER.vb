' Reads the gender master XTM_GENDER, either as one row for a code, returned as a data object, or
' as every row in a DataTable. Each method opens and disposes its own clsDB, so an instance holds
' no connection and the methods can be called in any order.
Imports TELREMEX
Imports TELREMEX.clsConst

''' -----------------------------------------------------------------------------
''' Project	 : BRIVIVEL
''' Class	 : BRIVIVEL.clsXTM_GENDER
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' 性別マスタ操作クラス
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
Public NotInheritable Class clsXTM_GENDER
    Implements IDisposable

    ''' <summary>
    ''' 指定コードの性別データを１レコード取得します。
    ''' </summary>
    ''' <param name="pGender"></param>
    ''' <returns>該当データがない場合には、Nothingを返します。</returns>
    ''' <remarks></remarks>
    Public Function getGenderOneRec(ByVal pGender As String) As datXTM_GENDER_OneRec
        Dim al As ArrayList = Nothing
        Dim dat As datXTM_GENDER_OneRec = Nothing
        Dim Cnt As Long

        Try

            al = New ArrayList()
            Using Db As New clsDB(clsSysMst.ctlConfigData, False)
                '取得
                Db.setSQL(" SELECT GENDER_CD, GENDER_NM, LASTUPDUSER_CD, LASTUPD_DT" &
                            " FROM XTM_GENDER " &
                            " WHERE GENDER_CD =@GENDER_CD", False)

                Db.setParam("@GENDER_CD", clsDB.Enum_dbType.dbNVarChar)
                Db.setVal("@GENDER_CD", pGender)

                ' Rows are mapped into datXTM_GENDER_OneRec objects, and only the first one mapped
                ' is returned.
                Cnt = Db.execQuery(GetType(datXTM_GENDER_OneRec), al, True)

                If Cnt > 0 Then
                    dat = CType(al(0), datXTM_GENDER_OneRec)
                Else
                    ' A code with no matching row gives Nothing rather than an exception, so
                    ' callers must check the result.
                    dat = Nothing
                End If
            End Using

            Return dat

        Catch ex As Exception
            Throw
        Finally
            al = Nothing
            Cnt = 0
        End Try


    End Function

    ''' <summary>
    ''' 性別マスタデータを複数レコード取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getGenderList() As DataTable

        Dim dt As DataTable = Nothing

        Try

            dt = New DataTable()
            Using Db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The query has no ORDER BY, so row order is whatever the server returns.
                Db.setSQLDa(" SELECT GENDER_CD, GENDER_NM, LASTUPDUSER_CD, LASTUPD_DT" &
                            " FROM XTM_GENDER ", False)

                Db.execQueryDa(dt)

            End Using
            Return dt
        Catch ex As Exception
            Throw
        End Try

    End Function

#Region "IDisposable device"
    ''' <summary>
    ''' 二重実行防止
    ''' </summary>
    ''' <remarks></remarks>
    Protected disposed As Boolean = False
    ''' <summary>
    ''' No resources are held, so the disposing branch is empty and the method only sets the flag.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' The class declares no finalizer, so this call only follows the standard dispose pattern.
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class

' Reads one death-location row by its code through a clsDB the caller supplies, so the query runs
' on the caller's connection, and the caller owns opening and disposing it. Unlike the other
' lookup classes, this class does not implement IDisposable.
Imports TELREMEX
''' <summary>
''' MTM_DEATH_LCTをハンドルするクラス(DAO)
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_DEATH_LCT
    ''' <summary>
    ''' 死亡場所の種別マスタから一行を取得する
    ''' </summary>
    ''' <param name="DEATH_LCT_CD">存在するキー - 死亡場所コード</param>
    ''' <returns>結果セットを戻り値とする - datMTM_DEATH_LCT_OneRec </returns>
    ''' <remarks>
    ''' <para>制限条件 - 主キーが対象</para>
    ''' <para>取得カラム - DEATH_LCT_CD, DEATH_LCT_NM, DEATH_LCT_RNM, FIXED_CD, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT</para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getMTM_DEATH_LCT_OneRec(ByVal db As clsDB, _
                                    ByVal DEATH_LCT_CD As String) _
                                    As datMTM_DEATH_LCT_OneRec
        Dim rtn As datMTM_DEATH_LCT_OneRec = Nothing
        Dim tro As ArrayList
        Dim cnt As Long
        tro = Nothing
        Try
            tro = New ArrayList
            With db
                ' The SQL text, parameter declaration and parameter value are set in this order on
                ' the caller's db before execQuery runs them.
                .setSQL("SELECT DEATH_LCT_CD, DEATH_LCT_NM, DEATH_LCT_RNM, FIXED_CD, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " & _
                        " FROM MTM_DEATH_LCT " & _
                        " WHERE DEATH_LCT_CD =@DEATH_LCT_CD")
                .setParam("@DEATH_LCT_CD", SqlDbType.NVarChar)
                .setVal("@DEATH_LCT_CD", DEATH_LCT_CD)
                cnt = .execQuery(GetType(datMTM_DEATH_LCT_OneRec), tro, True)
                ' An unknown code gives a count of 0 and a Nothing result. If several rows
                ' matched, only the first would be returned.
                If (cnt > 0) Then
                    rtn = CType(tro.Item(0), datMTM_DEATH_LCT_OneRec)
                Else
                    rtn = Nothing
                End If
            End With
        Catch ex As Exception
            Throw
        Finally
            tro = Nothing
            cnt = 0
        End Try
        Return rtn
    End Function
End Class

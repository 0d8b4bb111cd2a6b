' Supplies three list-screen hooks overridden from MSR000F020: the list header layout, the columns
' excluded from processing, and the number of rows in the list. setListHeader sets the fixed
' header first. It then maps 108 generic slot keys to control names and hands that map, with a
' query on MTM_ASST2_ITM, to setMst2ListHeader. NonExecClm returns the base class's exclusion list
' plus one more control name. getDataCnt counts the current search's results that join to
' LORRIRIA_ASST2, using parameters bound by setSearchDbParam.
Imports TELREMEX
Partial Public Class MSR110F010
    Inherits MSR000F020

    ''' <summary>一覧ヘッダ項目の変更</summary>
    Protected Overrides Sub setListHeader()

        log(clsSysMst.logLevel.NRM, "setListHeader", "一覧ヘッダ項目の変更 START")

        Try
            ' This calls the four-argument overload, not this parameterless override, so it does
            ' not recurse. The fixed header is applied before the variable slots are mapped; an
            ' exception here skips the mapping and is rethrown by the outer handler.
            Me.setListHeader(Me.c20001MSR110F010.Name, clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)

            ' Hashtable.Add throws ArgumentException on a repeated key, so each slot key below may
            ' appear only once. Adding a slot means adding one new key and its control.
            Dim aryTextSetting As Hashtable = New Hashtable()
            ' The filled map goes to setMst2ListHeader together with a query that returns
            ' SPT_FIELD_NM renamed to ITEM_CD, plus ITEM_RNM and ITEM_NM. Because ITEM_NM <> '' is
            ' never true for NULL in SQL, rows whose ITEM_NM is NULL are filtered out along with
            ' rows whose ITEM_NM is empty.
            Try

                ' Keys come in three repeated blocks of 10 TEXT, 10 NUMBER, 4 DATE and 12 COMBO,
                ' giving TEXT1-30, NUMBER1-30, DATE1-12 and COMBO1-36. Control names advance in
                ' the same order, from c31001 through c99001 and then ca0001 through cd8001. For
                ' example, the first COMBO of the second block, COMBO13, pairs with c91001.
                aryTextSetting.Add("TEXT1", Me.c31001MSR110F010.Name)
                aryTextSetting.Add("TEXT2", Me.c32001MSR110F010.Name)
                aryTextSetting.Add("TEXT3", Me.c33001MSR110F010.Name)
                aryTextSetting.Add("TEXT4", Me.c34001MSR110F010.Name)
                aryTextSetting.Add("TEXT5", Me.c35001MSR110F010.Name)
                aryTextSetting.Add("TEXT6", Me.c36001MSR110F010.Name)
                aryTextSetting.Add("TEXT7", Me.c37001MSR110F010.Name)
                aryTextSetting.Add("TEXT8", Me.c38001MSR110F010.Name)
                aryTextSetting.Add("TEXT9", Me.c39001MSR110F010.Name)
                aryTextSetting.Add("TEXT10", Me.c40001MSR110F010.Name)
                aryTextSetting.Add("NUMBER1", Me.c41001MSR110F010.Name)
                aryTextSetting.Add("NUMBER2", Me.c42001MSR110F010.Name)
                aryTextSetting.Add("NUMBER3", Me.c43001MSR110F010.Name)
                aryTextSetting.Add("NUMBER4", Me.c44001MSR110F010.Name)
                aryTextSetting.Add("NUMBER5", Me.c45001MSR110F010.Name)
                aryTextSetting.Add("NUMBER6", Me.c46001MSR110F010.Name)
                aryTextSetting.Add("NUMBER7", Me.c47001MSR110F010.Name)
                aryTextSetting.Add("NUMBER8", Me.c48001MSR110F010.Name)
                aryTextSetting.Add("NUMBER9", Me.c49001MSR110F010.Name)
                aryTextSetting.Add("NUMBER10", Me.c50001MSR110F010.Name)
                aryTextSetting.Add("DATE1", Me.c51001MSR110F010.Name)
                aryTextSetting.Add("DATE2", Me.c52001MSR110F010.Name)
                aryTextSetting.Add("DATE3", Me.c53001MSR110F010.Name)
                aryTextSetting.Add("DATE4", Me.c54001MSR110F010.Name)
                aryTextSetting.Add("COMBO1", Me.c55001MSR110F010.Name)
                aryTextSetting.Add("COMBO2", Me.c56001MSR110F010.Name)
                aryTextSetting.Add("COMBO3", Me.c57001MSR110F010.Name)
                aryTextSetting.Add("COMBO4", Me.c58001MSR110F010.Name)
                aryTextSetting.Add("COMBO5", Me.c59001MSR110F010.Name)
                aryTextSetting.Add("COMBO6", Me.c60001MSR110F010.Name)
                aryTextSetting.Add("COMBO7", Me.c61001MSR110F010.Name)
                aryTextSetting.Add("COMBO8", Me.c62001MSR110F010.Name)
                aryTextSetting.Add("COMBO9", Me.c63001MSR110F010.Name)
                aryTextSetting.Add("COMBO10", Me.c64001MSR110F010.Name)
                aryTextSetting.Add("COMBO11", Me.c65001MSR110F010.Name)
                aryTextSetting.Add("COMBO12", Me.c66001MSR110F010.Name)
                aryTextSetting.Add("TEXT11", Me.c67001MSR110F010.Name)
                aryTextSetting.Add("TEXT12", Me.c68001MSR110F010.Name)
                aryTextSetting.Add("TEXT13", Me.c69001MSR110F010.Name)
                aryTextSetting.Add("TEXT14", Me.c70001MSR110F010.Name)
                aryTextSetting.Add("TEXT15", Me.c71001MSR110F010.Name)
                aryTextSetting.Add("TEXT16", Me.c72001MSR110F010.Name)
                aryTextSetting.Add("TEXT17", Me.c73001MSR110F010.Name)
                aryTextSetting.Add("TEXT18", Me.c74001MSR110F010.Name)
                aryTextSetting.Add("TEXT19", Me.c75001MSR110F010.Name)
                aryTextSetting.Add("TEXT20", Me.c76001MSR110F010.Name)
                aryTextSetting.Add("NUMBER11", Me.c77001MSR110F010.Name)
                aryTextSetting.Add("NUMBER12", Me.c78001MSR110F010.Name)
                aryTextSetting.Add("NUMBER13", Me.c79001MSR110F010.Name)
                aryTextSetting.Add("NUMBER14", Me.c80001MSR110F010.Name)
                aryTextSetting.Add("NUMBER15", Me.c81001MSR110F010.Name)
                aryTextSetting.Add("NUMBER16", Me.c82001MSR110F010.Name)
                aryTextSetting.Add("NUMBER17", Me.c83001MSR110F010.Name)
                aryTextSetting.Add("NUMBER18", Me.c84001MSR110F010.Name)
                aryTextSetting.Add("NUMBER19", Me.c85001MSR110F010.Name)
                aryTextSetting.Add("NUMBER20", Me.c86001MSR110F010.Name)
                aryTextSetting.Add("DATE5", Me.c87001MSR110F010.Name)
                aryTextSetting.Add("DATE6", Me.c88001MSR110F010.Name)
                aryTextSetting.Add("DATE7", Me.c89001MSR110F010.Name)
                aryTextSetting.Add("DATE8", Me.c90001MSR110F010.Name)
                aryTextSetting.Add("COMBO13", Me.c91001MSR110F010.Name)
                aryTextSetting.Add("COMBO14", Me.c92001MSR110F010.Name)
                aryTextSetting.Add("COMBO15", Me.c93001MSR110F010.Name)
                aryTextSetting.Add("COMBO16", Me.c94001MSR110F010.Name)
                aryTextSetting.Add("COMBO17", Me.c95001MSR110F010.Name)
                aryTextSetting.Add("COMBO18", Me.c96001MSR110F010.Name)
                aryTextSetting.Add("COMBO19", Me.c97001MSR110F010.Name)
                aryTextSetting.Add("COMBO20", Me.c98001MSR110F010.Name)
                aryTextSetting.Add("COMBO21", Me.c99001MSR110F010.Name)
                aryTextSetting.Add("COMBO22", Me.ca0001MSR110F010.Name)
                aryTextSetting.Add("COMBO23", Me.ca1001MSR110F010.Name)
                aryTextSetting.Add("COMBO24", Me.ca2001MSR110F010.Name)
                aryTextSetting.Add("TEXT21", Me.ca3001MSR110F010.Name)
                aryTextSetting.Add("TEXT22", Me.ca4001MSR110F010.Name)
                aryTextSetting.Add("TEXT23", Me.ca5001MSR110F010.Name)
                aryTextSetting.Add("TEXT24", Me.ca6001MSR110F010.Name)
                aryTextSetting.Add("TEXT25", Me.ca7001MSR110F010.Name)
                aryTextSetting.Add("TEXT26", Me.ca8001MSR110F010.Name)
                aryTextSetting.Add("TEXT27", Me.ca9001MSR110F010.Name)
                aryTextSetting.Add("TEXT28", Me.cb0001MSR110F010.Name)
                aryTextSetting.Add("TEXT29", Me.cb1001MSR110F010.Name)
                aryTextSetting.Add("TEXT30", Me.cb2001MSR110F010.Name)
                aryTextSetting.Add("NUMBER21", Me.cb3001MSR110F010.Name)
                aryTextSetting.Add("NUMBER22", Me.cb4001MSR110F010.Name)
                aryTextSetting.Add("NUMBER23", Me.cb5001MSR110F010.Name)
                aryTextSetting.Add("NUMBER24", Me.cb6001MSR110F010.Name)
                aryTextSetting.Add("NUMBER25", Me.cb7001MSR110F010.Name)
                aryTextSetting.Add("NUMBER26", Me.cb8001MSR110F010.Name)
                aryTextSetting.Add("NUMBER27", Me.cb9001MSR110F010.Name)
                aryTextSetting.Add("NUMBER28", Me.cc0001MSR110F010.Name)
                aryTextSetting.Add("NUMBER29", Me.cc1001MSR110F010.Name)
                aryTextSetting.Add("NUMBER30", Me.cc2001MSR110F010.Name)
                aryTextSetting.Add("DATE9", Me.cc3001MSR110F010.Name)
                aryTextSetting.Add("DATE10", Me.cc4001MSR110F010.Name)
                aryTextSetting.Add("DATE11", Me.cc5001MSR110F010.Name)
                aryTextSetting.Add("DATE12", Me.cc6001MSR110F010.Name)
                aryTextSetting.Add("COMBO25", Me.cc7001MSR110F010.Name)
                aryTextSetting.Add("COMBO26", Me.cc8001MSR110F010.Name)
                aryTextSetting.Add("COMBO27", Me.cc9001MSR110F010.Name)
                aryTextSetting.Add("COMBO28", Me.cd0001MSR110F010.Name)
                aryTextSetting.Add("COMBO29", Me.cd1001MSR110F010.Name)
                aryTextSetting.Add("COMBO30", Me.cd2001MSR110F010.Name)
                aryTextSetting.Add("COMBO31", Me.cd3001MSR110F010.Name)
                aryTextSetting.Add("COMBO32", Me.cd4001MSR110F010.Name)
                aryTextSetting.Add("COMBO33", Me.cd5001MSR110F010.Name)
                aryTextSetting.Add("COMBO34", Me.cd6001MSR110F010.Name)
                aryTextSetting.Add("COMBO35", Me.cd7001MSR110F010.Name)
                aryTextSetting.Add("COMBO36", Me.cd8001MSR110F010.Name)

                '可変項目の変更
                setMst2ListHeader(aryTextSetting, _
                                  "SELECT SPT_FIELD_NM AS ITEM_CD," & _
                                        "ITEM_RNM," & _
                                        "ITEM_NM " & _
                                   "FROM MTM_ASST2_ITM " & _
                                  "WHERE ITEM_NM <> ''")

            Catch ex As Exception
                ' A bare Throw rethrows with the original stack trace, and the Finally block still
                ' runs before the exception leaves.
                Throw
            Finally
                ' This runs whether setMst2ListHeader returned or threw, so the callee must not
                ' keep the map for later use; any reference it held would then see an empty table.
                aryTextSetting.Clear()
                aryTextSetting = Nothing
            End Try

        Catch ex As Exception
            ' Rethrows unchanged, so failures from the fixed header call and from the mapping both
            ' reach the caller of setListHeader.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns the base exclusion list with cd9001MSR110F010's name appended as the last element,
    ''' leaving the base entries in their original order.
    ''' </summary>
    Public Overrides Function NonExecClm() As String()
        Dim i As Integer = 0
        Dim aryItemNonExecLst As String()
        Try
            With MyBase.NonExecClm
                ' A VB ReDim bound is the upper index, so this gives Length + 1 slots. For
                ' example, three base names give indices 0 to 3, and index 3 is left for the extra
                ' name. A Nothing from the base would fail on .Length and be rethrown.
                ReDim aryItemNonExecLst(.Length)
                ' MyBase.NonExecClm is evaluated again here, separately from the With expression.
                ' The copy assumes both calls return the same number of items.
                For Each sItem As String In MyBase.NonExecClm
                    aryItemNonExecLst(i) = sItem
                    i = i + 1
                Next
                ' After the loop, i equals the base length, so this fills the one spare slot. With
                ' an empty base list, the result holds only this name.
                aryItemNonExecLst(i) = Me.cd9001MSR110F010.Name
                Return aryItemNonExecLst
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>一覧データ件数の取得</summary>
    Protected Overrides Function getDataCnt() As Integer
        Log(clsSysMst.logLevel.NRM, "getDataCnt", "一覧データ件数取得 START")

        Try
            ' Both Using blocks dispose the table and the connection object even when the query
            ' throws, and also on the early Return inside them.
            Using dt As New DataTable
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    ' The inner join counts only search result rows that have a matching LORRIRIA_ASST2
                    ' row on all three of PATIENT_NO, HSP_HISTORY_NO and CH_NO. A result row with
                    ' no such record is not counted, and a result row that matches two records is
                    ' counted twice.
                    db.setSQLDa("SELECT COUNT(*) AS CNT " & _
                                "FROM MTT_SEARCH_RESULT AS s " & _
                                    "INNER JOIN LORRIRIA_ASST2 AS i    " & _
                                    "ON s.PATIENT_NO     = i.PATIENT_NO   " & _
                                    "AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO   " & _
                                    "AND s.CH_NO          = i.CH_NO WHERE s.USER_CD   = @USER_CD   " & _
                                "AND s.SEARCH_NO = @SEARCH_NO", False)
                    ' The SQL depends on values for @USER_CD and @SEARCH_NO, and this call runs
                    ' between setting the SQL and executing it. The False argument matches the one
                    ' given to setSQLDa.
                    Call Me.setSearchDbParam(db, False)

                    db.execQueryDa(dt)
                    ' COUNT(*) with no GROUP BY yields one row even when nothing matches, so the
                    ' normal path returns here. For example, no joined rows give CNT = 0.
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                        Return CType(dt.Rows(0).Item("CNT"), Integer)
                    End If
                End Using
            End Using

            ' Reached only if the query produced no table rows; in that case an empty result is
            ' reported as zero rows.
            Return 0
        Catch ex As Exception
            ' Rethrows database and conversion errors unchanged, so the caller sees the failure
            ' instead of a count of zero.
            Throw
        End Try
    End Function

End Class

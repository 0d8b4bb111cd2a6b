Imports TELREMEX

Partial Public Class clsMSRCsvOut

    ''' <summary>
    ''' 出力項目（FieldDt）から抽出ＳＱＬ文を作成する
    ''' キー "HEADER"：ＣＳＶの見出し行、キー 0：出力単位の主ＳＱＬ、キー テーブルコード：繰り返し項目のＳＱＬ（MergeDt で R{行番号} 列へ展開）
    ''' </summary>
    Private Function setSqlSentence(ByVal ProcUnit As ENUM_PROC_UNIT) As List(Of DictionaryEntry)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "抽出ＳＱＬ文の作成 START")

        ' The list is returned as the header first, then the main SQL, then one repeat SQL per
        ' table in the order each table first appears in FieldDt. The two leading entries are
        ' inserted at the end, once every column is known.
        Dim ret As New List(Of DictionaryEntry)
        Dim sel As String, head As String, order As String
        Select Case ProcUnit
            Case ENUM_PROC_UNIT.PATIENT
                sel = sqlMSRCsvOut.selBASIC : head = sqlMSRCsvOut.HeaderBasic : order = sqlMSRCsvOut.orderBASIC
            Case ENUM_PROC_UNIT.HSP
                sel = sqlMSRCsvOut.selHSP : head = sqlMSRCsvOut.HeaderHSP : order = sqlMSRCsvOut.orderHSP
            Case ENUM_PROC_UNIT.CH
                sel = sqlMSRCsvOut.selCH : head = sqlMSRCsvOut.HeaderCH : order = sqlMSRCsvOut.orderCH
            ' Any unit other than the three named ones, including a value outside the enum, gets
            ' the SERIAL template.
            Case Else
                sel = sqlMSRCsvOut.selSERIAL : head = sqlMSRCsvOut.HeaderSERIAL : order = sqlMSRCsvOut.orderSERIAL
        End Select

        Dim cols As String = Nothing
        Dim joins As String = Nothing
        Dim done As New List(Of String)
        For Each fr As DataRow In FieldDt.Rows
            Dim key As String = fr(sqlMSRCsvOut.itmTABLE_CD).ToString
            ' FieldDt has one row per field, so a table code already in done is skipped. All of
            ' that table's fields were taken together through the Select below.
            If done.Contains(key) Then Continue For
            done.Add(key)

            Dim TblCd As Integer = CInt(key)
            Dim TblNm As String = fr(sqlMSRCsvOut.itmTABLE_NM).ToString
            Dim rows() As DataRow = FieldDt.Select(String.Format("{0} = '{1}'", sqlMSRCsvOut.itmTABLE_CD, key))
            Dim oSql As String = Nothing, oJoin As String = Nothing, oRowNum As String = Nothing
            getTblInfo(ProcUnit, TblCd, TblNm, oSql, oJoin, oRowNum)

            ' A table with no repeat SQL or no row number text from getTblInfo adds its join and
            ' its columns straight to the main SQL, with one header per field.
            If oSql Is Nothing OrElse oRowNum Is Nothing Then
                '出力単位に１対１の項目：主ＳＱＬへ
                joins &= oJoin
                For Each r As DataRow In rows
                    cols &= setColString(r, sqlMSRCsvOut.itmTABLE_NM, sqlMSRCsvOut.itmFIELD_NM, TblNm)
                    head &= "," & r(sqlMSRCsvOut.itmDSP_FIELD_NM).ToString
                Next
            Else
                '繰り返し項目：テーブル毎のＳＱＬと、主ＳＱＬに繰返回数分の空列
                Dim subCols As String = Nothing
                For Each r As DataRow In rows
                    subCols &= setColString(r, sqlMSRCsvOut.itmTABLE_NM, sqlMSRCsvOut.itmFIELD_NM, TblNm)
                Next
                ' The repeat SQL gets the row number text plus the field columns in {0} and the
                ' join in {1}. The two Nothing arguments format as empty text.
                ret.Add(New DictionaryEntry(TblCd, String.Format(oSql, oRowNum & subCols, oJoin, Nothing, Nothing)))

                Dim cnt As Integer = 1
                ' AndAlso checks RepeatCnt and the range before indexing it. A missing or zero
                ' count still gives one set of columns.
                If RepeatCnt IsNot Nothing AndAlso TblCd <= CST_TBL_MAX AndAlso RepeatCnt(TblCd) > 0 Then cnt = RepeatCnt(TblCd)
                For i As Integer = 1 To cnt
                    For Each r As DataRow In rows
                        ' Example: fields 1 and 2 of table 3 with a count of 2 add R1T3F1, R1T3F2,
                        ' R2T3F1 and R2T3F2 as typed NULL columns. Their headers are each display
                        ' name followed by 1, then by 2.
                        cols &= String.Format(",CAST(NULL AS NVARCHAR(255)) AS R{0}T{1}F{2}", i, r(sqlMSRCsvOut.itmTABLE_CD), r(sqlMSRCsvOut.itmFIELD_CD))
                        head &= String.Format(",{0}{1}", r(sqlMSRCsvOut.itmDSP_FIELD_NM), i)
                    Next
                Next
            End If
        Next

        ' cols and joins stay Nothing when no field feeds the main SQL, and they then format as
        ' empty text.
        ret.Insert(0, New DictionaryEntry(CST_IDX_HEADER, String.Format(sel, cols, joins, Nothing, order)))
        ret.Insert(0, New DictionaryEntry(CST_KEY_HEADER, head))
        Return ret
    End Function

End Class

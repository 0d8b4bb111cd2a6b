' Validates one imported supplementary-item CSV record and reports whether its two groups of
' supplementary data carry changes. chkCSV copies the record's 114 fields into a list of strings
' ordered by position. It gets a length table from setInputDisit and runs the column and length
' check first. It then walks the fields by index, applying the required, data-type, patient-ID,
' date, number and fixed-width flag-string checks. On the first failure it returns False, with the
' error flag, code and message carried on the record's ERR_FLG, ERR_CD and MESSAGE. On success it
' returns True and may set the two ByRef update flags, so the field order here and the width order
' in setInputDisit must stay in step.
Imports TELREMEX


Partial Public Class clsRALMEVO_BT4HSK
    Inherits clsRALMEVO_BT4

#Region "Const(補足項目連携)"

#End Region

    ''' <summary>
    ''' CSVチェック処理
    ''' </summary>
    ''' <param name="cliOneCsvData">DBデータ警告を含むCSV１件分情報</param>
    ''' <param name="retAsst1Upd">Out時：更新当時対象日付更新</param>
    ''' <param name="retAsst2Upd">Out 時：更新当時対象日付更新</param>
    ''' <returns>
    ''' True==成功：取得成功
    ''' False==失敗：取得失敗
    ''' </returns>
    Private Function chkCSV(cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_ASST, _
                            ByRef retAsst1Upd As Boolean, ByRef retAsst2Upd As Boolean) As Boolean

        ' Entry point of the record check: writes a debug log line, then runs a length check over
        ' all fields and a per-index loop, stopping at the first failed check. Both ByRef flags
        ' are only ever set to True here, never to False, so the caller must start them as False.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                        "システム連携", "補足項目連携", "【補足項目】CSVチェック処理 Start")

        '------------------------------------------------------------------------
        '変数定義
        '-----------------------------------------------------------------------
        Dim intStoreDigit As List(Of Integer) = Nothing
        ' Holds every field of the record as a string. Index 0 to 3 is the header (data type,
        ' patient ID, department, admission date), 4 and 5 are the two flag strings, 6 to 35 are
        ' text, 36 to 65 are numbers, 66 to 77 are dates and 78 to 113 are combo values.
        Dim strDataFormat As List(Of String) = Nothing
        ' A one-character array built below and handed to chkCsvDATA_TYPE together with the
        ' data-type field.
        Dim chrDataType() As Char = Nothing
        Dim intIdx As Integer
        ' Reused only as a scratch copy of a flag string while its characters are scanned, not as
        ' a message.
        Dim strMsg As String
        ' Set per index to decide whether that field goes through chkCsvRequiredItem.
        Dim blnReq As Boolean
        '★補足項目 2015-02-10 start 
        Dim blnChk As Boolean = False
        ' blnChk (ASST1_INFO) and blnChk2 (ASST1_INFO2) become True when their string holds any
        ' character other than '9'. They are folded into retAsst1Upd only after the whole loop
        ' passes.
        Dim blnChk2 As Boolean = False
        '★補足項目 2015-02-10 end 

        Try

            ' A new list is built on each call and emptied in Finally, so no field values carry
            ' over between records.
            strDataFormat = New List(Of String)
            chrDataType = New Char() {"A"c}

            '文字数チェックのため中身を空にしない
            strDataFormat.Add(cliOneCsvData.DATA_TYPE)             'データ種別
            strDataFormat.Add(cliOneCsvData.PATIENT_NO)            '患者ID  
            strDataFormat.Add(cliOneCsvData.DEPT_CD)               '診療科  
            strDataFormat.Add(cliOneCsvData.HSP_DT)                '入院日  
            ' ASST1_INFO sits at index 4 and ASST1_INFO2 at index 5, which is why the length
            ' checks below use Case 4 and Case 5. TEXT1 starts the text block at index 6.
            strDataFormat.Add(cliOneCsvData.ASST1_INFO)            '補足項目１情報
            '★補足項目　Start
            strDataFormat.Add(cliOneCsvData.ASST1_INFO2)           '補足項目１情報2
            '★補足項目　End
            strDataFormat.Add(cliOneCsvData.TEXT1)                 '文字列01
            strDataFormat.Add(cliOneCsvData.TEXT2)                 '文字列02
            strDataFormat.Add(cliOneCsvData.TEXT3)                 '文字列03
            strDataFormat.Add(cliOneCsvData.TEXT4)                 '文字列04
            strDataFormat.Add(cliOneCsvData.TEXT5)                 '文字列05
            strDataFormat.Add(cliOneCsvData.TEXT6)                 '文字列06
            strDataFormat.Add(cliOneCsvData.TEXT7)                 '文字列07
            strDataFormat.Add(cliOneCsvData.TEXT8)                 '文字列08
            strDataFormat.Add(cliOneCsvData.TEXT9)                 '文字列09
            strDataFormat.Add(cliOneCsvData.TEXT10)                '文字列10
            strDataFormat.Add(cliOneCsvData.TEXT11)                '文字列11
            strDataFormat.Add(cliOneCsvData.TEXT12)                '文字列12
            strDataFormat.Add(cliOneCsvData.TEXT13)                '文字列13
            strDataFormat.Add(cliOneCsvData.TEXT14)                '文字列14
            strDataFormat.Add(cliOneCsvData.TEXT15)                '文字列15
            strDataFormat.Add(cliOneCsvData.TEXT16)                '文字列16
            strDataFormat.Add(cliOneCsvData.TEXT17)                '文字列17
            strDataFormat.Add(cliOneCsvData.TEXT18)                '文字列18
            strDataFormat.Add(cliOneCsvData.TEXT19)                '文字列19
            strDataFormat.Add(cliOneCsvData.TEXT20)                '文字列20
            strDataFormat.Add(cliOneCsvData.TEXT21)                '文字列21
            strDataFormat.Add(cliOneCsvData.TEXT22)                '文字列22
            strDataFormat.Add(cliOneCsvData.TEXT23)                '文字列23
            strDataFormat.Add(cliOneCsvData.TEXT24)                '文字列24
            strDataFormat.Add(cliOneCsvData.TEXT25)                '文字列25
            strDataFormat.Add(cliOneCsvData.TEXT26)                '文字列26
            strDataFormat.Add(cliOneCsvData.TEXT27)                '文字列27
            strDataFormat.Add(cliOneCsvData.TEXT28)                '文字列28
            strDataFormat.Add(cliOneCsvData.TEXT29)                '文字列29
            strDataFormat.Add(cliOneCsvData.TEXT30)                '文字列30
            ' NUMBER1 to NUMBER30 land at indices 36 to 65, the exact range the numeric check in
            ' the loop selects.
            strDataFormat.Add(cliOneCsvData.NUMBER1)               '数値01 
            strDataFormat.Add(cliOneCsvData.NUMBER2)               '数値02 
            strDataFormat.Add(cliOneCsvData.NUMBER3)               '数値03 
            strDataFormat.Add(cliOneCsvData.NUMBER4)               '数値04 
            strDataFormat.Add(cliOneCsvData.NUMBER5)               '数値05 
            strDataFormat.Add(cliOneCsvData.NUMBER6)               '数値06 
            strDataFormat.Add(cliOneCsvData.NUMBER7)               '数値07 
            strDataFormat.Add(cliOneCsvData.NUMBER8)               '数値08 
            strDataFormat.Add(cliOneCsvData.NUMBER9)               '数値09 
            strDataFormat.Add(cliOneCsvData.NUMBER10)              '数値10 
            strDataFormat.Add(cliOneCsvData.NUMBER11)              '数値11 
            strDataFormat.Add(cliOneCsvData.NUMBER12)              '数値12 
            strDataFormat.Add(cliOneCsvData.NUMBER13)              '数値13 
            strDataFormat.Add(cliOneCsvData.NUMBER14)              '数値14 
            strDataFormat.Add(cliOneCsvData.NUMBER15)              '数値15 
            strDataFormat.Add(cliOneCsvData.NUMBER16)              '数値16 
            strDataFormat.Add(cliOneCsvData.NUMBER17)              '数値17 
            strDataFormat.Add(cliOneCsvData.NUMBER18)              '数値18 
            strDataFormat.Add(cliOneCsvData.NUMBER19)              '数値19 
            strDataFormat.Add(cliOneCsvData.NUMBER20)              '数値20 
            strDataFormat.Add(cliOneCsvData.NUMBER21)              '数値21 
            strDataFormat.Add(cliOneCsvData.NUMBER22)              '数値22 
            strDataFormat.Add(cliOneCsvData.NUMBER23)              '数値23 
            strDataFormat.Add(cliOneCsvData.NUMBER24)              '数値24 
            strDataFormat.Add(cliOneCsvData.NUMBER25)              '数値25 
            strDataFormat.Add(cliOneCsvData.NUMBER26)              '数値26 
            strDataFormat.Add(cliOneCsvData.NUMBER27)              '数値27 
            strDataFormat.Add(cliOneCsvData.NUMBER28)              '数値28 
            strDataFormat.Add(cliOneCsvData.NUMBER29)              '数値29 
            strDataFormat.Add(cliOneCsvData.NUMBER30)              '数値30 
            ' DATE1 to DATE12 land at indices 66 to 77, the range the date check in the loop
            ' selects.
            strDataFormat.Add(cliOneCsvData.DATE1)                 '日付01
            strDataFormat.Add(cliOneCsvData.DATE2)                 '日付02
            strDataFormat.Add(cliOneCsvData.DATE3)                 '日付03
            strDataFormat.Add(cliOneCsvData.DATE4)                 '日付04
            strDataFormat.Add(cliOneCsvData.DATE5)                 '日付05
            strDataFormat.Add(cliOneCsvData.DATE6)                 '日付06
            strDataFormat.Add(cliOneCsvData.DATE7)                 '日付07
            strDataFormat.Add(cliOneCsvData.DATE8)                 '日付08
            strDataFormat.Add(cliOneCsvData.DATE9)                 '日付09
            strDataFormat.Add(cliOneCsvData.DATE10)                '日付10
            strDataFormat.Add(cliOneCsvData.DATE11)                '日付11
            strDataFormat.Add(cliOneCsvData.DATE12)                '日付12
            ' COMBO1 to COMBO36 land at indices 78 to 113. In this method they get only the length
            ' check and the change detection that sets retAsst2Upd, with no format check.
            strDataFormat.Add(cliOneCsvData.COMBO1)                'コンボボックス01
            strDataFormat.Add(cliOneCsvData.COMBO2)                'コンボボックス02
            strDataFormat.Add(cliOneCsvData.COMBO3)                'コンボボックス03
            strDataFormat.Add(cliOneCsvData.COMBO4)                'コンボボックス04
            strDataFormat.Add(cliOneCsvData.COMBO5)                'コンボボックス05
            strDataFormat.Add(cliOneCsvData.COMBO6)                'コンボボックス06
            strDataFormat.Add(cliOneCsvData.COMBO7)                'コンボボックス07
            strDataFormat.Add(cliOneCsvData.COMBO8)                'コンボボックス08
            strDataFormat.Add(cliOneCsvData.COMBO9)                'コンボボックス09
            strDataFormat.Add(cliOneCsvData.COMBO10)               'コンボボックス10
            strDataFormat.Add(cliOneCsvData.COMBO11)               'コンボボックス11
            strDataFormat.Add(cliOneCsvData.COMBO12)               'コンボボックス12
            strDataFormat.Add(cliOneCsvData.COMBO13)               'コンボボックス13
            strDataFormat.Add(cliOneCsvData.COMBO14)               'コンボボックス14
            strDataFormat.Add(cliOneCsvData.COMBO15)               'コンボボックス15
            strDataFormat.Add(cliOneCsvData.COMBO16)               'コンボボックス16
            strDataFormat.Add(cliOneCsvData.COMBO17)               'コンボボックス17
            strDataFormat.Add(cliOneCsvData.COMBO18)               'コンボボックス18
            strDataFormat.Add(cliOneCsvData.COMBO19)               'コンボボックス19
            strDataFormat.Add(cliOneCsvData.COMBO20)               'コンボボックス20
            strDataFormat.Add(cliOneCsvData.COMBO21)               'コンボボックス21
            strDataFormat.Add(cliOneCsvData.COMBO22)               'コンボボックス22
            strDataFormat.Add(cliOneCsvData.COMBO23)               'コンボボックス23
            strDataFormat.Add(cliOneCsvData.COMBO24)               'コンボボックス24
            strDataFormat.Add(cliOneCsvData.COMBO25)               'コンボボックス25
            strDataFormat.Add(cliOneCsvData.COMBO26)               'コンボボックス26
            strDataFormat.Add(cliOneCsvData.COMBO27)               'コンボボックス27
            strDataFormat.Add(cliOneCsvData.COMBO28)               'コンボボックス28
            strDataFormat.Add(cliOneCsvData.COMBO29)               'コンボボックス29
            strDataFormat.Add(cliOneCsvData.COMBO30)               'コンボボックス30
            strDataFormat.Add(cliOneCsvData.COMBO31)               'コンボボックス31
            strDataFormat.Add(cliOneCsvData.COMBO32)               'コンボボックス32
            strDataFormat.Add(cliOneCsvData.COMBO33)               'コンボボックス33
            strDataFormat.Add(cliOneCsvData.COMBO34)               'コンボボックス34
            strDataFormat.Add(cliOneCsvData.COMBO35)               'コンボボックス35
            strDataFormat.Add(cliOneCsvData.COMBO36)               'コンボボックス36

            '桁数定義を取得
            intStoreDigit = setInputDisit()


            'カラム数、文字数チェック
            If chkCsvDisit(strDataFormat, intStoreDigit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) = False Then
                ' A failed column or length check ends the method before any per-field check, so
                ' neither update flag is touched.
                Return False
            End If

            '必須チェック
            For intIdx = 0 To strDataFormat.Count - 1
                ' Cleared each pass so that a required mark from index 0 or 1 does not carry into
                ' later indices.
                blnReq = False
                '初日データトラン下段 項番0：データ種別
                '　　　　　　　　     項番1：患者ID
                Select Case intIdx
                    ' Only the data type (0) and patient ID (1) are mandatory. An empty
                    ' department, date or supplementary field passes this step.
                    Case 0, 1
                        blnReq = True

                End Select

                If blnReq = True Then
                    '必須チェック
                    If chkCsvRequiredItem(strDataFormat(intIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                        ' Exit Function returns the Boolean default, False, because no return
                        ' value has been assigned. The caller sees the same result as Return
                        ' False.
                        Exit Function
                    End If
                End If

                ' Per-index format checks. Index 2 (department) has no case, so it is covered only
                ' by the earlier length check.
                Select Case intIdx

                    Case 0          '初日データトラン上段 項番0：データ種別
                        ' Validates the data-type value against chrDataType; a failure returns
                        ' False with the record's error fields passed to the helper.
                        If chkCsvDATA_TYPE(strDataFormat(intIdx), chrDataType, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If
                    Case 1          '初日データトラン上段 項番1：患者ID
                        ' Patient ID format check. It runs after the required check, so an empty
                        ' ID has already been rejected.
                        If chkCsvPATIENT_NO(strDataFormat(intIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If
                    Case 3          '初日データトラン上段 項番3:入院日
                        ' The admission date is passed to chkCsvDate on every record, because the
                        ' required rule above covers only indices 0 and 1.
                        If chkCsvDate(strDataFormat(intIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then      '日付フォーマットチェック
                            Return False
                        End If
                    '４－－６５
                    Case 4
                        ' An empty ASST1_INFO is allowed and raises no error. The scan below then
                        ' has no characters, so blnChk stays False.
                        If strDataFormat(intIdx).Length = 0 Then
                            '桁数０の場合、TBL修正無
                        ElseIf (strDataFormat(intIdx).Length <> 64) Then
                            ' Any other length is rejected. For example, a 63-character value
                            ' fails here with E0035, and the message names the ASST1_INFO length.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0035"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"補足項目１情報の桁数", Nothing})
                            Return False
                        End If
                        strMsg = strDataFormat(intIdx)

                        ' Stops at the first non-'9' character. For example, 64 '9's leave blnChk
                        ' False, while "9991" followed by 60 '9's sets it True at the fourth
                        ' character.
                        For Each OneChar As Char In strMsg

                            If OneChar <> "9" Then
                                '修正ありの場合は "1"
                                blnChk = True
                                Exit For
                            End If
                        Next

                    '66 - 69
                    Case 5
                        ' Same rule as index 4, for ASST1_INFO2: empty is allowed with no change
                        ' detected, and the only other accepted length is 68.
                        If strDataFormat(intIdx).Length = 0 Then
                            '桁数０の場合、TBL修正無
                        ElseIf (strDataFormat(intIdx).Length <> 68) Then
                            ' A value of any other length, such as 64 characters, fails with
                            ' E0035, and the message names the ASST1_INFO2 length.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0035"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"補足項目１情報２の桁数", Nothing})
                            Return False
                        End If
                        strMsg = strDataFormat(intIdx)

                        ' Same scan as for index 4. Any character other than '9' sets blnChk2 and
                        ' ends the scan.
                        For Each OneChar As Char In strMsg

                            If OneChar <> "9" Then
                                '修正ありの場合は "1"
                                blnChk2 = True
                                Exit For
                            End If
                        Next


                    ' Covers all text, number, date and combo fields (indices 6 to 113). Any value
                    ' different from the ASST2_NONINPUT constant counts as supplied.
                    Case 6 To 113
                        If strDataFormat(intIdx) <> ASST2_NONINPUT Then '半角ハイフン2をNotNull判断

                            ' Set before the number and date checks below. When one of those
                            ' fails, the method returns False with retAsst2Upd already True, so
                            ' the caller must judge the flag together with the return value.
                            retAsst2Upd = True

                            Select Case intIdx


                                ' Only supplied values reach this check. For example, index 36 is
                                ' NUMBER1 and index 65 is NUMBER30, and a value equal to
                                ' ASST2_NONINPUT skips it.
                                Case 36 To 65           '数値
                                    If chkCsvNum(strDataFormat(intIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                                        Return False
                                    End If

                                ' Index 66 is DATE1 and index 77 is DATE12. Text (6 to 35) and
                                ' combo (78 to 113) indices match no case here.
                                Case 66 To 77           '日付
                                    If chkCsvDate(strDataFormat(intIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then      '日付フォーマットチェック
                                        Return False
                                    End If

                            End Select

                        End If

                End Select
            Next

            '修正ありの場合は "1"
            If blnChk Or blnChk2 Then
                ' Reached only when every check has passed, so a failed record never sets
                ' retAsst1Upd, even if its flag strings contained non-'9' characters.
                retAsst1Upd = True
            End If

            ' Success means the lengths, required fields, data type, patient ID, admission date
            ' and every supplied number and date field passed.
            Return True

        Catch ex As Exception
            ' Throw without an argument rethrows the original exception with its stack trace. The
            ' Finally block still runs first.
            Throw
        Finally
            ' Runs on every exit path, including the early returns, and empties both lists that
            ' were built for this call.
            If Not intStoreDigit Is Nothing Then intStoreDigit.Clear()
            intStoreDigit = Nothing
            If Not strDataFormat Is Nothing Then strDataFormat.Clear()
            strDataFormat = Nothing
            chrDataType = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 桁数定義
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function setInputDisit() As List(Of Integer)
        ' Builds the table of field widths that chkCSV passes to chkCsvDisit. The entries follow
        ' the same order in which chkCSV adds fields, so the width at index n belongs to the field
        ' at index n there.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                        "システム連携", "補足項目連携", "【補足項目】桁数定義 Start")

        ' A new list is created on each call, so the caller owns it and clears it in its own
        ' Finally.
        Dim intStoreDigit As List(Of Integer) = Nothing         'データ桁数
        Try

            intStoreDigit = New List(Of Integer)

            ' Index 0: the data type is 1 character wide, matching DATA_TYPE at index 0 in chkCSV.
            intStoreDigit.Add(1)        'データ種別
            ' Index 1 is the patient ID, at 10 characters.
            intStoreDigit.Add(10)       '　患者ID
            intStoreDigit.Add(2)        '　診療科
            ' Index 3 is the admission date, at 10 characters, the same width used for the DATE
            ' fields later.
            intStoreDigit.Add(10)       '　入院日
            '--- 補足ｘＸＸ Start(データ桁数定義)
            intStoreDigit.Add(64)       '補足項目１
            '--- 補足ｘＸＸ Start(データ桁数定義)
            intStoreDigit.Add(68)       '補足項目１－２
            '--- 補足ｘＸＸ End
            intStoreDigit.Add(30)       '文字列01
            ' The text fields occupy indices 6 to 35 at 30 characters each. TEXT1 at index 6 is
            ' added just above.
            intStoreDigit.Add(30)       '文字列02
            intStoreDigit.Add(30)       '文字列03
            intStoreDigit.Add(30)       '文字列04
            intStoreDigit.Add(30)       '文字列05
            intStoreDigit.Add(30)       '文字列06
            intStoreDigit.Add(30)       '文字列07
            intStoreDigit.Add(30)       '文字列08
            intStoreDigit.Add(30)       '文字列09
            intStoreDigit.Add(30)       '文字列10
            intStoreDigit.Add(30)       '文字列11
            intStoreDigit.Add(30)       '文字列12
            intStoreDigit.Add(30)       '文字列13
            intStoreDigit.Add(30)       '文字列14
            intStoreDigit.Add(30)       '文字列15
            intStoreDigit.Add(30)       '文字列16
            intStoreDigit.Add(30)       '文字列17
            intStoreDigit.Add(30)       '文字列18
            intStoreDigit.Add(30)       '文字列19
            intStoreDigit.Add(30)       '文字列20
            intStoreDigit.Add(30)       '文字列21
            intStoreDigit.Add(30)       '文字列22
            intStoreDigit.Add(30)       '文字列23
            intStoreDigit.Add(30)       '文字列24
            intStoreDigit.Add(30)       '文字列25
            intStoreDigit.Add(30)       '文字列26
            intStoreDigit.Add(30)       '文字列27
            intStoreDigit.Add(30)       '文字列28
            intStoreDigit.Add(30)       '文字列29
            intStoreDigit.Add(30)       '文字列30
            ' The number fields occupy indices 36 to 65, each limited to 10 characters.
            intStoreDigit.Add(10)       '数値01
            intStoreDigit.Add(10)       '数値02
            intStoreDigit.Add(10)       '数値03
            intStoreDigit.Add(10)       '数値04
            intStoreDigit.Add(10)       '数値05
            intStoreDigit.Add(10)       '数値06
            intStoreDigit.Add(10)       '数値07
            intStoreDigit.Add(10)       '数値08
            intStoreDigit.Add(10)       '数値09
            intStoreDigit.Add(10)       '数値10
            intStoreDigit.Add(10)       '数値11
            intStoreDigit.Add(10)       '数値12
            intStoreDigit.Add(10)       '数値13
            intStoreDigit.Add(10)       '数値14
            intStoreDigit.Add(10)       '数値15
            intStoreDigit.Add(10)       '数値16
            intStoreDigit.Add(10)       '数値17
            intStoreDigit.Add(10)       '数値18
            intStoreDigit.Add(10)       '数値19
            intStoreDigit.Add(10)       '数値20
            intStoreDigit.Add(10)       '数値21
            intStoreDigit.Add(10)       '数値22
            intStoreDigit.Add(10)       '数値23
            intStoreDigit.Add(10)       '数値24
            intStoreDigit.Add(10)       '数値25
            intStoreDigit.Add(10)       '数値26
            intStoreDigit.Add(10)       '数値27
            intStoreDigit.Add(10)       '数値28
            intStoreDigit.Add(10)       '数値29
            intStoreDigit.Add(10)       '数値30
            ' The date fields occupy indices 66 to 77, each 10 characters wide.
            intStoreDigit.Add(10)       '日付01
            intStoreDigit.Add(10)       '日付02
            intStoreDigit.Add(10)       '日付03
            intStoreDigit.Add(10)       '日付04
            intStoreDigit.Add(10)       '日付05
            intStoreDigit.Add(10)       '日付06
            intStoreDigit.Add(10)       '日付07
            intStoreDigit.Add(10)       '日付08
            intStoreDigit.Add(10)       '日付09
            intStoreDigit.Add(10)       '日付10
            intStoreDigit.Add(10)       '日付11
            intStoreDigit.Add(10)       '日付12
            ' The combo fields occupy indices 78 to 113, each limited to 5 characters.
            intStoreDigit.Add(5)       'コンボボックス01
            intStoreDigit.Add(5)       'コンボボックス02
            intStoreDigit.Add(5)       'コンボボックス03
            intStoreDigit.Add(5)       'コンボボックス04
            intStoreDigit.Add(5)       'コンボボックス05
            intStoreDigit.Add(5)       'コンボボックス06
            intStoreDigit.Add(5)       'コンボボックス07
            intStoreDigit.Add(5)       'コンボボックス08
            intStoreDigit.Add(5)       'コンボボックス09
            intStoreDigit.Add(5)       'コンボボックス10
            intStoreDigit.Add(5)       'コンボボックス11
            intStoreDigit.Add(5)       'コンボボックス12
            intStoreDigit.Add(5)       'コンボボックス13
            intStoreDigit.Add(5)       'コンボボックス14
            intStoreDigit.Add(5)       'コンボボックス15
            intStoreDigit.Add(5)       'コンボボックス16
            intStoreDigit.Add(5)       'コンボボックス17
            intStoreDigit.Add(5)       'コンボボックス18
            intStoreDigit.Add(5)       'コンボボックス19
            intStoreDigit.Add(5)       'コンボボックス20
            intStoreDigit.Add(5)       'コンボボックス21
            intStoreDigit.Add(5)       'コンボボックス22
            intStoreDigit.Add(5)       'コンボボックス23
            intStoreDigit.Add(5)       'コンボボックス24
            intStoreDigit.Add(5)       'コンボボックス25
            intStoreDigit.Add(5)       'コンボボックス26
            intStoreDigit.Add(5)       'コンボボックス27
            intStoreDigit.Add(5)       'コンボボックス28
            intStoreDigit.Add(5)       'コンボボックス29
            intStoreDigit.Add(5)       'コンボボックス30
            intStoreDigit.Add(5)       'コンボボックス31
            intStoreDigit.Add(5)       'コンボボックス32
            intStoreDigit.Add(5)       'コンボボックス33
            intStoreDigit.Add(5)       'コンボボックス34
            intStoreDigit.Add(5)       'コンボボックス35
            intStoreDigit.Add(5)       'コンボボックス36
            ' Two unlabeled entries of 1 end the table after the 36 combo widths, giving 116
            ' entries in all.
            intStoreDigit.Add(1)
            intStoreDigit.Add(1)

            ' Returns the fully built list; chkCSV empties it in its Finally block after use.
            Return intStoreDigit


        Catch ex As Exception
            ' Rethrows unchanged, leaving error handling to the caller.
            Throw
        End Try
    End Function

End Class

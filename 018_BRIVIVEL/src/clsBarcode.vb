' Splits scanned barcode strings into field objects. getBarcode cuts a value into patient number,
' department code and date. It follows a three-letter order and a patient-number length read from
' environment settings. getLendBarcode cuts a different layout into patient number, item code and
' up to two division codes. It takes widths from environment settings and from maximum-length
' queries through clsLTM_MNGITEM, clsLTM_DIV1 and clsLTM_DIV2. It takes the division layout from
' the row matched in the caller's item table. Both methods return Nothing when the input does not
' fit, and they rethrow exceptions. datLENDBARCODE is the result holder for getLendBarcode.
Imports TELREMEX

Public NotInheritable Class datLENDBARCODE
    Public Patient_No As String
    Public MngItem_Cd As String
    Public Div1_Cd As String
    Public Div2_Cd As String
    ''' <summary>
    ''' The fields start as empty strings, so fields that getLendBarcode never fills come back
    ''' empty, not Nothing.
    ''' </summary>
    Public Sub New()
        Me.Patient_No = String.Empty
        Me.MngItem_Cd = String.Empty
        Me.Div1_Cd = String.Empty
        Me.Div2_Cd = String.Empty
    End Sub
End Class
Public NotInheritable Class clsBarcode

    ''' <summary>
    ''' This is the full patient-number width. Parsed patient numbers are padded with zeros to this
    ''' many characters.
    ''' </summary>
    Private Const C_PATIENT_NO_LENGTH As Integer = 10
    Public Const C_PATIENT_NO_ORDER As String = "I"
    Private Const C_DEPT_CD_ORDER As String = "K"
    Private Const C_DATE_ORDER As String = "D"
    Private Const C_DEPT_CD_LENGTH As Integer = 2
    ''' <summary>
    ''' A date field in getBarcode is read as eight digits, yyyyMMdd.
    ''' </summary>
    Private Const C_DATE_LENGTH As Integer = 8

    Private Const C_MNGITEM_CD_LENGTH As Integer = 2
    Private Const C_MNGITEM_CD_ORDER As String = "M"
    Private Const C_DIV_CD_CMB_LENGTH As Integer = 4
    ''' <summary>
    ''' A date-type division field in getLendBarcode is also eight digits, yyyyMMdd.
    ''' </summary>
    Private Const C_DIV_CD_DATE_LENGTH As Integer = 8

    ''' <summary>
    ''' YES/NO列挙体
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ENUM_YesNo As Integer
        ''' <summary>
        ''' 否
        ''' </summary>
        ''' <remarks></remarks>
        No = 0
        ''' <summary>
        ''' 是
        ''' </summary>
        ''' <remarks></remarks>
        Yes = 1
    End Enum

    ''' <summary>
    ''' Values shorter than 10 are zero-padded to 10 and treated as a bare patient number. Values of
    ''' exactly 10 are also a bare patient number. Longer values are cut into the three pieces named
    ''' by the order string. Any piece that is too short, an invalid date, or leftover characters
    ''' make the method return Nothing.
    ''' </summary>
    Public Function getBarcode(ByVal strValue As String) As datBARCODE

        Try
            'ENV161:補完区分
            Dim strZero_flg As Integer = 0
            ' ENV_00121 gives the patient-number width inside a longer barcode. A non-numeric
            ' value, or one outside 1 to 10, falls back to 10.
            Dim intLenPatientNo As Integer = 0
            'ENV160:区分設定
            Dim strEnv_kbn As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00160)
            Dim datBarcode As New datBARCODE
            Dim intIdx As Integer = 0
            If Integer.TryParse(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00121), intLenPatientNo) = False _
                OrElse intLenPatientNo < 1 _
                OrElse intLenPatientNo > C_PATIENT_NO_LENGTH Then
                intLenPatientNo = C_PATIENT_NO_LENGTH
            End If

            ' The order string must be three characters and contain I, K and D. That forces each
            ' letter to appear exactly once. Anything else is replaced by the default order IKD.
            If strEnv_kbn.Length <> 3 OrElse _
                strEnv_kbn.Contains(C_PATIENT_NO_ORDER) = False OrElse _
                strEnv_kbn.Contains(C_DEPT_CD_ORDER) = False OrElse _
                strEnv_kbn.Contains(C_DATE_ORDER) = False Then
                strEnv_kbn = "IKD"
            End If

            ' For example, "12345" becomes "0000012345" and then takes the 10-character branch
            ' below.
            If strValue.Length < C_PATIENT_NO_LENGTH Then strValue = strValue.PadLeft(C_PATIENT_NO_LENGTH, "0")

            ' When ENV_00161 parses as 1, "1234567890" splits into Patient_No "1234567" and
            ' Byoreki_No "890". Patient_No later becomes "0001234567". Otherwise the whole 10
            ' characters are the patient number.
            If strValue.Length = C_PATIENT_NO_LENGTH Then
                '患者番号10桁の場合

                If Integer.TryParse(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00161), strZero_flg) = True AndAlso _
                    strZero_flg = 1 Then
                    'ENV161:補完区分（患者番号先頭ゼロ削除）

                    datBarcode.Patient_No = strValue.Substring(0, 7)
                    datBarcode.Byoreki_No = strValue.Substring(7, 3)
                Else

                    datBarcode.Patient_No = strValue
                End If
            Else

                ' intIdx walks forward through fixed-width pieces in the order-string sequence.
                ' With IKD and a patient width of 8, an 18-character value gives patient 0–7,
                ' department 8–9 and date 10–17, and intIdx ends at 18.
                For intCnt As Integer = 0 To strEnv_kbn.Length - 1
                    Select Case strEnv_kbn.Substring(intCnt, 1)
                        Case C_PATIENT_NO_ORDER
                            ' Each piece checks the remaining length before calling Substring. A
                            ' short value therefore returns Nothing instead of throwing.
                            If strValue.Length < intIdx + intLenPatientNo Then Return Nothing
                            datBarcode.Patient_No = strValue.Substring(intIdx, intLenPatientNo)
                            intIdx = intIdx + intLenPatientNo

                        Case C_DEPT_CD_ORDER
                            If strValue.Length < intIdx + C_DEPT_CD_LENGTH Then Return Nothing
                            datBarcode.Dept_Cd = strValue.Substring(intIdx, C_DEPT_CD_LENGTH)

                            intIdx = intIdx + C_DEPT_CD_LENGTH

                        Case C_DATE_ORDER
                            If strValue.Length < intIdx + C_DATE_LENGTH Then Return Nothing
                            Dim strDate As String = strValue.Substring(intIdx, C_DATE_LENGTH)
                            ' The eight digits become yyyy/MM/dd. That slashed text, not a
                            ' DateTime, is what Hsp_Dt stores.
                            strDate = strDate.Substring(0, 4) & "/" & strDate.Substring(4, 2) & "/" & strDate.Substring(6, 2)


                            Dim dtmDate As DateTime
                            ' The date must parse and fall inside the range SqlDateTime accepts.
                            ' Otherwise the barcode is rejected.
                            If DateTime.TryParse(strDate, dtmDate) = True AndAlso dtmDate <= CDate(System.Data.SqlTypes.SqlDateTime.MaxValue.Value) AndAlso dtmDate >= CDate(System.Data.SqlTypes.SqlDateTime.MinValue.Value) Then
                            Else
                                Return Nothing
                            End If
                            datBarcode.Hsp_Dt = strDate

                            intIdx = intIdx + C_DATE_LENGTH

                    End Select
                Next

                ' The pieces must consume the whole value exactly, so any extra trailing
                ' characters reject it.
                If Not strValue.Length = intIdx Then Return Nothing
            End If

            ' Every successful result has Patient_No padded to 10 characters, including the
            ' 7-character split case.
            datBarcode.Patient_No = datBarcode.Patient_No.PadLeft(C_PATIENT_NO_LENGTH, "0")
            Return datBarcode

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' dtMngItem must provide the columns MNGITEM_CD, DIV1TITLE, DIV1TEXT_FLG, DIV2TITLE and
    ''' DIV2TEXT_FLG. The item code and patient part sit at the start of the barcode. Division 1
    ''' follows them, then division 2. Characters after the last parsed field are ignored.
    ''' </summary>
    Public Function getLendBarcode(ByVal strValue As String, ByVal dtMngItem As DataTable) As datLENDBARCODE
        Dim cLTMDIV1 As clsLTM_DIV1
        Dim cLTMDIV2 As clsLTM_DIV2
        Dim cLTMMNGITEM As clsLTM_MNGITEM
        Dim dtMaxLength As DataTable

        Try
            Dim datLendBarcode As datLENDBARCODE
            Dim intPatientNoLength As Integer
            Dim intMngItemCdLength As Integer
            Dim intDiv1CdLength As Integer
            Dim intDiv2CdLength As Integer
            Dim drLTMMngItem As DataRow()

            Dim datTempDt1 As DateTime
            Dim strTempDiv1Cd As String
            Dim datTempDt2 As DateTime
            Dim strTempDiv2Cd As String
            Dim intExtendPatientNo As Integer
            Dim intSearchPatientNoPlace As Integer
            Dim strSearchMngitemCd As String
            Dim strPatientNoLeftValue As String
            Dim strPatientNoRightValue As String

            strSearchMngitemCd = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00105)
            ' CInt throws on a non-numeric ENV_00106 or ENV_00107 value, and the Catch block
            ' rethrows that exception.
            intPatientNoLength = CInt(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00106))
            intSearchPatientNoPlace = CInt(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00107))
            intMngItemCdLength = 2
            intExtendPatientNo = 0
            intDiv1CdLength = 0
            intDiv2CdLength = 0
            datLendBarcode = New datLENDBARCODE

            ' An empty or Nothing value is rejected before any master query runs.
            If String.IsNullOrEmpty(strValue) = True Then
                Return Nothing
            End If

            cLTMMNGITEM = New clsLTM_MNGITEM
            ' The item-code width is the maximum code length reported by the master. A missing,
            ' empty or non-positive result rejects the barcode.
            dtMaxLength = cLTMMNGITEM.getMngItemCdMaxLength

            If dtMaxLength Is Nothing OrElse _
                dtMaxLength.Rows.Count = 0 OrElse _
                CInt(dtMaxLength.Rows(0).Item("MAX_LENGTH").ToString) <= 0 Then
                Return Nothing
            End If

            intMngItemCdLength = CInt(dtMaxLength.Rows(0).Item("MAX_LENGTH").ToString)

            If Not dtMaxLength Is Nothing Then
                dtMaxLength.Dispose()
            End If

            ' The number of barcode characters taken for the patient part is position minus length
            ' plus 1, capped at 10. For example, ENV_00107 = 10 and ENV_00106 = 3 give 8.
            If (intSearchPatientNoPlace - intPatientNoLength + 1) > C_PATIENT_NO_LENGTH Then
                intExtendPatientNo = C_PATIENT_NO_LENGTH
            Else
                intExtendPatientNo = (intSearchPatientNoPlace - intPatientNoLength + 1)
            End If
            ' The position is capped only after the width calculation. This keeps later
            ' left-padding within the 10-character width.
            If intSearchPatientNoPlace > C_PATIENT_NO_LENGTH Then intSearchPatientNoPlace = C_PATIENT_NO_LENGTH

            ' A patient length larger than the position leaves a width of zero or less, so nothing
            ' can be read and the barcode is rejected.
            If intExtendPatientNo <= 0 Then
                Return Nothing
            End If

            ' A two-character ENV_00105 means an item code is present. With "MI" the item code
            ' comes first. With "IM" the patient part comes first, so "12345678AB" with widths 8
            ' and 2 gives patient "12345678" and item "AB". Any other pair rejects the barcode.
            If strSearchMngitemCd.Length = 2 Then
                '項目コードONの場合


                If strValue.Length < (intExtendPatientNo + intMngItemCdLength) Then
                    Return Nothing
                End If

                Select Case strSearchMngitemCd
                    Case "MI"
                        datLendBarcode.MngItem_Cd = strValue.Substring(0, intMngItemCdLength)
                        datLendBarcode.Patient_No = strValue.Substring(intMngItemCdLength, intExtendPatientNo)
                    Case "IM"
                        datLendBarcode.Patient_No = strValue.Substring(0, intExtendPatientNo)
                        datLendBarcode.MngItem_Cd = strValue.Substring(intExtendPatientNo, intMngItemCdLength)
                    Case Else
                        Return Nothing
                End Select
            Else
                ' Without an item code, the rest of the barcode is appended after the padded
                ' patient part. For example, width 4, position 6 and "1234XY" give "0012340000"
                ' plus "XY", which is "0012340000XY".
                If strValue.Length < intExtendPatientNo Then
                    Return Nothing
                End If

                strPatientNoLeftValue = String.Empty
                strPatientNoRightValue = String.Empty

                strPatientNoLeftValue = strValue.Substring(0, intExtendPatientNo)
                strPatientNoLeftValue = strPatientNoLeftValue.PadLeft(intSearchPatientNoPlace, "0"c)
                strPatientNoLeftValue = strPatientNoLeftValue.PadRight(C_PATIENT_NO_LENGTH, "0"c)
                strPatientNoRightValue = strValue.Substring(intExtendPatientNo, strValue.Length - intExtendPatientNo)
                datLendBarcode.Patient_No = strPatientNoLeftValue & strPatientNoRightValue
                intMngItemCdLength = 0
            End If

            ' This pads the patient part from the item-code path. For example, "1234" with
            ' position 6 becomes "001234" and then "0012340000".
            If Not String.IsNullOrEmpty(datLendBarcode.Patient_No) Then
                datLendBarcode.Patient_No = datLendBarcode.Patient_No.PadLeft(intSearchPatientNoPlace, "0"c)
                datLendBarcode.Patient_No = datLendBarcode.Patient_No.PadRight(C_PATIENT_NO_LENGTH, "0"c)
            End If

            ' Without an item code, no division fields are parsed.
            If String.IsNullOrEmpty(datLendBarcode.MngItem_Cd) Then
                Return datLendBarcode
            End If

            ' Single quotes are doubled, so a quote inside the code cannot end the string literal
            ' in the Select filter.
            drLTMMngItem = dtMngItem.Select("MNGITEM_CD = '" & datLendBarcode.MngItem_Cd.Replace("'", "''") & "'")

            ' An item code that is not found in the caller's table rejects the whole barcode.
            If drLTMMngItem Is Nothing OrElse _
            drLTMMngItem.Length = 0 Then
                Return Nothing
            End If

            ' Division 1 is read only when the item row has a DIV1TITLE. Flag "0" means a code of
            ' the master's maximum width, with trailing spaces trimmed. Flag "2" means an
            ' eight-digit date normalized to yyyy/MM/dd. Any other flag rejects the barcode.
            If Not String.IsNullOrEmpty(drLTMMngItem(0).Item("DIV1TITLE").ToString) Then
                If drLTMMngItem(0).Item("DIV1TEXT_FLG").ToString = CStr(0) Then

                    cLTMDIV1 = New clsLTM_DIV1
                    dtMaxLength = cLTMDIV1.getDiv1CdMaxLength(datLendBarcode.MngItem_Cd)

                    If dtMaxLength Is Nothing OrElse _
                        dtMaxLength.Rows.Count = 0 Then
                        Return Nothing
                    End If

                    intDiv1CdLength = CInt(dtMaxLength.Rows(0).Item("MAX_LENGTH").ToString)

                    If Not dtMaxLength Is Nothing Then
                        dtMaxLength.Dispose()
                    End If

                    If strValue.Length < intExtendPatientNo + intMngItemCdLength + intDiv1CdLength OrElse intDiv1CdLength <= 0 Then
                        Return Nothing
                    End If


                    ' The division code starts right after the item code and patient part. Their
                    ' sum gives the offset whichever of MI or IM was used.
                    datLendBarcode.Div1_Cd = strValue.Substring(intMngItemCdLength + intExtendPatientNo, intDiv1CdLength).TrimEnd

                ElseIf drLTMMngItem(0).Item("DIV1TEXT_FLG").ToString = CStr(2) Then

                    If strValue.Length < intExtendPatientNo + intMngItemCdLength + C_DIV_CD_DATE_LENGTH Then
                        Return Nothing
                    End If

                    strTempDiv1Cd = strValue.Substring(intMngItemCdLength + intExtendPatientNo, C_DIV_CD_DATE_LENGTH)
                    strTempDiv1Cd = strTempDiv1Cd.Substring(0, 4) & "/" & _
                                    strTempDiv1Cd.Substring(4, 2) & "/" & _
                                    strTempDiv1Cd.Substring(6, 2)

                    If DateTime.TryParse(strTempDiv1Cd, datTempDt1) = True Then
                        datLendBarcode.Div1_Cd = datTempDt1.ToString("yyyy/MM/dd")
                        ' The width is set to 8, so division 2 is read after the date. If there is
                        ' no DIV1TITLE, the width stays 0 and division 2 starts right after the
                        ' item code.
                        intDiv1CdLength = C_DIV_CD_DATE_LENGTH
                    Else
                        Return Nothing
                    End If

                Else
                    Return Nothing
                End If
            End If

            ' Division 2 follows the same flag rules, starting after division 1. For example, item
            ' 2, patient 8 and division 1 of width 3 put division 2 at offset 13.
            If Not String.IsNullOrEmpty(drLTMMngItem(0).Item("DIV2TITLE").ToString) Then
                If drLTMMngItem(0).Item("DIV2TEXT_FLG").ToString = CStr(0) Then

                    cLTMDIV2 = New clsLTM_DIV2
                    dtMaxLength = cLTMDIV2.getDiv2CdMaxLength(datLendBarcode.MngItem_Cd)
                    If dtMaxLength Is Nothing OrElse _
                        dtMaxLength.Rows.Count = 0 Then
                        Return Nothing
                    End If

                    intDiv2CdLength = CInt(dtMaxLength.Rows(0).Item("MAX_LENGTH").ToString)

                    If Not dtMaxLength Is Nothing Then
                        dtMaxLength.Dispose()
                    End If

                    If strValue.Length < intExtendPatientNo + intMngItemCdLength + intDiv1CdLength + intDiv2CdLength OrElse intDiv2CdLength <= 0 Then
                        Return Nothing
                    End If


                    datLendBarcode.Div2_Cd = strValue.Substring(intMngItemCdLength + intExtendPatientNo + intDiv1CdLength, intDiv2CdLength).TrimEnd

                ElseIf drLTMMngItem(0).Item("DIV2TEXT_FLG").ToString = CStr(2) Then

                    If strValue.Length < intExtendPatientNo + intMngItemCdLength + intDiv1CdLength + C_DIV_CD_DATE_LENGTH Then
                        Return Nothing
                    End If

                    strTempDiv2Cd = strValue.Substring(intMngItemCdLength + intExtendPatientNo + intDiv1CdLength, C_DIV_CD_DATE_LENGTH)
                    strTempDiv2Cd = strTempDiv2Cd.Substring(0, 4) & "/" & _
                                    strTempDiv2Cd.Substring(4, 2) & "/" & _
                                    strTempDiv2Cd.Substring(6, 2)

                    If DateTime.TryParse(strTempDiv2Cd, datTempDt2) = True Then
                        datLendBarcode.Div2_Cd = datTempDt2.ToString("yyyy/MM/dd")
                    Else
                        Return Nothing
                    End If

                Else
                    Return Nothing

                End If

            End If

            Return datLendBarcode

        Catch ex As Exception
            Throw
        Finally
            ' The references are cleared here. Tables are disposed earlier, at each successful
            ' query.
            dtMaxLength = Nothing
            cLTMDIV1 = Nothing
            cLTMDIV2 = Nothing
            cLTMMNGITEM = Nothing
        End Try
    End Function

End Class

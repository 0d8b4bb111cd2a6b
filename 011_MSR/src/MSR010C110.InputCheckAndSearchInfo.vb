' Validates and gathers the search conditions of whichever page of the shared tab control is
' selected, as overrides of the base screen's check and search hooks. chkInput looks only at the
' controls on the active page and queues each problem on the top-level form through addErrList
' instead of stopping at the first one, so every missing field is reported together. It returns
' True only when the form's error count is zero. In file mode on the patient-number page it also
' clears and refills PatientNo from the chosen file, so validation itself changes that list.
' getSearchInfo builds a new clsMSRSearchOut for the same page through one numbered helper per
' page, then hands the page to clsMSRSearch to fill the result's control data.
Imports TELREMEX

Partial Public Class MSR010C110
    Inherits MSR.MSR000C020

#Region " 可変宣言 "
    '画面展開時取得患者番号
#End Region

#Region " チェック処理 "
    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <param name="SearchNo">検索条件番号</param>
    ''' <returns>判定結果</returns>
    ''' <remarks>チェック処理</remarks>
    Public Overrides Function chkInput(ByVal SearchNo As Integer) As Boolean

        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "ChkInput", "検索条件設定有無チェック START")
        Dim frm As frmBase = Nothing

        Try
            ' frm is the form that collects errors for this check; every addErrList call below
            ' goes to this one object, and the count is read from it at the end.
            frm = TopLevelControl

            'タブページ間を検索して値があるかをチェック
            Select Case tab001MSR000C020.SelectedTab.Name
                ' Only the branch for the selected page runs, so controls on other pages are never
                ' checked even if they hold empty or invalid values.
                Case tpg001MSR010C110.Name
                    With dte007MSR010C110
                        ' An unset date control reports Date.MinValue, which is taken here to mean
                        ' that no base date was entered.
                        If .DateValue.Equals(Date.MinValue) Then
                            frm.addErrList("E0001", .Name, "基準日", Nothing)
                        End If
                    End With

                    ' Select Case True runs the first branch whose radio button is checked; if
                    ' neither radio is checked, no target check is made at all.
                    Select Case True
                        Case rdo009MSR010C110.Checked
                            ' The Then branch is left empty on purpose, so the error is added only
                            ' when none of the five boxes is ticked; it is filed against the first
                            ' box of the group.
                            If chk012MSR010C110.Checked OrElse
                               chk014MSR010C110.Checked OrElse
                               chk016MSR010C110.Checked OrElse
                               chk019MSR010C110.Checked OrElse
                               chk021MSR010C110.Checked Then
                            Else
                                frm.addErrList("E0001", chk012MSR010C110.Name, "検索対象", Nothing)
                            End If

                        Case rdo023MSR010C110.Checked
                            If chk026MSR010C110.Checked OrElse
                               chk028MSR010C110.Checked OrElse
                               chk030MSR010C110.Checked OrElse
                               chk032MSR010C110.Checked OrElse
                               chk034MSR010C110.Checked Then
                            Else
                                frm.addErrList("E0001", chk026MSR010C110.Name, "検索対象", Nothing)
                            End If

                    End Select

                ' Both dates are required on this page and each gets the same label, but the code
                ' does not compare the two dates with each other.
                Case tpg035MSR010C110.Name
                    With dte039MSR010C110
                        If .DateValue.Equals(Date.MinValue) Then
                            frm.addErrList("E0001", .Name, "基準日", Nothing)
                        End If
                    End With
                    With dte041MSR010C110
                        If .DateValue.Equals(Date.MinValue) Then
                            frm.addErrList("E0001", .Name, "基準日", Nothing)
                        End If
                    End With

                    Select Case True
                        ' Choosing rdo043 needs no further input, so this branch adds no error.
                        Case rdo043MSR010C110.Checked

                        Case rdo044MSR010C110.Checked
                            With cmb045MSR010C110
                                ' An empty combo Text means nothing was chosen or typed; the error
                                ' label comes from the selected radio's caption.
                                If String.IsNullOrEmpty(.Text) Then
                                    frm.addErrList("E0001", .Name, rdo044MSR010C110.Text, Nothing)
                                End If
                            End With

                        Case rdo047MSR010C110.Checked
                            With cmb048MSR010C110
                                If String.IsNullOrEmpty(.Text) Then
                                    frm.addErrList("E0001", .Name, rdo047MSR010C110.Text, Nothing)
                                End If
                            End With

                    End Select
                ' Two levels of checks apply on this page: at least one of the ten condition boxes
                ' must be ticked, and then each ticked condition must have its own fields filled.
                Case tpg050MSR010C110.Name
                    If chk055MSR010C110.Checked OrElse
                       chk065MSR010C110.Checked OrElse
                       chk075MSR010C110.Checked OrElse
                       chk085MSR010C110.Checked OrElse
                       chk104MSR010C110.Checked OrElse
                       chk114MSR010C110.Checked OrElse
                       chk118MSR010C110.Checked OrElse
                       chk128MSR010C110.Checked OrElse
                       chk138MSR010C110.Checked OrElse
                       chk148MSR010C110.Checked Then
                    Else
                        ' Unlike the E0001 calls, E0003 takes an array of message arguments, here
                        ' the reason text and the action name, closed by Nothing.
                        frm.addErrList("E0003", chk055MSR010C110.Name, "検索対象", {"検索処理条件が未指定", "検索", Nothing})
                    End If

                    ' Both ends of the range are required; if both are empty, two separate errors
                    ' are queued, both labelled with the checkbox caption.
                    If chk055MSR010C110.Checked Then
                        With num056MSR010C110
                            If String.IsNullOrEmpty(.Text) Then
                                frm.addErrList("E0001", .Name, chk055MSR010C110.Text, Nothing)
                            End If
                        End With
                        With num061MSR010C110
                            If String.IsNullOrEmpty(.Text) Then
                                frm.addErrList("E0001", .Name, chk055MSR010C110.Text, Nothing)
                            End If
                        End With
                    End If

                    If chk065MSR010C110.Checked Then
                        With num066MSR010C110
                            If String.IsNullOrEmpty(.Text) Then
                                frm.addErrList("E0001", .Name, chk065MSR010C110.Text, Nothing)
                            End If
                        End With
                        With num071MSR010C110
                            If String.IsNullOrEmpty(.Text) Then
                                frm.addErrList("E0001", .Name, chk065MSR010C110.Text, Nothing)
                            End If
                        End With
                    End If

                    If chk075MSR010C110.Checked Then
                        ' For this condition a value in any one of the three combos is enough; the
                        ' error is added only when all three are empty.
                        If String.IsNullOrEmpty(cmb076MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb079MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb082MSR010C110.Text) Then
                            frm.addErrList("E0001", cmb076MSR010C110.Name, chk075MSR010C110.Text, Nothing)
                        End If
                    End If

                    If chk085MSR010C110.Checked Then
                        ' Any one of these nine combo or text fields is enough; the label passed
                        ' is fixed text rather than the checkbox caption used by the other
                        ' conditions.
                        If String.IsNullOrEmpty(cmb086MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb092MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb098MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(txt088MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(txt090MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(txt094MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(txt096MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(txt100MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(txt102MSR010C110.Text) Then
                            frm.addErrList("E0001", cmb086MSR010C110.Name, "病名区分 ＩＣＤ１０", Nothing)
                        End If
                    End If

                    If chk104MSR010C110.Checked Then
                        If String.IsNullOrEmpty(cmb105MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb108MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb111MSR010C110.Text) Then
                            frm.addErrList("E0001", cmb105MSR010C110.Name, chk104MSR010C110.Text, Nothing)
                        End If
                    End If

                    If chk114MSR010C110.Checked Then
                        ' This condition has a single combo, so that combo alone must be filled.
                        If String.IsNullOrEmpty(cmb115MSR010C110.Text) Then
                            frm.addErrList("E0001", cmb115MSR010C110.Name, chk114MSR010C110.Text, Nothing)
                        End If
                    End If

                    If chk118MSR010C110.Checked Then
                        If String.IsNullOrEmpty(cmb119MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb122MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb125MSR010C110.Text) Then
                            frm.addErrList("E0001", cmb119MSR010C110.Name, chk118MSR010C110.Text, Nothing)
                        End If
                    End If

                    If chk128MSR010C110.Checked Then
                        If String.IsNullOrEmpty(cmb129MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb132MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb135MSR010C110.Text) Then
                            frm.addErrList("E0001", cmb129MSR010C110.Name, chk128MSR010C110.Text, Nothing)
                        End If
                    End If

                    If chk138MSR010C110.Checked Then
                        If String.IsNullOrEmpty(cmb139MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb142MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb145MSR010C110.Text) Then
                            frm.addErrList("E0001", cmb139MSR010C110.Name, chk138MSR010C110.Text, Nothing)
                        End If
                    End If

                    If chk148MSR010C110.Checked Then
                        If String.IsNullOrEmpty(cmb149MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb152MSR010C110.Text) AndAlso
                           String.IsNullOrEmpty(cmb155MSR010C110.Text) Then
                            frm.addErrList("E0001", cmb149MSR010C110.Name, chk148MSR010C110.Text, Nothing)
                        End If
                    End If

                Case tpg174MSR010C110.Name
                    Select Case True
                        Case rdo177MSR010C110.Checked
                            ' The check of the typed patient number is done by _chkInput_4; a
                            ' False result is filed against msk178 with the radio caption as its
                            ' label.
                            If Not _chkInput_4() Then
                                frm.addErrList("E0001", msk178MSR010C110.Name, rdo177MSR010C110.Text, Nothing)
                            End If

                        Case rdo228MSR010C110.Checked
                            With txt229MSR010C110
                                ' The file path passes through three stages: empty gives E0001, a
                                ' path with no file gives E0015 with the path as a message
                                ' argument, and only an existing file is read.
                                If String.IsNullOrEmpty(.Text) Then
                                    frm.addErrList("E0001", .Name, rdo228MSR010C110.Text, Nothing)
                                ElseIf Not System.IO.File.Exists(.Text) Then
                                    frm.addErrList("E0015", .Name, rdo228MSR010C110.Text, {.Text, Nothing})
                                Else
                                    Dim sr As System.IO.StreamReader
                                    Dim line As String
                                    Dim num As Long
                                    ' The list is emptied before reading, so numbers from an
                                    ' earlier check are not mixed with those from this file.
                                    PatientNo.Clear()
                                    ' The file is decoded with the system default encoding, so it
                                    ' must be saved in that encoding for its lines to read
                                    ' correctly.
                                    sr = New System.IO.StreamReader(.Text, System.Text.Encoding.Default)
                                    Try
                                        ' Peek returns -1 at the end of the stream, so the loop
                                        ' reads every line, including blank ones, which then fail
                                        ' TryParse.
                                        Do While sr.Peek() > -1
                                            line = sr.ReadLine()
                                            '1行ずつ読み込む 数値である場合PatientNoリストにADD
                                            If Long.TryParse(line, num) Then
                                                ' The number is re-formatted with zeros on the left
                                                ' to the length of msk178's mask, so the file
                                                ' entries match the typed patient numbers: with a
                                                ' 7-character mask, "123" and "00123" both become
                                                ' "0000123". Duplicate lines are kept. A line that
                                                ' is not a whole number is skipped.
                                                PatientNo.Add(num.ToString(New String("0"c, msk178MSR010C110.Mask.Length)))
                                            End If
                                        Loop
                                    Catch ex As Exception
                                        ' The exception is rethrown unchanged; the Finally block
                                        ' still closes the reader first.
                                        Throw
                                    Finally
                                        line = Nothing
                                        ' Close is in Finally so the file is released even when
                                        ' reading a line fails.
                                        sr.Close()
                                        sr = Nothing
                                    End Try
                                    '有効患者番号カウント判定
                                    If PatientNo.Count = 0 Then
                                        ' A file whose lines all fail to parse, or an empty file,
                                        ' leaves PatientNo empty, which is reported as E0003.
                                        frm.addErrList("E0003", .Name, rdo228MSR010C110.Text, {"患者番号が未指定の", "検索", Nothing})
                                    End If
                                End If
                            End With
                    End Select

                Case tpg231MSR010C110.Name
                    ' The ward combo is required on this page.
                    If String.IsNullOrEmpty(cmb242MSR010C110.Text) Then
                        frm.addErrList("E0001", cmb242MSR010C110.Name, "病棟", Nothing)
                    End If

                Case tpg245MSR010C110.Name
                    ' rdoName only supplies the label for the errors below; if no radio is checked
                    ' it stays Nothing and the errors carry no label.
                    Dim rdoName As String = Nothing
                    Select Case True
                        Case rdo248MSR010C110.Checked
                            rdoName = rdo248MSR010C110.Text
                        Case rdo249MSR010C110.Checked
                            rdoName = rdo249MSR010C110.Text
                        Case rdo250MSR010C110.Checked
                            rdoName = rdo250MSR010C110.Text
                    End Select
                    ' Both numeric fields are required whichever radio is selected.
                    With num256MSR010C110
                        If String.IsNullOrEmpty(.Text) Then
                            frm.addErrList("E0001", .Name, rdoName, Nothing)
                        End If
                    End With
                    With num258MSR010C110
                        If String.IsNullOrEmpty(.Text) Then
                            frm.addErrList("E0001", .Name, rdoName, Nothing)
                        End If
                    End With

                Case tpg260MSR010C110.Name
                    ' rdo263 needs a date plus a year value, while rdo269 needs two dates; if
                    ' neither radio is checked nothing on this page is checked.
                    Select Case True
                        Case rdo263MSR010C110.Checked
                            With dte264MSR010C110
                                If .DateValue.Equals(Date.MinValue) Then
                                    frm.addErrList("E0001", .Name, "日付", Nothing)
                                End If
                            End With
                            With num266MSR010C110
                                If String.IsNullOrEmpty(.Text) Then
                                    frm.addErrList("E0001", .Name, "年", Nothing)
                                End If
                            End With

                        Case rdo269MSR010C110.Checked
                            With dte271MSR010C110
                                If .DateValue.Equals(Date.MinValue) Then
                                    frm.addErrList("E0001", .Name, "日付", Nothing)
                                End If
                            End With
                            With dte273MSR010C110
                                If .DateValue.Equals(Date.MinValue) Then
                                    frm.addErrList("E0001", .Name, "日付", Nothing)
                                End If
                            End With
                    End Select

            End Select

            With CType(TopLevelControl, frmBase)
                ' With any error queued, nextErrForm is called and control leaves the With and Try
                ' without a Return, so the function yields its default value False.
                If .getErrCount > 0 Then
                    .nextErrForm()
                Else
                    Return True
                End If
            End With

        Catch ex As Exception
            Throw
        Finally
            ' Clearing frm in Finally does not affect the outcome, since the result was already
            ' decided.
            frm = Nothing
        End Try
    End Function
#End Region

#Region " 検索処理 "
    ''' <summary>
    ''' 検索処理を行う
    ''' </summary>
    ''' <param name="type">検索結果を返す</param>
    ''' <returns>検索処理結果</returns>
    ''' <remarks>検索処理</remarks>
    Public Overrides Function getSearchInfo(ByVal type As ENUM_SEARCH_TYPE) As clsMSRSearchOut
        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "getSearchInfo", "検索処理 START")
        Dim ret As clsMSRSearchOut
        Try
            ' A new result object is made on every call, so nothing from an earlier search carries
            ' over.
            ret = New clsMSRSearchOut

            '画面の項目内容を取得
            Select Case tab001MSR000C020.SelectedTab.Name
                ' Each page is paired with its own helper that fills ret; if the selected page
                ' matches none of them, ret gets only the control step below.
                Case tpg001MSR010C110.Name
                    getSearchInfo_1(ret)
                Case tpg035MSR010C110.Name
                    getSearchInfo_2(ret)
                Case tpg050MSR010C110.Name
                    getSearchInfo_3(ret)
                Case tpg174MSR010C110.Name
                    getSearchInfo_4(ret)
                Case tpg231MSR010C110.Name
                    getSearchInfo_5(ret)
                Case tpg245MSR010C110.Name
                    getSearchInfo_6(ret)
                Case tpg260MSR010C110.Name
                    getSearchInfo_7(ret)

            End Select

            ' The Control collection is emptied just before setSearchControl, so it holds only
            ' what that call adds for the selected page.
            ret.Control.Clear()

            ' setSearchControl receives the selected tab page itself together with ret, and works
            ' on ret in place.
            Call (New clsMSRSearch).setSearchControl(tab001MSR000C020.SelectedTab, ret)

            Return ret

        Catch ex As Exception
            Throw
        Finally
            ' Setting ret to Nothing here does not change what the caller receives, because the
            ' Return value was already taken before Finally runs.
            ret = Nothing
        End Try
    End Function
#End Region

End Class

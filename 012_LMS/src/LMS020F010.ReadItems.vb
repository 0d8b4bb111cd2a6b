' Loads the managed-item master into a DataTable and copies the selected grid row into the form's
' edit controls. getAllMngItem reads every item, joined to its group, ordered by item code.
' SelLTM_MNGITEM matches each grid column to a control by its DataPropertyName, so the order of
' the grid's columns does not matter. It turns database nulls into an empty string or zero through
' chkNULL and chkcolorCD_NULL. Values with no control of their own, the patient-number settings
' and the duplicate-check flag, are held in form fields.
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsDB
Imports TELREMEX


Partial Public Class LMS020F010
    Inherits LMS.LMS000F010

    ''' <summary>
    ''' 管理物テーブルデータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelLTM_MNGITEM()

        ' Holds the blue component, read from COLOR_CD_B, despite its name.
        Dim bit As Integer
        Dim green As Integer
        ' Like bit and green, this stays 0 if the grid has no matching colour column, so a missing
        ' column reads as that component being 0.
        Dim red As Integer

        Call Me.log(logLevel.DBG, "SelXTM_MNGITEM", "管理物マスタ表示 Start")

        Try


            '未選択行  
            If dgv101LMS020F010.CurrentCell Is Nothing OrElse _
                dgv101LMS020F010.CurrentCell.ColumnIndex < 0 OrElse _
                dgv101LMS020F010.CurrentCell.RowIndex < 0 Then

                ' Leaves early without clearing the controls, so they keep whatever values were
                ' shown before when no cell is selected.
                Return

            End If

            ' A grid column whose DataPropertyName is not listed below is skipped, and a listed
            ' name that has no column is never read.
            For Each col As DataGridViewColumn In dgv101LMS020F010.Columns

                Dim propertyName As String = col.DataPropertyName

                If propertyName = "MNGITEM_CD" Then
                    txt004LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEM_NM" Then
                    txt006LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)
                    ' The item name also goes onto lbl094, whose background later shows the item
                    ' colour, so the label previews the name in its colour.
                    Me.lbl094LMS020F010.Text = chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEM_RNM" Then
                    txt008LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEM_GRP_CD" Then
                    ' Selects the group by its code through cliCom. Then it keeps the text the
                    ' combo now displays, not the code, in MngItemGrp_tmp.
                    Me.cliCom.setComboValue(Me.cmb122LMS020F010, chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value))
                    Me.MngItemGrp_tmp = Me.cmb122LMS020F010.Text

                ElseIf propertyName = "DIV1TITLE" Then
                    txt011LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)
                    ' Keeps a copy of the title as loaded, apart from the text box the user may
                    ' edit afterwards.
                    Div1_Nm_tmp = txt011LMS020F010.Text

                ElseIf propertyName = "DIV1TITLE_RNM" Then
                    txt013LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DIV1TEXT_FLG" Then
                    cmb102LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DIV2TITLE" Then
                    txt020LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)
                    Div2_Nm_tmp = txt020LMS020F010.Text

                ElseIf propertyName = "DIV2TITLE_RNM" Then
                    txt022LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DIV2TEXT_FLG" Then
                    cmb104LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DATE1TITLE" Then
                    txt033LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DATE1TITLE_RNM" Then
                    txt035LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DATE1NEED_FLG" Then
                    ' Only a value that equals 0 unticks the box; any other number, for example -1
                    ' or 1, ticks it.
                    If chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value) = 0 Then
                        chk037LMS020F010.Checked = False
                    Else
                        chk037LMS020F010.Checked = True
                    End If

                ElseIf propertyName = "DATE2TITLE" Then
                    txt057LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DATE2TITLE_RNM" Then
                    txt059LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DATE2NEED_FLG" Then
                    If chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value) = 0 Then
                        chk061LMS020F010.Checked = False
                    Else
                        chk061LMS020F010.Checked = True
                    End If


                    '↓↓2014/02/21 原価対応
                ElseIf propertyName = "BYOREKINONEED_FLG" Then
                    ' This flag uses the opposite test from DATE1NEED_FLG and DATE2NEED_FLG: only
                    ' -1 ticks the box, so a stored 1 or 0 leaves it unticked.
                    If chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value) = -1 Then
                        Me.chk110LMS020F010.Checked = True
                    Else
                        Me.chk110LMS020F010.Checked = False
                    End If


                ElseIf propertyName = "MNGITEMCMB1TITLE" Then
                    txt040LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCMB1TITLE_RNM" Then
                    txt042LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCMB2TITLE" Then
                    txt052LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCMB2TITLE_RNM" Then
                    txt054LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMTEXT1TITLE" Then
                    txt064LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMTEXT1TITLE_RNM" Then
                    txt066LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMTEXT2TITLE" Then
                    txt076LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMTEXT2TITLE_RNM" Then
                    txt078LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCHK1TITLE" Then
                    txt045LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCHK1TITLE_RNM" Then

                ElseIf propertyName = "MNGITEMCHK1TITLE1" Then
                    txt049LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCHK2TITLE" Then
                    txt069LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCHK2TITLE_RNM" Then

                ElseIf propertyName = "MNGITEMCHK2TITLE1" Then
                    txt073LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCHK3TITLE" Then
                    txt081LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCHK3TITLE_RNM" Then

                ElseIf propertyName = "MNGITEMCHK3TITLE1" Then
                    txt085LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCHK4TITLE" Then
                    txt088LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMCHK4TITLE_RNM" Then

                ElseIf propertyName = "MNGITEMCHK4TITLE1" Then
                    txt092LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "COLOR_CD_R" Then
                    ' The three colour components arrive from separate columns in any order. They
                    ' are only combined after the loop.
                    red = chkcolorCD_NULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "COLOR_CD_G" Then
                    green = chkcolorCD_NULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "COLOR_CD_B" Then
                    bit = chkcolorCD_NULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DSPORDER" Then
                    num096LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "FIXED_CD1" Then
                    cmb099LMS020F010.Text = _
                    chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                    '↓2014/02/21 原価対応
                ElseIf propertyName = "BYOREKITITLE" Then
                    Me.txt107LMS020F010.Text = chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "BYOREKITITLE_RNM" Then
                    Me.txt109LMS020F010.Text = chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "DOCTORDSP_FLG" Then
                    ' As with BYOREKINONEED_FLG, only -1 counts as ticked.
                    If chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value) = -1 Then
                        Me.chk112LMS020F010.Checked = True
                    Else
                        Me.chk112LMS020F010.Checked = False
                    End If

                ElseIf propertyName = "MNGITEMTEXT3TITLE" Then
                    Me.txt115LMS020F010.Text = chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "MNGITEMTEXT3TITLE_RNM" Then
                    Me.txt117LMS020F010.Text = chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)
                    '↑↑2014/02/21 原価対応

                ElseIf propertyName = "PATIENT_NO_SET_FLG" Then
                    ' Held in a form field rather than a control, as is the duplicate-check flag
                    ' below.
                    rPatinetNoSetFlg = chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)

                ElseIf propertyName = "PATIENT_NO_STA_POS" Then
                    ' The cell value is turned into a string before chkPatientNo_NULL sees it. A
                    ' DBNull therefore reaches that helper as an empty string, because
                    ' DBNull.ToString returns "".
                    rPatinetNoStaPos = chkPatientNo_NULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value.ToString)

                ElseIf propertyName = "PATIENT_NO_DIGITS" Then
                    rPatinetNoDigits = chkPatientNo_NULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value.ToString)

                    '↓2014/03/04 次世代アジア共通 管理物重複チェック
                ElseIf propertyName = "DUPLICATION_CHK_FLG" Then
                    rDupliCationChkFlg = chkNULL(dgv101LMS020F010.Rows(dgv101LMS020F010.CurrentRow.Index).Cells(col.Index).Value)
                    '↑2014/03/04 次世代アジア共通 管理物重複チェック

                End If

            Next

            ' Builds the label colour from the three components, for example R=255, G=128, B=0
            ' gives an orange background. Color.FromArgb throws ArgumentException if a component
            ' is outside 0 to 255.
            Me.lbl094LMS020F010.BackColor = Color.FromArgb(red, green, bit)

            ' 色表示

            ' 項目名による入力可否反映
            Me.setDivTipe_Enable(1)

            ' Runs only after every control has been filled from the row, so it works on the
            ' values just loaded.
            Me.setDetailBtnEnabled()
        Catch ex As Exception
            ' Rethrows with the stack trace kept, so the caller handles any failure. Controls
            ' filled before the error keep their new values.
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Gives the text form of a grid cell, with DBNull becoming an empty string. For example, a
    ''' cell holding 5 returns "5", and a null cell returns "".
    ''' </summary>
    Private Function chkNULL(ByVal pValue As Object) As String
        Call Me.log(logLevel.DBG, "chkNULL", "DBNULL対応 START")
        Try
            ' DBNull is tested first because its string form would also be empty, but the branch
            ' makes the null case explicit.
            If Convert.DBNull.Equals(pValue) Then
                Return ""
            Else
                Return pValue.ToString
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 色コード対応
    ''' </summary>
    ''' <param name="pValue"></param>
    ''' <returns>対応後の値</returns>
    ''' <remarks></remarks>
    Private Function chkcolorCD_NULL(ByVal pValue As Object) As Integer
        ' Gives the integer value of a colour cell, with DBNull counted as 0.
        Call Me.log(logLevel.DBG, "chkcolorCD_NULL", "色コードNULL対応 START")
        Try
            If Convert.DBNull.Equals(pValue) Then
                Return Integer.Parse("0")
            Else
                ' The value passes through its string form. The cell 128 becomes "128" and then
                ' 128, while text such as "12.5" makes Integer.Parse throw FormatException.
                Return Integer.Parse(CStr(pValue))
            End If
        Catch ex As Exception
            ' Parse errors are passed to SelLTM_MNGITEM, which rethrows them as well.
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 全ての管理物テーブルのデータを返す
    ''' </summary>
    ''' <returns>内容データ() </returns>
    ''' <remarks></remarks>
    Private Function getAllMngItem() As DataTable

        ' Returns one row per managed item, with its group code, name and short name when it has a
        ' group.
        Call Me.log(logLevel.DBG, "getAllMngItem", "管理物一覧 Start")

        ' Created outside the Using block so that the filled table outlives the database object
        ' and can be returned.
        Dim odtData As New DataTable

        '*****************************************
        'SQLの作成		　　　
        'SELECT文の作成
        'FROM文の作成
        '*****************************************
        Try
            ' Using disposes the database object even when the query throws.
            Using db As New clsDB(ctlConfigData, False)

                ' The BYOREKI_NO column is derived with the title tested before the flag: a null
                ' BYOREKITITLE gives 不可 whatever the flag, flag -1 (a ticked 必須にする) gives 必須,
                ' and anything else gives 使用. The LEFT JOIN keeps items that have no group, with null group
                ' columns. DSPORDER is qualified with the item table so the item's own order is
                ' returned.
                db.setSQLDa(" SELECT MNGITEM_CD,MNGITEM_NM,MNGITEM_RNM, DIV1TITLE,DIV1TITLE_RNM,DIV1TEXT_FLG, DIV2TITLE,DIV2TITLE_RNM,DIV2TEXT_FLG, DATE1TITLE,DATE1TITLE_RNM,DATE1NEED_FLG, DATE2TITLE,DATE2TITLE_RNM,DATE2NEED_FLG, BYOREKINONEED_FLG, CASE WHEN BYOREKITITLE IS NULL THEN '不可' WHEN BYOREKINONEED_FLG = -1 THEN '必須' ELSE '使用' END AS BYOREKI_NO, MNGITEMCMB1TITLE,MNGITEMCMB1TITLE_RNM, MNGITEMCMB2TITLE,MNGITEMCMB2TITLE_RNM, MNGITEMTEXT1TITLE,MNGITEMTEXT1TITLE_RNM, MNGITEMTEXT2TITLE,MNGITEMTEXT2TITLE_RNM, MNGITEMCHK1TITLE,MNGITEMCHK1TITLE_RNM,MNGITEMCHK1TITLE1, MNGITEMCHK2TITLE,MNGITEMCHK2TITLE_RNM,MNGITEMCHK2TITLE1, MNGITEMCHK3TITLE,MNGITEMCHK3TITLE_RNM,MNGITEMCHK3TITLE1, MNGITEMCHK4TITLE,MNGITEMCHK4TITLE_RNM,MNGITEMCHK4TITLE1, COLOR_CD_R,COLOR_CD_G,COLOR_CD_B,  LTM_MNGITEM.DSPORDER,FIXED_CD1,  BYOREKITITLE,BYOREKITITLE_RNM,DOCTORDSP_FLG,MNGITEMTEXT3TITLE,MNGITEMTEXT3TITLE_RNM, GRP.MNGITEM_GRP_CD, GRP.MNGITEM_GRP_NM, GRP.MNGITEM_GRP_RNM, PATIENT_NO_SET_FLG,PATIENT_NO_STA_POS,PATIENT_NO_DIGITS,DUPLICATION_CHK_FLG FROM LTM_MNGITEM LEFT JOIN LTM_MNGITEM_GRP GRP ON LTM_MNGITEM.MNGITEM_GRP_CD=GRP.MNGITEM_GRP_CD ORDER BY MNGITEM_CD ASC", False)
                'SQL実行（一覧表用）
                db.execQueryDa(odtData)

            End Using
        Catch ex As Exception
            ' Rethrows after the Using block has already disposed the database object. The caller
            ' receives the error instead of a partly filled table.
            Throw
        End Try

        ' The names selected in this query are the same names SelLTM_MNGITEM looks for in the
        ' grid's DataPropertyName. Renaming a column here without changing that method stops it
        ' from being copied into its control.
        Return odtData

    End Function

End Class

Imports TELREMEX

Partial Public Class MSR010C020
    Inherits MSR.MSR000C020

    ''' <summary>
    ''' 医療機関マスター検索子画面呼び出し処理
    ''' </summary>
    ''' <param name="ctlName">実行コントロール名</param>
    Private Sub MedAgencyFromProc(ctlName As String)
        DirectCast(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "MedAgencyFromProc", "医療機関検索処理 START")

        Try
            fBRIVIVEL100F010 = Nothing
            ' The calling field's name is passed in so that rcvData can route the chosen value
            ' back to that same field.
            fBRIVIVEL100F010 = New BRIVIVEL.BRIVIVEL100F010(ctlName)

            'キー移動で画面遷移
            DirectCast(TopLevelControl, TELREMEX.frmBase).nextForm(fBRIVIVEL100F010)

        Catch ex As Exception
            DirectCast(TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 検索条件をすべてクリア
    ''' </summary>
    Public Overrides Sub Clear(Optional Focus As Boolean = True)
        DirectCast(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "Clear", "検索条件をすべてクリア START")
        Try
            ' The label shows the name that goes with the patient number; it is cleared here along
            ' with the other criteria.
            lbl030MSR010C020.Text = Nothing
            MyBase.Clear(Focus)

        Catch ex As Exception
            ' Rethrow keeps the original stack trace for the caller.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ファンクション動作
    ''' </summary>
    Public Overrides Function F1KeyProc() As Boolean
        Try
            ' Only the focused field decides which lookup opens; fields not listed fall back to
            ' the base handling.
            Select Case ActiveControl.Name
                Case cmb426MSR010C020.Name, cmb439MSR010C020.Name
                    MedAgencyFromProc(ActiveControl.Name)
                Case msk029MSR010C020.Name
                    BasicFromProc()
                Case Else
                    Return MyBase.F1KeyProc
            End Select
            ' True means F1 was handled here.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' フォームリターン値受渡処理
    ''' </summary>
    ''' <param name="ret">フォームからの戻り値</param>
    ''' <param name="de">key:遷移元コントロール名
    ''' value:返り値
    ''' </param>
    Public Overrides Sub rcvData(ret As frmBase.Enum_FormReturn, de As System.Collections.DictionaryEntry)
        DirectCast(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "rcvData", "画面遷移から戻ってきたときの処理 START")

        Try
            ' The key is the name of the field that opened the lookup, so it picks which field
            ' receives the result.
            Select Case de.Key
                Case msk029MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        ' Value is late-bound here: the returned object must expose PATIENT_NO and
                        ' PATIENT_NM, or this fails at run time.
                        msk029MSR010C020.Text = de.Value.PATIENT_NO
                        lbl030MSR010C020.Text = de.Value.PATIENT_NM
                        msk029MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL010F010 Is Nothing Then
                        fBRIVIVEL010F010.Dispose()
                    End If

                Case cmb426MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        ' For medical-institution lookups the returned value is the selection
                        ' itself and is set directly as SelectedValue.
                        cmb426MSR010C020.SelectedValue = de.Value
                        cmb426MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL100F010 Is Nothing Then
                        ' The lookup form is disposed whether the user chose a value or cancelled.
                        fBRIVIVEL100F010.Dispose()
                    End If

                Case cmb439MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        cmb439MSR010C020.SelectedValue = de.Value
                        cmb439MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL100F010 Is Nothing Then
                        fBRIVIVEL100F010.Dispose()
                    End If

                Case cmb564MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        cmb564MSR010C020.SelectedValue = de.Value
                        cmb564MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL100F010 Is Nothing Then
                        fBRIVIVEL100F010.Dispose()
                    End If

                Case cmb577MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        cmb577MSR010C020.SelectedValue = de.Value
                        cmb577MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL100F010 Is Nothing Then
                        fBRIVIVEL100F010.Dispose()
                    End If

            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' コントロールロード（検索条件入力コントロールの登録）
    ''' </summary>
    Private Sub MSR010C020_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
        DirectCast(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, "MSR010C020_Load", "コントロールロード START")
        Try
            setSearchList()
            For Each ctls As clsMSRSearchInp() In {CONTROLS_001, CONTROLS_002, CONTROLS_003, CONTROLS_004, CONTROLS_005, CONTROLS_006, CONTROLS_007, CONTROLS_008}
                setSearchList(ctls)
            Next
        Catch ex As Exception
            DirectCast(TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 患者検索子画面呼び出し処理（関連患者）
    ''' </summary>
    Private Sub BasicFromProc()
        fBRIVIVEL010F010 = New BRIVIVEL.BRIVIVEL010F010(msk029MSR010C020.Name, msk029MSR010C020.Name, BRIVIVEL.BRIVIVEL010F010.Enum_BRIVIVEL010F010_Prd.prdM)
        DirectCast(TopLevelControl, TELREMEX.frmBase).nextForm(fBRIVIVEL010F010)
    End Sub

    ''' <summary>
    ''' 検索ボタン（関連患者・職員・医療機関）
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btn028MSR010C020.Click, btn098MSR010C020.Click, btn278MSR010C020.Click, btn536MSR010C020.Click, btn425MSR010C020.Click, btn438MSR010C020.Click, btn563MSR010C020.Click, btn576MSR010C020.Click
        Try
            Select Case DirectCast(sender, Control).Name
                Case btn028MSR010C020.Name : BasicFromProc()
                Case btn098MSR010C020.Name : StaffFormProc(cmb099MSR010C020)
                Case btn278MSR010C020.Name : StaffFormProc(cmb279MSR010C020)
                Case btn536MSR010C020.Name : StaffFormProc(cmb537MSR010C020)
                Case btn425MSR010C020.Name : MedAgencyFromProc(cmb426MSR010C020.Name)
                Case btn438MSR010C020.Name : MedAgencyFromProc(cmb439MSR010C020.Name)
                Case btn563MSR010C020.Name : MedAgencyFromProc(cmb564MSR010C020.Name)
                Case btn576MSR010C020.Name : MedAgencyFromProc(cmb577MSR010C020.Name)
            End Select
        Catch ex As Exception
            DirectCast(TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 関連患者番号入力終了（患者名を表示）
    ''' </summary>
    Private Sub msk029MSR010C020_Validated(sender As Object, e As EventArgs) Handles msk029MSR010C020.Validated
        Try
            Dim nm As String = Nothing
            Call New TELREMEX.clsQUAVOTEC_BASICINFO().isExist(msk029MSR010C020.Text.Trim, nm)
            lbl030MSR010C020.Text = nm
        Catch ex As Exception
            DirectCast(TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

End Class

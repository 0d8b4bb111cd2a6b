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

End Class

''' <summary>
''' Opens the staff selection form (BRIVIVEL030F010) on top of a caller form through four
''' dspStaffForm overloads. Two overloads pass the two link targets as control names and two pass
''' them as Control objects. The six-argument overloads also forward deptnm to the form's
''' constructor. Each overload maps pDspMode to the form's execution mode: eIns gives
''' Enum_ExeMode.eIns, and any other value, including an integer outside the enum, gives eReference.
''' The caller form is cast to TELREMEX.frmBase and receives the new form through nextForm.
''' Exceptions are rethrown unchanged, and the Finally block only clears the local reference after
''' nextForm has been handed the form.
''' </summary>
Public Class clsStaff
Public Enum Enum_DspMode
    eIns = 1
    eReference = 2
End Enum


    ''' <summary>
    ''' pForm must be an TELREMEX.frmBase, or the assignment to cForm fails at run time with
    ''' InvalidCastException.
    ''' </summary>
    Public Sub dspStaffForm(ByVal pForm As System.Windows.Forms.Form, ByVal pLinkCtlNm1 As String, ByVal pLinkCtlNm2 As String, ByVal pDspMode As Enum_DspMode, ByVal docmode As Boolean)
        Dim cfrmBRIVIVEL030F010 As BRIVIVEL030F010
        Dim cForm As TELREMEX.frmBase

        cForm = pForm
        '-----------------------------------------------------------
        '機能      : 担当者選択画面を表示する
        '-----------------------------------------------------------
        ' 処理
        Try
            If pDspMode = Enum_DspMode.eIns Then
                cfrmBRIVIVEL030F010 = New BRIVIVEL030F010(pLinkCtlNm1, pLinkCtlNm2, BRIVIVEL030F010.Enum_ExeMode.eIns, docmode)
            Else
                cfrmBRIVIVEL030F010 = New BRIVIVEL030F010(pLinkCtlNm1, pLinkCtlNm2, BRIVIVEL030F010.Enum_ExeMode.eReference, docmode)
            End If
            cForm.nextForm(cfrmBRIVIVEL030F010)

        Catch ex As Exception
            '失敗
            Throw
        Finally
            cfrmBRIVIVEL030F010 = Nothing
        End Try

    End Sub

    Public Sub dspStaffForm(ByVal pForm As System.Windows.Forms.Form, ByVal pLinkCtlNm1 As System.Windows.Forms.Control, ByVal pLinkCtlNm2 As System.Windows.Forms.Control, ByVal pDspMode As Enum_DspMode, ByVal docmode As Boolean)
        Dim cfrmBRIVIVEL030F010 As BRIVIVEL030F010
        Dim cForm As TELREMEX.frmBase

        cForm = pForm
        '-----------------------------------------------------------
        '機能      : 担当者選択画面を表示する
        '-----------------------------------------------------------
        ' 処理
        Try
            If pDspMode = Enum_DspMode.eIns Then
                cfrmBRIVIVEL030F010 = New BRIVIVEL030F010(pLinkCtlNm1, pLinkCtlNm2, BRIVIVEL030F010.Enum_ExeMode.eIns, docmode)
            Else
                cfrmBRIVIVEL030F010 = New BRIVIVEL030F010(pLinkCtlNm1, pLinkCtlNm2, BRIVIVEL030F010.Enum_ExeMode.eReference, docmode)
            End If
            cForm.nextForm(cfrmBRIVIVEL030F010)

        Catch ex As Exception
            '失敗
            Throw
        Finally
            cfrmBRIVIVEL030F010 = Nothing
        End Try

    End Sub

    Public Sub dspStaffForm(ByVal pForm As System.Windows.Forms.Form, ByVal pLinkCtlNm1 As String, ByVal pLinkCtlNm2 As String, ByVal pDspMode As Enum_DspMode, ByVal docmode As Boolean, ByVal deptnm As String)
        Dim cfrmBRIVIVEL030F010 As BRIVIVEL030F010
        Dim cForm As TELREMEX.frmBase

        cForm = pForm
        '-----------------------------------------------------------
        '機能      : 担当者選択画面を表示する
        '-----------------------------------------------------------
        ' 処理
        Try
            If pDspMode = Enum_DspMode.eIns Then
                cfrmBRIVIVEL030F010 = New BRIVIVEL030F010(pLinkCtlNm1, pLinkCtlNm2, BRIVIVEL030F010.Enum_ExeMode.eIns, docmode, deptnm)
            Else
                cfrmBRIVIVEL030F010 = New BRIVIVEL030F010(pLinkCtlNm1, pLinkCtlNm2, BRIVIVEL030F010.Enum_ExeMode.eReference, docmode, deptnm)
            End If
            cForm.nextForm(cfrmBRIVIVEL030F010)

        Catch ex As Exception
            '失敗
            Throw
        Finally
            cfrmBRIVIVEL030F010 = Nothing
        End Try

    End Sub

    Public Sub dspStaffForm(ByVal pForm As System.Windows.Forms.Form, ByVal pLinkCtlNm1 As System.Windows.Forms.Control, ByVal pLinkCtlNm2 As System.Windows.Forms.Control, ByVal pDspMode As Enum_DspMode, ByVal docmode As Boolean, ByVal deptnm As String)
        Dim cfrmBRIVIVEL030F010 As BRIVIVEL030F010
        Dim cForm As TELREMEX.frmBase

        cForm = pForm
        '-----------------------------------------------------------
        '機能      : 担当者選択画面を表示する
        '-----------------------------------------------------------
        ' 処理
        Try
            If pDspMode = Enum_DspMode.eIns Then
                cfrmBRIVIVEL030F010 = New BRIVIVEL030F010(pLinkCtlNm1, pLinkCtlNm2, BRIVIVEL030F010.Enum_ExeMode.eIns, docmode, deptnm)
            Else
                cfrmBRIVIVEL030F010 = New BRIVIVEL030F010(pLinkCtlNm1, pLinkCtlNm2, BRIVIVEL030F010.Enum_ExeMode.eReference, docmode, deptnm)
            End If
            cForm.nextForm(cfrmBRIVIVEL030F010)

        Catch ex As Exception
            '失敗
            Throw
        Finally
            cfrmBRIVIVEL030F010 = Nothing
        End Try

    End Sub
End Class

Imports TELREMEX
Imports XCM.clsCOMUtilities
Imports XCM.clsXMLConverter
Imports XCM.clsXMLConverterOption


''' <summary>
''' [XMLˮN׬7″ȹX/S/GClass۰ʨ̳ͣ«६s̳W٥ϧ«-_Class.csִѦĳʺ@лxAת۰ʧ].
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_OPE
    Inherits clsRALMEVO_IMP_LOG


    ''' <summary>
    ''' ѥ\-5,#ib.
    ''' </summary>
    ''' <returns></returns>
    Public Property DATA_TYPE As String

    ''' <summary>
    ''' Լ٦ID.
    ''' </summary>
    ''' <returns></returns>
    Public Property PATIENT_NO As String

    ''' <summary>
    ''' {Ns.
    ''' </summary>
    ''' <returns></returns>
    Public Property DEPT_CD As String

    ''' <summary>
    ''' 3J/URo/.
    ''' </summary>
    ''' <returns></returns>
    Public Property HSP_DT As String

    ''' <summary>
    ''' 38ż,ib.
    ''' </summary>
    ''' <returns></returns>
    Public Property INFO_DIV As String


    ''' <summary>
    ''' [ICD9CMN׬7ˮZ:H21, ᯦d:-b8׾.
    ''' </summary>
    ''' <returns></returns>
    Public Property ICD9CM_CD As String

    ''' <summary>
    ''' i¤f!<br></br>
    ''' ´ݶ¤f!<br></br>
    ''' ٥@¤f!<br></br>
    ''' ˦u[¤f!<br></br>
    ''' ܶ[¤f!<br></br>
    ''' ACPF׶[¤f!.    
    ''' </summary>
    ''' <returns></returns>
    Public Property MAIN_DIV_CD As String

    ''' <summary>
    ''' ¶ڱoW,ib.
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_NM As String

    ''' <summary>
    ''' 'ܶ/ܶU.
    ''' ڱoii<br></br>
    ''' (1:ܶis)<br></br>
    ''' (2:ܶb)<br></br>
    ''' (3:ܶUbη|ܯ)<br></br>
    ''' (3:ܶU).
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_DT As String

    ''' <summary>
    ''' Like every property here, this is a plain string with no format check; empty means no
    ''' value was set.
    ''' </summary>
    Public Property OPE_TIME As String

    '2016/09/26 SĲ@إ[WIpuM涰 START
    ''' <summary>
    ''' {.
    ''' </summary>
    ''' <returns></returns>
    Public Property END_DT As String
    '2016/09/26 SĲ@إ[WIpuM涰 END

    '2016/09/26 SĲ@إ[WIpuM涰 START
    ''' <summary>
    ''' {ɶ.
    ''' </summary>
    ''' <returns></returns>
    Public Property END_TIME As String
    '2016/09/26 SĲ@إ[WIpuM涰 END

    ''' <summary>
    ''' ܶļ.
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_COUNT_CD As String

    ''' <summary>
    ''' ܶؼxޥͧO :2016/01/01    SĲ@KLTaPDFGhu
    ''' ܶؼxŧOR.
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_PART_CD As String


    '2016/01/13 SĲ@[WA|W,P[J]\ 
    ''' <summary>
    ''' nޤH1-ieWA|.
    ''' </summary>
    ''' <returns></returns>
    Public Property ASST_DIV1 As String

    ''' <summary>
    ''' CΦ1 
    ''' </summary>
    ''' <returns></returns>
    Public Property ASST_DIV2 As String


    ''' <summary>
    ''' Ƶ1.
    ''' </summary>
    ''' <returns></returns>
    Public Property REMARKS1 As String

    '2016/02/02 SĲ@Ƶ2 @

    ''' <summary>
    ''' Ƶ12.
    ''' </summary>
    ''' <returns></returns>
    Public Property REMARKS2 As String

    ''' <summary>
    ''' qKeyֽXKKO֥.
    ''' </summary>
    ''' <returns></returns>
    Public Property K_CD As String

    ''' <summary>
    ''' ޲zs .
    ''' </summary>
    ''' <returns></returns>
    Public Property MNG_NO As String

    ''' <summary>
    ''' j.
    ''' </summary>
    ''' <returns></returns>
    Public Property ANESTHESIA_DIV1 As String

    ''' <summary>
    ''' jɶ.
    ''' </summary>
    ''' <returns></returns>
    Public Property ANESTHESIA_TIME As String

    ''' <summary>
    ''' jk:̦n
    ''' </summary>
    ''' <returns></returns>
    Public Property ANESTHESIA_DIV2 As String


    ''' <summary>
    ''' Pܭqι
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_DOCTOR_DIV1 As String

    ''' <summary>
    ''' PܭqlʡPܶűus½X
    ''' </summary>
    ''' <returns></returns>
    Public Property DOCTOR_CD1 As String

    ''' <summary>
    ''' Οm ŭq
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_DOCTOR_DIV2 As String

    ''' <summary>
    ''' Οmlʡɶűus½X
    ''' </summary>
    ''' <returns></returns>
    Public Property DOCTOR_CD2 As String

    ''' <summary>
    ''' Pܭq 
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_DOCTOR_DIV3 As String

    ''' <summary>
    ''' PܭqlʡPܶűus½X
    ''' </summary>
    ''' <returns></returns>
    Public Property DOCTOR_CD3 As String

    ''' <summary>
    ''' Pܭq 
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_DOCTOR_DIV4 As String

    ''' <summary>
    ''' PܭqlʡPܶűus½X
    ''' </summary>
    ''' <returns></returns>
    Public Property DOCTOR_CD4 As String

    ''' <summary>
    ''' Pܭq 
    ''' </summary>
    ''' <returns></returns>
    Public Property OPE_DOCTOR_DIV5 As String

    ''' <summary>
    ''' PܭqlʡPܶűus½X
    ''' </summary>
    ''' <returns></returns>
    Public Property DOCTOR_CD5 As String
    ''' <summary>
    ''' Slots 6 to 10 use the same pairing as slots 1 to 5: OPE_DOCTOR_DIVn goes with
    ''' DOCTOR_CDn, so the record holds at most ten doctors.
    ''' </summary>
    Public Property OPE_DOCTOR_DIV6 As String
    Public Property DOCTOR_CD6 As String
    Public Property OPE_DOCTOR_DIV7 As String
    Public Property DOCTOR_CD7 As String
    Public Property OPE_DOCTOR_DIV8 As String
    Public Property DOCTOR_CD8 As String
    Public Property OPE_DOCTOR_DIV9 As String
    Public Property DOCTOR_CD9 As String
    Public Property OPE_DOCTOR_DIV10 As String
    Public Property DOCTOR_CD10 As String


    '''<summary>
    '''&{IN:	@eÿ					
    '''{IN:	s¸|					
    ''' </summary>
    ''' <returns></returns>
    Public Property AFTER_OPE_CMPC_CHK As String

    '-5H_
    Public Property HSP_OPE_CD As String

    'kgICD10N׬7ˮZ:H00, ᯦d:-b6׾.
    Public Property SPT_DISEASE_ICD10_CD As String

    'kgWٶ¿ż,ib. 
    Public Property SPT_DISEASE_NM As String

    '_d`01
    Public Property SPARE01 As String

    '_d`02
    Public Property SPARE02 As String

    '_d`03
    Public Property SPARE03 As String

    '_d`04
    Public Property SPARE04 As String

    '_d`05
    Public Property SPARE05 As String

    '_d`06
    Public Property SPARE06 As String

    '_d`07
    Public Property SPARE07 As String

    '_d`08
    Public Property SPARE08 As String

    '{ѦҥXсX/Stb׾,ib. 

    ''' <summary>
    ''' M儨N.
    ''' </summary>
    ''' <returns></returns>
    Public Property PLAN_EMERGENCY_CD As String

    '2016/09/09 SĲ JCo}Xuɦ jD өί 边d  START

    ''' <summary>
    ''' Timeout.
    ''' </summary>
    ''' <returns></returns>
    Public Property TIME_OUT_FLG As String

    ''' <summary>
    ''' ASA-PSIN.
    ''' </summary>
    ''' <returns></returns>
    Public Property ASA_PS_GRP_CD As String

    '2016/09/09 SĲ JCo}Xuɦ jD өί 边d  END

    ''' <summary>
    ''' qƶq.
    ''' </summary>
    ''' <returns></returns>
    Public Property BLEEDING_VOLUME As String

    ''' <summary>
    ''' 浡׶q.
    ''' </summary>
    ''' <returns></returns>
    Public Property BLOOD_TRAN_VOLUME As String


    ''' <summary>
    ''' The base constructor runs first, then clear sets every property to String.Empty, so a
    ''' new record never exposes Nothing to its callers. Because the class is NotInheritable,
    ''' this call always reaches the override below.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Call Me.clear()
    End Sub

    ''' <summary>
    ''' Resets the base fields first, then every property declared here to String.Empty. A
    ''' property added to this class must also be added here and in Dispose, or it keeps its old
    ''' value across a reset and stays set after dispose.
    ''' </summary>
    Public Overrides Sub clear()
        MyBase.clear()

        Me.DATA_TYPE = String.Empty
        Me.PATIENT_NO = String.Empty
        Me.DEPT_CD = String.Empty
        Me.HSP_DT = String.Empty
        Me.INFO_DIV = String.Empty
        Me.ICD9CM_CD = String.Empty
        Me.MAIN_DIV_CD = String.Empty
        Me.OPE_NM = String.Empty
        Me.OPE_DT = String.Empty
        ' OPE_TIME and the END_DT and END_TIME pair below are cleared separately from OPE_DT,
        ' so a date can be set without a time and the reverse.
        Me.OPE_TIME = String.Empty
        '2016/09/26 SĲ@إ[WIpuM涰 START
        Me.END_DT = String.Empty
        '2016/09/26 SĲ@إ[WIpuM涰 END
        '2016/09/26 SĲ@إ[WIpuM涰 START
        Me.END_TIME = String.Empty
        '2016/09/26 SĲ@إ[WIpuM涰 END
        Me.OPE_COUNT_CD = String.Empty
        '2016/01/01 SĲ@إ[WIpuM涰  @START
        Me.OPE_PART_CD = String.Empty
        '2016/01/01 SĲ@إ[WIpuM涰  @END
        Me.ASST_DIV1 = String.Empty
        Me.ASST_DIV2 = String.Empty
        Me.REMARKS1 = String.Empty
        '2016/02/02 SĲ@إ[WIpuM涰  @START
        Me.REMARKS2 = String.Empty
        '2016/02/02 SĲ@إ[WIpuM涰  @END
        Me.K_CD = String.Empty
        ' MNG_NO is cleared with the rest, so after a reset no record keeps the previous
        ' number.
        Me.MNG_NO = String.Empty
        Me.ANESTHESIA_DIV1 = String.Empty
        Me.ANESTHESIA_TIME = String.Empty
        Me.ANESTHESIA_DIV2 = String.Empty
        ' The doctor pairs are cleared together, 1 through 10, so no half-filled pair survives
        ' a reset.
        Me.OPE_DOCTOR_DIV1 = String.Empty
        Me.DOCTOR_CD1 = String.Empty
        Me.OPE_DOCTOR_DIV2 = String.Empty
        Me.DOCTOR_CD2 = String.Empty
        Me.OPE_DOCTOR_DIV3 = String.Empty
        Me.DOCTOR_CD3 = String.Empty
        Me.OPE_DOCTOR_DIV4 = String.Empty
        Me.DOCTOR_CD4 = String.Empty
        Me.OPE_DOCTOR_DIV5 = String.Empty
        Me.DOCTOR_CD5 = String.Empty
        Me.OPE_DOCTOR_DIV6 = String.Empty
        Me.DOCTOR_CD6 = String.Empty
        Me.OPE_DOCTOR_DIV7 = String.Empty
        Me.DOCTOR_CD7 = String.Empty
        Me.OPE_DOCTOR_DIV8 = String.Empty
        Me.DOCTOR_CD8 = String.Empty
        Me.OPE_DOCTOR_DIV9 = String.Empty
        Me.DOCTOR_CD9 = String.Empty
        Me.OPE_DOCTOR_DIV10 = String.Empty
        Me.DOCTOR_CD10 = String.Empty
        Me.AFTER_OPE_CMPC_CHK = String.Empty
        '2016/04/12 @SĲ@sWHSP_OPE_CD,SPT_DISEASE_ICD10_CD,SPT_DISEASE_NM,SPARE01,
        '           @@@@@@@@@@SPARE02,SPARE03,SPARE04,SPARE05,SPARE06,SPARE07,SPARE08A[WIpuM涰  @START
        Me.HSP_OPE_CD = String.Empty
        Me.SPT_DISEASE_ICD10_CD = String.Empty
        Me.SPT_DISEASE_NM = String.Empty
        ' Spare fields are cleared like the rest, so a reused record never carries spare
        ' values over from its previous contents.
        Me.SPARE01 = String.Empty
        Me.SPARE02 = String.Empty
        Me.SPARE03 = String.Empty
        Me.SPARE04 = String.Empty
        Me.SPARE05 = String.Empty
        Me.SPARE06 = String.Empty
        Me.SPARE07 = String.Empty
        Me.SPARE08 = String.Empty
        '2016/04/12 @SĲ@sWHSP_OPE_CD,SPT_DISEASE_ICD10_CD,SPT_DISEASE_NM,SPARE01,
        '           @@@@@@@@@@SPARE02,SPARE03,SPARE04,SPARE05,SPARE06,SPARE07,SPARE08Aإ[WIpuM涰  @END

        Me.PLAN_EMERGENCY_CD = String.Empty

        '2016/09/09 SĲ JCo}Xuɦ jD өί 边d  START
        Me.TIME_OUT_FLG = String.Empty
        Me.ASA_PS_GRP_CD = String.Empty
        '2016/09/09 SĲ JCo}Xuɦ jD өί 边d  END

        Me.BLEEDING_VOLUME = String.Empty
        Me.BLOOD_TRAN_VOLUME = String.Empty

    End Sub

#Region "IDisposable Support"

    ''' <summary>
    ''' Fields are released only on the first call and only when disposing is True. When
    ''' disposing is False, the properties are left as they are and control goes straight to the
    ''' base. After this runs the properties read as Nothing, not String.Empty, so code that
    ''' relies on the empty-string rule must not read a disposed record.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue is read from the base class, and this override never sets it itself.
        If Not Me.disposedValue Then
            If disposing Then
                ' This is the only place the class leaves a property as Nothing; calling clear
                ' again would restore String.Empty in every field.
                Me.DATA_TYPE = Nothing
                Me.PATIENT_NO = Nothing
                Me.DEPT_CD = Nothing
                Me.HSP_DT = Nothing
                Me.INFO_DIV = Nothing
                Me.ICD9CM_CD = Nothing
                Me.MAIN_DIV_CD = Nothing
                Me.OPE_NM = Nothing
                Me.OPE_DT = Nothing
                Me.OPE_TIME = Nothing
                '2016/09/26 SĲ@إ[WIpuM涰 START
                Me.END_DT = Nothing
                '2016/09/26 SĲ@إ[WIpuM涰 END
                '2016/09/26 SĲ@إ[WIpuM涰 START
                Me.END_TIME = Nothing
                '2016/09/26 SĲ@إ[WIpuM涰 END
                Me.OPE_COUNT_CD = Nothing
                '2016/01/01 SĲ@إ[WIpuM涰  @START
                Me.OPE_PART_CD = Nothing
                '2016/01/01 SĲ@إ[WIpuM涰  @END
                Me.ASST_DIV1 = Nothing
                Me.ASST_DIV2 = Nothing
                Me.REMARKS1 = Nothing
                '2016/02/02 SĲ@إ[WIpuM涰  @START
                Me.REMARKS2 = Nothing
                '2016/02/02 SĲ@إ[WIpuM涰  @END
                Me.K_CD = Nothing
                Me.MNG_NO = Nothing
                Me.ANESTHESIA_DIV1 = Nothing
                Me.ANESTHESIA_TIME = Nothing
                Me.ANESTHESIA_DIV2 = Nothing
                Me.OPE_DOCTOR_DIV1 = Nothing
                Me.DOCTOR_CD1 = Nothing
                Me.OPE_DOCTOR_DIV2 = Nothing
                Me.DOCTOR_CD2 = Nothing
                Me.OPE_DOCTOR_DIV3 = Nothing
                Me.DOCTOR_CD3 = Nothing
                Me.OPE_DOCTOR_DIV4 = Nothing
                Me.DOCTOR_CD4 = Nothing
                Me.OPE_DOCTOR_DIV5 = Nothing
                Me.DOCTOR_CD5 = Nothing
                Me.OPE_DOCTOR_DIV6 = Nothing
                Me.DOCTOR_CD6 = Nothing
                Me.OPE_DOCTOR_DIV7 = Nothing
                Me.DOCTOR_CD7 = Nothing
                Me.OPE_DOCTOR_DIV8 = Nothing
                Me.DOCTOR_CD8 = Nothing
                Me.OPE_DOCTOR_DIV9 = Nothing
                Me.DOCTOR_CD9 = Nothing
                Me.OPE_DOCTOR_DIV10 = Nothing
                Me.DOCTOR_CD10 = Nothing
                Me.AFTER_OPE_CMPC_CHK = Nothing
                '2016/04/12 @SĲ@sWHSP_OPE_CD,SPT_DISEASE_ICD10_CD,SPT_DISEASE_NM,SPARE01,
                '           @@@@@@@@@@SPARE02,SPARE03,SPARE04,SPARE05,SPARE06,SPARE07,SPARE08A[WIpuM涰  @START
                Me.HSP_OPE_CD = Nothing
                Me.SPT_DISEASE_ICD10_CD = Nothing
                Me.SPT_DISEASE_NM = Nothing
                Me.SPARE01 = Nothing
                Me.SPARE02 = Nothing
                Me.SPARE03 = Nothing
                Me.SPARE04 = Nothing
                Me.SPARE05 = Nothing
                Me.SPARE06 = Nothing
                Me.SPARE07 = Nothing
                Me.SPARE08 = Nothing
                '2016/04/12 @SĲ@sWHSP_OPE_CD,SPT_DISEASE_ICD10_CD,SPT_DISEASE_NM,SPARE01,
                '           @@@@@@@@@@SPARE02,SPARE03,SPARE04,SPARE05,SPARE06,SPARE07,SPARE08Aإ[WIpuM涰  @END

                Me.PLAN_EMERGENCY_CD = Nothing

                '2016/09/09 SĲ JCo}Xuɦ jD өί 边d  START
                Me.TIME_OUT_FLG = Nothing
                Me.ASA_PS_GRP_CD = Nothing
                '2016/09/09 SĲ JCo}Xuɦ jD өί 边d  END

                Me.BLEEDING_VOLUME = Nothing
                Me.BLOOD_TRAN_VOLUME = Nothing
            End If
        End If
        ' The base Dispose is called on every path, including repeat calls and the disposing
        ' False case, so the base handles its own repeat calls.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class

''' <summary>
''' Declarations the importers name (values from the setting
''' summaries in TELREMEX.datEnv and from the flag columns they are written to: 0 = off, 1 = on).
''' </summary>
Partial Public Class clsRALMEVO_BT4

#Region "取込結果フラグ・エラーコード"
    ''' <summary>
    ''' The result flags are strings, so compare them with strings, not with the enums below.
    ''' cstERR_FLG_CORRECT, conSUCCESS and CST_FLG_OFF hold the same text, and so do the three "1"
    ''' constants.
    ''' </summary>
    Protected Const cstERR_FLG_CORRECT As String = "0"   '正常
    Protected Const cstERR_FLG_ERR As String = "1"       'エラー
    Protected Const conSUCCESS As String = "0"
    Protected Const conERR As String = "1"
    ''' <summary>
    ''' The error codes are plain strings with no message attached to them here.
    ''' </summary>
    Protected Const conE0003 As String = "E0003"
    Protected Const conE0015 As String = "E0015"
    Protected Const conE0026 As String = "E0026"
    Protected Const conE0028 As String = "E0028"
    Protected Const conE0035 As String = "E0035"
    Protected Const conE0036 As String = "E0036"
    Protected Const conE0037 As String = "E0037"
    Protected Const CST_FLG_OFF As String = "0"
    Protected Const CST_FLG_ON As String = "1"
#End Region

#Region "フラグ"
    ''' <summary>
    ''' Enum_FLG, enumFlg and enumReadmissionFlg share the values 0 and 1. CInt(Enum_FLG.eON) is 1,
    ''' which equals CST_FLG_ON only after it is converted to a string.
    ''' </summary>
    Protected Enum Enum_FLG
        eOFF = 0
        eON = 1
    End Enum
    Protected Enum enumFlg
        Invalid = 0
        Valid = 1
    End Enum
    Protected Enum enumReadmissionFlg
        Invalid = 0
        Valid = 1
    End Enum
    ''' <summary>
    ''' Here 0 is 転科・兼科 and 1 is 入院, so 0 names a kind of record rather than meaning off.
    ''' </summary>
    Protected Enum enumHspFlg
        TenkaKenka = 0      '転科・兼科
        Nyuin = 1           '入院
    End Enum
    Protected Enum Enum_Hsp_Flg
        NotHsp = 0
        Hsp = 1
    End Enum
    Protected Enum Enum_HSP_DAT_FLG
        NotOutHsp = 0
        OutHsp = 1
    End Enum
    ''' <summary>
    ''' Only 1 is named, so a stored 0 converts to an unnamed value of this type rather than
    ''' failing.
    ''' </summary>
    Protected Enum clnHspFlg
        outHspChnag = 1     '退院
    End Enum
    Protected Enum clnMainFlg
        main = 1
    End Enum
    ''' <summary>
    ''' The nested enum is reached as cDeciArea.eMainWardFlg.G_MAIN and holds the same 0 and 1 as
    ''' Enum_MAIN_DPM_FLG.
    ''' </summary>
    Protected Class cDeciArea
        Public Enum eMainWardFlg
            G_SUB = 0
            G_MAIN = 1
        End Enum
    End Class
    Protected Enum Enum_MAIN_DPM_FLG
        NotMain = 0
        MainDpm = 1
    End Enum
    Protected Enum Enum_MAIN_WARD_FLG
        MainWard = 1
    End Enum
    Protected Enum Enum_MAIN_DOCTOR_FLG
        Doctor = 1
    End Enum
    Protected Enum Enum_READMISSION_FLG
        NotReAdmission = 0
    End Enum
    Protected Enum Enum_EXCLUDE_STATISTICS_FLG
        Exclude = 1
    End Enum
    Protected Enum Enum_DiseaseReadmission_FLG
        NotReadmission = 0
    End Enum
    Protected Enum Enum_CHANGE_DEPT_CHK
        ChangeNotDept = 0
        changeDept = 1
    End Enum
    Protected Enum Enum_HOLD_DEPT_CHK
        NotHoldChangeDept = 0
        holdChangeDept = 1
    End Enum
#End Region

#Region "動作環境設定の値"
    '在院日数の算出方法 (ENV_00126 0:入院日から算出 1:科歴から合算)
    Protected Enum Enum_getHspDays
        byHsp = 0
        byCh = 1
    End Enum
    '入院日の判定 (ENV_00187 科歴終了日当日／翌日)
    Protected Enum Enum_RALMEVO_DATE_DEF
        START2END = 0
        START2END_one = 1
    End Enum
    '在院日数の算出パターン (baseMode)
    Protected Const cPatternNo1 As Integer = 1
    Protected Const cPatternNo2 As Integer = 2
    '入院ステータスの参照範囲 (ENV_00186 2:在院・転科でも退院予約とする)
    Protected Enum optREG_STATUS_SHOW_DPC
        SHOW_DISCCHARGE = 2
    End Enum
    '病棟移動時の終了日 (a:移動日 b:移動日の前日)
    Protected Enum ENV00027
        ''' <summary>
        ''' Values start at 1, so a setting of 0 matches neither a nor b.
        ''' </summary>
        a = 1
        b = 2
    End Enum
    '整列フラグ等 (1:する)
    Protected Enum Enum_Env_TrueFalse
        eEnv_FALSE = 0
        eEnv_TRUE = 1
        ''' <summary>
        ''' eEnv_TuneSort is 2, so a check against eEnv_TRUE alone does not catch it.
        ''' </summary>
        eEnv_TuneSort = 2
    End Enum
    '入退院日の参照先
    Protected Enum Enum_EnvVal22
        LorririaHsp = 0
        LorririaCh = 1
    End Enum
#End Region

    ''' <summary>
    ''' 件数通知デリゲートの受け手(targetForm.CntSet へ渡す)
    ''' </summary>
    Protected Class CntSetReceiver
        Public targetForm As RALMEVO010F010
        Public Sub Forward(ByVal pSMode As RALMEVO010F010.Enum_RENKEI_SYORI, ByVal runRefresh As Boolean, ByVal pAllCnt As Long, ByVal pOkCnt As Long, ByVal pErrCnt As Long, ByVal rCnt As Long)
            ' targetForm must be set before Forward runs. The six arguments pass through in the
            ' same order they arrive.
            targetForm.CntSet(pSMode, runRefresh, pAllCnt, pOkCnt, pErrCnt, rCnt)
        End Sub
    End Class

End Class

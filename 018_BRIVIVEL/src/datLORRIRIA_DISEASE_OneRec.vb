' Holds one LORRIRIA_DISEASE row as 59 public fields: identifying numbers, integer flags, dates,
' diagnosis and classification codes, and some names. Copy creates a new instance and assigns
' every field in declaration order, so a caller can change the duplicate without touching the
' original. Nothing here validates or derives a value, and each field keeps its default until a
' caller sets it.
Option Strict On
Option Explicit On
''' <summary>登録票-疾患情報(LORRIRIA_DISEASE)のレコードクラス</summary>
Public NotInheritable Class datLORRIRIA_DISEASE_OneRec

  ''' <summary>
  ''' PATIENT_NO is the only String among the four leading fields. The other three are Integers that
  ''' read 0 until they are assigned, so a 0 there cannot tell "unset" apart from a real zero.
  ''' </summary>
  Public PATIENT_NO As String = Nothing             ''[患者ID]
  Public HSP_HISTORY_NO As Integer = 0              ''[入院履歴No]
  Public CH_NO As Integer = 0                       ''[調査項目No]
  Public DISEASE_SERIAL_NO As Integer = 0           ''[疾患通番]
  ''' <summary>
  ''' Every *_FLG field is an Integer, not a Boolean. The class does not limit these fields to 0 and
  ''' 1, and a new instance reads 0 for each one.
  ''' </summary>
  Public HSP_CHANCE_DISEASE_FLG As Integer = 0      ''[項目データフラグ-診療期間あり疾患フラグ]
  Public DISEASE_MED_RES_FLG1 As Integer = 0        ''[DPC入力値1]
  Public DISEASE_MED_RES_FLG2 As Integer = 0        ''[DPC入力値2]
  Public DEATH_DISEASE_FLG As Integer = 0           ''[項目データフラグ-死亡関連疾患フラグ]
  Public DISEASE_DIV As String = Nothing            ''[区分]
  Public DISEASE As String = Nothing                ''[病名]
  ''' <summary>
  ''' DIAGNOSIS_DT, ONSET_DT and END_DT start as Nothing, which for a Date means Date.MinValue
  ''' (0001-01-01). Any code that stores or compares these dates has to treat that value as empty.
  ''' </summary>
  Public DIAGNOSIS_DT As Date = Nothing             ''[診断年月日]
  Public ONSET_DT As Date = Nothing                 ''[発病年月日]
  Public END_DT As Date = Nothing                   ''[転帰年月日]
  ''' <summary>
  ''' Code fields stay Nothing until set. In Visual Basic, the = operator treats Nothing as equal to
  ''' "", so ICD10_CD = "" is True for an unset field, while Is Nothing separates the two cases.
  ''' </summary>
  Public ICD10_CD As String = Nothing               ''[ICD-10]
  Public DISEASE_OUTCOME_CD As String = Nothing     ''[転帰区分]
  Public PLURAL_GRP_CD As String = Nothing          ''[併存区分]
  Public REMARKS1 As String = Nothing               ''[備考1]
  Public REMARKS2 As String = Nothing               ''[備考2]
  Public HSP_DISEASE_CD As String = Nothing         ''[HOSP用疾患コード]
  Public ICD9_CD As String = Nothing                ''[ICD-9]
  Public CAUSE_GRP_CD As String = Nothing           ''[集計用コード]
  Public DEATH_CAUSE_FLG As Integer = 0             ''[項目データフラグ-死因フラグ]
  Public SPECIMEN_NO As String = Nothing            ''[代表癌標本没番号]
  Public ICDO_FORM_CD As String = Nothing           ''[ICD-O-3コード]
  Public ICDO_FORM_6DIGS_CD As String = Nothing     ''[ICD-O-3コード6桁]
  ''' <summary>
  ''' The grouping codes, from large through medium, small, 300-group and the special A to C codes,
  ''' are separate strings. Nothing here keeps the levels consistent with each other or with
  ''' ICD10_CD.
  ''' </summary>
  Public L_GRP_CD As String = Nothing               ''[集計用大分類コード]
  Public M_GRP_CD As String = Nothing               ''[集計用中分類コード]
  Public S_GRP_CD As String = Nothing               ''[集計用小分類コード]
  Public GRP300_CD As String = Nothing              ''[集計用300分類コード]
  Public A_GRP_CD As String = Nothing               ''[特殊集計用分類コードA]
  Public B_GRP_CD As String = Nothing               ''[特殊集計用分類コードB]
  Public C_GRP_CD As String = Nothing               ''[特殊集計用分類コードC]
  Public DEATH_GRP_CD As String = Nothing           ''[集計用死亡分類コード]
  Public CAUSE_L_GRP_CD As String = Nothing         ''[死因用大分類コード]
  Public CAUSE_DEATH_GRP_CD As String = Nothing     ''[死因用死亡分類コード]
  Public CAUSE_4GRP_PTN As String = Nothing         ''[4項目集計用病名分類パターン]
  Public CAUSE_4DIGS_CD As String = Nothing         ''[死因用4桁細分類コード]
  Public ICD9_L_GRP_CD As String = Nothing          ''[ICD-9用大分類]
  Public ICD9_M_GRP_CD As String = Nothing          ''[ICD-9用中分類]
  Public ICD9_ASST_GRP1_CD As String = Nothing      ''[ICD-9用補助分類①]
  Public ICD9_ASST_GRP2_CD As String = Nothing      ''[ICD-9用補助分類②]
  Public ICD9_ASST_GRP3_CD As String = Nothing      ''[ICD-9用補助分類③]
  ''' <summary>
  ''' DISEASE_MNG_DIV and DISEASE_MNG_NO are a String part and an Integer part held side by side.
  ''' ICDO_MNG_DIV and ICDO_MNG_NO follow the same pattern, and nothing here joins either pair into
  ''' one key.
  ''' </summary>
  Public DISEASE_MNG_DIV As String = Nothing        ''[疾患管理番号-区分]
  Public DISEASE_MNG_NO As Integer = 0              ''[疾患管理番号-番号]
  Public HSP_DISEASE_FLG As Integer = 0             ''[項目データフラグ-入院中非再発悪性新生物フラグ]
  Public AFTER_HSP_DISEASE_FLG As Integer = 0      ''[項目データフラグ-入院日関連疾患フラグ]
  Public CNR_REG_STATUS_CD As String = Nothing      ''[がん登録ステータス]
  ''' <summary>
  ''' This date also defaults to Date.MinValue, so an unset extract date compares earlier than any
  ''' real date.
  ''' </summary>
  Public CNR_REG_EXTRACT_DT As Date = Nothing       ''[がん登録ステータス更新日]
  Public ICDO_MNG_DIV As String = Nothing           ''[ICDO管理番号-区分]
  Public ICDO_MNG_NO As Integer = 0                 ''[ICDO管理番号-番号]
  Public ICDO_FORM_NM As String = Nothing           ''[形態名称]
  Public DIRECT_DEATH_DISEASE_FLG As Integer = 0    ''[項目データフラグ-直接死因疾患フラグ]
  Public DIRECT_DEATH_CAUSE_FLG_V3 As Integer = 0   ''[項目データフラグ-初回即再発死因フラグ]
  ''' <summary>
  ''' CAUSE_GRP_NM and CAUSE_4GRP_NM are stored next to CAUSE_GRP_CD and CAUSE_4GRP_PTN. Nothing in
  ''' the class keeps each name in step with its code.
  ''' </summary>
  Public CAUSE_GRP_NM As String = Nothing           ''[集計用コード名称]
  Public CAUSE_4GRP_NM As String = Nothing          ''[4項目集計用名称]
  ''' <summary>
  ''' DATA_CAPTURE_DT, NEW_REG_DT and LASTUPD_DT share the Date.MinValue default, so a new record
  ''' shows all three as 0001-01-01.
  ''' </summary>
  Public DATA_CAPTURE_DT As Date = Nothing          ''[作成日]
  Public NEW_REG_DT As Date = Nothing               ''[新規登録年月]
  Public LASTUPDUSER_CD As String = Nothing         ''[最終更新者-コード]
  Public LASTUPD_DT As Date = Nothing               ''[最終更新日]

  ''' <summary>クラスのインスタンスを複製する</summary>
  Public Function Copy() As datLORRIRIA_DISEASE_OneRec

    ' Assigning to the function name makes this new instance the return value, and the With block
    ' then fills it.
    Copy = New datLORRIRIA_DISEASE_OneRec

    With Copy

      ' Each field is a String, Date or Integer, so copying it by assignment leaves the two
      ' records independent: strings cannot be changed in place, and the other types are copied by
      ' value.
      .PATIENT_NO = Me.PATIENT_NO
      .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
      .CH_NO = Me.CH_NO
      .DISEASE_SERIAL_NO = Me.DISEASE_SERIAL_NO
      .HSP_CHANCE_DISEASE_FLG = Me.HSP_CHANCE_DISEASE_FLG
      .DISEASE_MED_RES_FLG1 = Me.DISEASE_MED_RES_FLG1
      .DISEASE_MED_RES_FLG2 = Me.DISEASE_MED_RES_FLG2
      .DEATH_DISEASE_FLG = Me.DEATH_DISEASE_FLG
      .DISEASE_DIV = Me.DISEASE_DIV
      .DISEASE = Me.DISEASE
      .DIAGNOSIS_DT = Me.DIAGNOSIS_DT
      .ONSET_DT = Me.ONSET_DT
      .END_DT = Me.END_DT
      .ICD10_CD = Me.ICD10_CD
      .DISEASE_OUTCOME_CD = Me.DISEASE_OUTCOME_CD
      .PLURAL_GRP_CD = Me.PLURAL_GRP_CD
      .REMARKS1 = Me.REMARKS1
      .REMARKS2 = Me.REMARKS2
      .HSP_DISEASE_CD = Me.HSP_DISEASE_CD
      .ICD9_CD = Me.ICD9_CD
      .CAUSE_GRP_CD = Me.CAUSE_GRP_CD
      .DEATH_CAUSE_FLG = Me.DEATH_CAUSE_FLG
      .SPECIMEN_NO = Me.SPECIMEN_NO
      .ICDO_FORM_CD = Me.ICDO_FORM_CD
      .ICDO_FORM_6DIGS_CD = Me.ICDO_FORM_6DIGS_CD
      .L_GRP_CD = Me.L_GRP_CD
      .M_GRP_CD = Me.M_GRP_CD
      .S_GRP_CD = Me.S_GRP_CD
      .GRP300_CD = Me.GRP300_CD
      .A_GRP_CD = Me.A_GRP_CD
      .B_GRP_CD = Me.B_GRP_CD
      .C_GRP_CD = Me.C_GRP_CD
      .DEATH_GRP_CD = Me.DEATH_GRP_CD
      .CAUSE_L_GRP_CD = Me.CAUSE_L_GRP_CD
      .CAUSE_DEATH_GRP_CD = Me.CAUSE_DEATH_GRP_CD
      .CAUSE_4GRP_PTN = Me.CAUSE_4GRP_PTN
      .CAUSE_4DIGS_CD = Me.CAUSE_4DIGS_CD
      .ICD9_L_GRP_CD = Me.ICD9_L_GRP_CD
      .ICD9_M_GRP_CD = Me.ICD9_M_GRP_CD
      .ICD9_ASST_GRP1_CD = Me.ICD9_ASST_GRP1_CD
      .ICD9_ASST_GRP2_CD = Me.ICD9_ASST_GRP2_CD
      .ICD9_ASST_GRP3_CD = Me.ICD9_ASST_GRP3_CD
      .DISEASE_MNG_DIV = Me.DISEASE_MNG_DIV
      .DISEASE_MNG_NO = Me.DISEASE_MNG_NO
      .HSP_DISEASE_FLG = Me.HSP_DISEASE_FLG
      .AFTER_HSP_DISEASE_FLG = Me.AFTER_HSP_DISEASE_FLG
      .CNR_REG_STATUS_CD = Me.CNR_REG_STATUS_CD
      .CNR_REG_EXTRACT_DT = Me.CNR_REG_EXTRACT_DT
      .ICDO_MNG_DIV = Me.ICDO_MNG_DIV
      .ICDO_MNG_NO = Me.ICDO_MNG_NO
      .ICDO_FORM_NM = Me.ICDO_FORM_NM
      .DIRECT_DEATH_DISEASE_FLG = Me.DIRECT_DEATH_DISEASE_FLG
      .DIRECT_DEATH_CAUSE_FLG_V3 = Me.DIRECT_DEATH_CAUSE_FLG_V3
      .CAUSE_GRP_NM = Me.CAUSE_GRP_NM
      .CAUSE_4GRP_NM = Me.CAUSE_4GRP_NM
      .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
      .NEW_REG_DT = Me.NEW_REG_DT
      .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
      ' A field added to the class must also be added to this list. Otherwise the copy silently
      ' keeps that field's default value.
      .LASTUPD_DT = Me.LASTUPD_DT

    End With

  End Function

End Class

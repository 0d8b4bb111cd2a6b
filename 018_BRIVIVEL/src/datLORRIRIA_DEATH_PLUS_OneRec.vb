Option Strict On
Option Explicit On

''' <summary>登録票-死亡登録情報(LORRIRIA_DEATH)のレコードクラス(死亡分類追加)</summary>
Public NotInheritable Class datLORRIRIA_DEATH_PLUS_OneRec

  '2019/05/31 ADD START
  Public PATIENT_NO As String = Nothing           ''[患者ID](MCI_PATIENT_INF)
  Public DEATH_DT As Date = Nothing               ''[死亡日]
  Public DEATH_TIME As String = Nothing           ''[死亡時間]
  Public DEATH_AGE As Integer = 0                 ''[死亡時年齢]
  Public DEATH_MONTH_AGE As Integer = 0           ''[死亡__ヶ月]
  Public DEATH_DAY_AGE As Integer = 0             ''[死亡__日]
  Public AUTOPSY_CHK As String = Nothing          ''[病理解剖-チェック]
  Public AUTOPSY_NO As String = Nothing           ''[病理番号]
  Public DEATH_DIV As String = Nothing            ''[死亡区分]
  Public AFTER_OPE_DEATH_DIV As String = Nothing  ''[手術後死亡区分]
  Public DEATH_LCT_CD As String = Nothing         ''[死亡場所-コード]
  Public DEATH_LCT As String = Nothing            ''[死亡場所]
  Public DEATH_DISEASE1_CD As String = Nothing    ''[死亡疾患1-コード]
  Public DEATH_DISEASE1 As String = Nothing       ''[死亡疾患1]
  Public DEATH_DISEASE2_CD As String = Nothing    ''[死亡疾患2-コード]
  Public DEATH_DISEASE2 As String = Nothing       ''[死亡疾患2]
  Public DEATH_REMARKS As String = Nothing        ''[死亡備考]
  Public LASTUPDUSER_CD As String = Nothing       ''[最終更新者-コード]
  Public LASTUPD_DT As Date = Nothing             ''[最終更新日]

  ''' <summary>
  ''' The fields below are not LORRIRIA_DEATH columns. sqlSelDeath_Plus_OneRec fills them by LEFT JOIN
  ''' from master tables, so they come back as NULL when a code has no matching master row.
  ''' </summary>
  Public DEATH_LCT_NM As String = Nothing            ''[死亡場所-略称]
  Public DEATH_LCT_RNM As String = Nothing           ''[死亡場所-正式]
  ''' <summary>
  ''' Each master table has its own FIXED_CD column. The query aliases each one to a prefixed name
  ''' so the three stay apart.
  ''' </summary>
  Public DEATH_LCT_FIXED_CD As String = Nothing      ''[死亡場所-管理コード]

  Public DEATH_DIV_NM As String = Nothing            ''[死亡区分-略称]
  Public DEATH_DIV_RNM As String = Nothing           ''[死亡区分-正式]
  Public DEATH_DIV_FIXED_CD As String = Nothing      ''[死亡区分-管理コード]

  Public AFTER_OPE_DEATH_DIV_NM As String = Nothing       ''[手術後-死亡区分-略称]
  Public AFTER_OPE_DEATH_DIV_RNM As String = Nothing      ''[手術後-死亡区分-正式]
  Public AFTER_OPE_DEATH_DIV_FIXED_CD As String = Nothing ''[手術後-死亡区分-管理コード]

  ''' <summary>
  ''' Looked up in XTM_CHK by AUTOPSY_CHK = CHK_CD.
  ''' </summary>
  Public AUTOPSY_CHK_NM As String = Nothing          ''[病理解剖-チェック-略称]
  '2019/05/31 ADD END

  ''' <summary>クラスのインスタンスを複製する</summary>
  Public Function Copy() As datLORRIRIA_DEATH_PLUS_OneRec

    ' Copies all 29 fields, the lookup names included. As in the base class, every field is a
    ' String, Date or Integer, so nothing is shared.
    Copy = New datLORRIRIA_DEATH_PLUS_OneRec

    With Copy

      .PATIENT_NO = Me.PATIENT_NO
      .DEATH_DT = Me.DEATH_DT
      .DEATH_TIME = Me.DEATH_TIME
      .DEATH_AGE = Me.DEATH_AGE
      .DEATH_MONTH_AGE = Me.DEATH_MONTH_AGE
      .DEATH_DAY_AGE = Me.DEATH_DAY_AGE
      .AUTOPSY_CHK = Me.AUTOPSY_CHK
      .AUTOPSY_NO = Me.AUTOPSY_NO
      .DEATH_DIV = Me.DEATH_DIV
      .AFTER_OPE_DEATH_DIV = Me.AFTER_OPE_DEATH_DIV
      .DEATH_LCT_CD = Me.DEATH_LCT_CD
      .DEATH_LCT = Me.DEATH_LCT
      .DEATH_DISEASE1_CD = Me.DEATH_DISEASE1_CD
      .DEATH_DISEASE1 = Me.DEATH_DISEASE1
      .DEATH_DISEASE2_CD = Me.DEATH_DISEASE2_CD
      .DEATH_DISEASE2 = Me.DEATH_DISEASE2
      .DEATH_REMARKS = Me.DEATH_REMARKS
      .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
      .LASTUPD_DT = Me.LASTUPD_DT

      .DEATH_LCT_NM = Me.DEATH_LCT_NM
      .DEATH_LCT_RNM = Me.DEATH_LCT_RNM
      .DEATH_LCT_FIXED_CD = Me.DEATH_LCT_FIXED_CD
      .DEATH_DIV_NM = Me.DEATH_DIV_NM
      .DEATH_DIV_RNM = Me.DEATH_DIV_RNM
      .DEATH_DIV_FIXED_CD = Me.DEATH_DIV_FIXED_CD
      .AFTER_OPE_DEATH_DIV_NM = Me.AFTER_OPE_DEATH_DIV_NM
      .AFTER_OPE_DEATH_DIV_RNM = Me.AFTER_OPE_DEATH_DIV_RNM
      .AFTER_OPE_DEATH_DIV_FIXED_CD = Me.AFTER_OPE_DEATH_DIV_FIXED_CD
      .AUTOPSY_CHK_NM = Me.AUTOPSY_CHK_NM

    End With

  End Function

  ''' <summary>オリジナル相当のレコードを生成する</summary>
  Public Function OrgCopy() As datLORRIRIA_DEATH_OneRec

    ' Keeps only the 19 LORRIRIA_DEATH columns, the same set sqlInsDeath_OneRec writes, and drops the
    ' ten lookup fields. A column added to LORRIRIA_DEATH must be added here as well as in both Copy
    ' methods.
    OrgCopy = New datLORRIRIA_DEATH_OneRec

    With OrgCopy

      .PATIENT_NO = Me.PATIENT_NO
      .DEATH_DT = Me.DEATH_DT
      .DEATH_TIME = Me.DEATH_TIME
      .DEATH_AGE = Me.DEATH_AGE
      .DEATH_MONTH_AGE = Me.DEATH_MONTH_AGE
      .DEATH_DAY_AGE = Me.DEATH_DAY_AGE
      .AUTOPSY_CHK = Me.AUTOPSY_CHK
      .AUTOPSY_NO = Me.AUTOPSY_NO
      .DEATH_DIV = Me.DEATH_DIV
      .AFTER_OPE_DEATH_DIV = Me.AFTER_OPE_DEATH_DIV
      .DEATH_LCT_CD = Me.DEATH_LCT_CD
      .DEATH_LCT = Me.DEATH_LCT
      .DEATH_DISEASE1_CD = Me.DEATH_DISEASE1_CD
      .DEATH_DISEASE1 = Me.DEATH_DISEASE1
      .DEATH_DISEASE2_CD = Me.DEATH_DISEASE2_CD
      .DEATH_DISEASE2 = Me.DEATH_DISEASE2
      .DEATH_REMARKS = Me.DEATH_REMARKS
      .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
      .LASTUPD_DT = Me.LASTUPD_DT

    End With

  End Function

End Class

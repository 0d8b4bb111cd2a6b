''' <summary>
''' Holds one patient's death record, with the date and the time of day in separate fields and the
''' age at death split into years, months and days. Unset strings read as Nothing and unset dates as
''' DateTime.MinValue.
''' </summary>
Public NotInheritable Class datBRIVIVEL000F030_Death
    '  詳細設計 17_DBテーブル②_マスタ等_第1版： Pat_CL13　
    Public PATIENT_NO As String = Nothing                 '・患者番号
    Public DEATH_DT As DateTime = Nothing                  '・死亡年月日
    ''' <summary>
    ''' The time of death is a string and is not merged into DEATH_DT.
    ''' </summary>
    Public DEATH_TIME As String = Nothing                  '・死亡時刻
    ''' <summary>
    ''' Integer = Nothing gives 0, so an unset age cannot be told apart from an age of zero; this
    ''' applies to all three age parts.
    ''' </summary>
    Public DEATH_AGE As Integer = Nothing                  '・死亡年齢（歳）
    Public DEATH_MONTH_AGE As Integer = Nothing                  '・死亡年齢（月）
    Public DEATH_DAY_AGE As Integer = Nothing                  '・死亡年齢（日）
    Public AUTOPSY_CHK As String = Nothing                  '・解剖チェック
    Public AUTOPSY_NO As String = Nothing                  '・解剖番号
    Public DEATH_DIV As String = Nothing                  '・死亡区分
    Public AFTER_OPE_DEATH_DIV As String = Nothing                  '・手術後死亡区分
    Public DEATH_LCT_CD As String = Nothing                  '・死亡場所コード
    Public DEATH_LCT As String = Nothing                  '・死亡場所
    Public DEATH_DISEASE1_CD As String = Nothing                  '・死亡原因コード1
    Public DEATH_DISEASE1 As String = Nothing                  '・死亡原因1
    Public DEATH_DISEASE2_CD As String = Nothing                  '・死亡原因コード2
    Public DEATH_DISEASE2 As String = Nothing                  '・死亡原因2
    Public DEATH_REMARKS As String = Nothing                  '・備考
    Public LASTUPD_DT As DateTime = Nothing                  '・更新日時
End Class

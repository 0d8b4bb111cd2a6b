' Holds one LORRIRIA_DEATH row as 19 public fields, in the same column order used by
' sqlSelDeath_OneRec and sqlInsDeath_OneRec. Copy builds a separate duplicate by assigning those
' fields one at a time, and datLORRIRIA_DEATH_PLUS_OneRec.OrgCopy also produces this type.
Option Strict On
Option Explicit On

''' <summary>登録票-死亡登録情報(LORRIRIA_DEATH)のレコードクラス</summary>
Public NotInheritable Class datLORRIRIA_DEATH_OneRec

  '2019/05/31 MODIFY START
  Public PATIENT_NO As String = Nothing           ''[患者ID](MCI_PATIENT_INF)
  ''' <summary>
  ''' Setting a Date to Nothing gives Date.MinValue (0001-01-01 00:00:00), not a database NULL, so
  ''' code that writes this field has to treat that value as "no date" itself.
  ''' </summary>
  Public DEATH_DT As Date = Nothing               ''[死亡日]
  Public DEATH_TIME As String = Nothing           ''[死亡時間]
  ''' <summary>
  ''' The three age fields start at 0, so an age that was never set looks the same as an age of
  ''' zero.
  ''' </summary>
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
  '2019/05/31 MODIFY END

  ''' <summary>クラスのインスタンスを複製する</summary>
  Public Function Copy() As datLORRIRIA_DEATH_OneRec

    ' Assigning to the function name sets the return value, and the With block fills that new
    ' instance. Every field is a String, Date or Integer, so the copy shares no changeable object
    ' with the original.
    Copy = New datLORRIRIA_DEATH_OneRec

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
      ' A field added to the class but not listed here keeps its default in the copy, and no error
      ' is raised.
      .LASTUPD_DT = Me.LASTUPD_DT

    End With

  End Function

End Class

''' <summary>
''' A doctor row as read by the Plus queries: the nine table columns plus DOCTOR_NM, which comes
''' from the staff join and is not stored in LORRIRIA_OPE_DOCTOR itself.
''' </summary>
Public NotInheritable Class datLORRIRIA_OPE_DOCTOR_PLUS_OneRec

   ''' <summary>患者登録番号</summary>
   Public PATIENT_NO As String = Nothing

   ''' <summary>入院履歴番号</summary>
   Public HSP_HISTORY_NO As Integer = Nothing

   ''' <summary>チャート番号　</summary>
   Public CH_NO As Integer = Nothing

   ''' <summary>オペシリアル番号　</summary>
   Public OPE_SERIAL_NO As Integer = Nothing

   ''' <summary>オペドクターシリアル番号　</summary>
   Public OPE_DOCTOR_SERIAL_NO As Integer = Nothing

   ''' <summary>オペドクター区分　</summary>
   Public OPE_DOCTOR_DIV As String = Nothing

   ''' <summary>ドクターコード　</summary>
   Public DOCTOR_CD As String = Nothing

   ''' <summary>最終更新ユーザコード　</summary>
   Public LASTUPDUSER_CD As String = Nothing

   ''' <summary>最終更新日時</summary>
   Public LASTUPD_DT As Date = Nothing

   ''' <summary>ドクター名称　</summary>
   Public DOCTOR_NM As String = Nothing

   '''--------------------------------------------------------------------------
   '''<summary>
   '''     共有メモリ用  OneRec ---> OneRec 変数設定処理
   '''</summary>
   '''--------------------------------------------------------------------------
   Public Function Copy() As datLORRIRIA_OPE_DOCTOR_PLUS_OneRec

      ' Copies all ten fields, DOCTOR_NM included. A new field must be added both here and in
      ' OrgCopy if it is a table column.
      Copy = New datLORRIRIA_OPE_DOCTOR_PLUS_OneRec

      With Copy
         .PATIENT_NO = Me.PATIENT_NO
         .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
         .CH_NO = Me.CH_NO
         .OPE_SERIAL_NO = Me.OPE_SERIAL_NO
         .OPE_DOCTOR_SERIAL_NO = Me.OPE_DOCTOR_SERIAL_NO
         .OPE_DOCTOR_DIV = Me.OPE_DOCTOR_DIV
         .DOCTOR_CD = Me.DOCTOR_CD
         .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
         .LASTUPD_DT = Me.LASTUPD_DT
         .DOCTOR_NM = Me.DOCTOR_NM
      End With

   End Function

   '''--------------------------------------------------------------------------
   '''<summary>
   '''     共有メモリ用  OrgOneRec ---> OneRec 変数設定処理
   '''</summary>
   '''--------------------------------------------------------------------------
   Public Function OrgCopy() As datLORRIRIA_OPE_DOCTOR_OneRec

      ' Drops DOCTOR_NM and returns the plain record type, whose nine fields line up with the
      ' columns of the insert statement, so the joined name is left behind.
      OrgCopy = New datLORRIRIA_OPE_DOCTOR_OneRec

      With OrgCopy
         .PATIENT_NO = Me.PATIENT_NO
         .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
         .CH_NO = Me.CH_NO
         .OPE_SERIAL_NO = Me.OPE_SERIAL_NO
         .OPE_DOCTOR_SERIAL_NO = Me.OPE_DOCTOR_SERIAL_NO
         .OPE_DOCTOR_DIV = Me.OPE_DOCTOR_DIV
         .DOCTOR_CD = Me.DOCTOR_CD
         .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
         .LASTUPD_DT = Me.LASTUPD_DT
      End With

   End Function

End Class

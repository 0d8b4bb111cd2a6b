'''<summary>オペ実施医情報テーブル　1レコード構造体</summary>
''' <summary>
''' One LORRIRIA_OPE_DOCTOR row held in memory, one field per table column. Integer fields start at 0 and
''' LASTUPD_DT at Date.MinValue, not at a null value.
''' </summary>
Public NotInheritable Class datLORRIRIA_OPE_DOCTOR_OneRec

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

   '''--------------------------------------------------------------------------
   '''<summary>
   '''     共有メモリ用  OneRec ---> OneRec 変数設定処理
   '''</summary>
   '''--------------------------------------------------------------------------
   Public Function Copy() As datLORRIRIA_OPE_DOCTOR_OneRec

      ' Field-by-field copy. A field added to the class must be added here too, or the copy
      ' silently keeps its default.
      Copy = New datLORRIRIA_OPE_DOCTOR_OneRec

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
      End With

   End Function

End Class

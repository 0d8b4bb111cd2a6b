''' <summary>
''' データクラス(Wardテーブル)
''' </summary>
Public NotInheritable Class datWard

	Public PATIENT_NO As String        '患者番号
	Public HSP_HISTORY_NO As Int32     '入院履歴番号
	Public CH_NO As Int32              'CH番号
	Public WARD_SERIAL_NO As Int32     '病棟通番 
	Public MAIN_WARD_FLG As Int32      '主病棟フラグ 
	Public WARD_CD As String           '病棟コード
	Public WARD_START_DT As Date       '病棟入院日時
	Public WARD_END_DT As Date         '病棟退院日時
	''' <summary>
	''' WARD_DAYS is stored, not derived from WARD_START_DT and WARD_END_DT.
	''' </summary>
	Public WARD_DAYS As Int32          '病棟在病日数
	Public LASTUPDUSER_CD As String      '最終更新ユーザーコード
	Public LASTUPD_DT As Date         '最終更新日時
End Class

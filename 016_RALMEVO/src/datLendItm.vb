''' <summary>
''' データクラス(LendItmテーブル)
''' </summary>
Public NotInheritable Class datLendItm

	''' <summary>
	''' These first three fields match the first three of datCH in name and type.
	''' </summary>
	Public PATIENT_NO As String            '患者番号
	Public HSP_HISTORY_NO As Int32         '入院履歴番号
	Public CH_NO As Int32                  'CH番号
	''' <summary>
	''' The chart, the summary and OTHER1 to OTHER3 each carry a count, a receipt date, a
	''' keep-location code and a management-status code. Receipt dates read Date.MinValue until set.
	''' </summary>
	Public RECORD_COUNT As Int32           'カルテ冊数
	Public RECORD_RECEIPT_DT As Date 'カルテ受領日
	Public RECORD_RECIPIENT_CD As String 'カルテ受領者コード
	Public RECORD_KEEPLCT_CD As String     'カルテ受領場所コード
	Public RECORD_ARG_STATUS_CD As String  'カルテ整理状況コード
	Public RECORD_MNGSTATUS_CD As String   'カルテ管理状況コード
	Public SUMMARY_COUNT As Int32          'サマリー冊数
	Public SUMMARY_RECEIPT_DT As Date 'サマリー受領日
	Public SUMMARY_KEEPLCT_CD As String    'サマリー保管場所コード
	Public SUMMARY_MAKER_CD As String      'サマリー作成者コード
	Public SUMMARY_MNGSTATUS_CD As String  'サマリー管理状況コード
	Public OTHER1_COUNT As Int32           'その他１冊数
	Public OTHER1_RECEIPT_DT As Date 'その他１受領日
	Public OTHER1_KEEPLCT_CD As String     'その他１保管場所コード
	Public OTHER1_MNGSTATUS_CD As String   'その他１管理状況コード
	Public OTHER2_COUNT As Int32           'その他２冊数
	Public OTHER2_RECEIPT_DT As Date 'その他２受領日
	Public OTHER2_KEEPLCT_CD As String     'その他２保管場所コード
	Public OTHER2_MNGSTATUS_CD As String   'その他２管理状況コード
	Public OTHER3_COUNT As Int32           'その他３冊数
	Public OTHER3_RECEIPT_DT As Date 'その他３受領日
	Public OTHER3_KEEPLCT_CD As String     'その他３保管場所コード
	Public OTHER3_MNGSTATUS_CD As String   'その他３管理状況コード
	Public SUMMARY_APPROVAL_DT As Date '主治医サマリー決裁日
	Public LASTUPDUSER_CD As String              '最終更新ユーザーコード
	Public LASTUPD_DT As Date             '最終更新日時
End Class

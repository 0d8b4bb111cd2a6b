''' <summary>
''' One row per patient and department. The visit dates are DateTime.MinValue until assigned.
''' </summary>
Public NotInheritable Class datXTM_SUBJECT_CONSULTATION
    '   コーディングのみで定義
    '   対象のテーブルについては「詳細設計」の「テーブル登録順(2017-10-31 更新).xlsx」の下記の枯れを参照
    '   XTM_SUBJECT_CONSULTATION	共通診療科依頼書記録	

    Public PATIENT_NO As String = Nothing                  ' 患者番号
    Public DEPT_CD As String = Nothing                   ' 診療科コード
    Public FIRSTHSPVST_DT As DateTime = Nothing           ' 初診入院日 
    Public SECOND_LASTHSPVST_DT As DateTime = Nothing     ' 前々回入院日
    Public FINALHSPVST_DT As DateTime = Nothing           ' 前回入院日
    Public LASTUPDUSER_CD As String = Nothing             ' 更新者コード
    Public LASTUPD_DT As DateTime = Nothing               ' 最終更新日時
End Class

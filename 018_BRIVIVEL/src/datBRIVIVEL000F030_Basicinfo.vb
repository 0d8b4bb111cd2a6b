''' <summary>
''' Holds one patient's basic-information record as plain public fields with no behavior, so callers
''' fill and read the fields directly. Every String field starts as Nothing and every DateTime field
''' starts as DateTime.MinValue, so either value means "not set" rather than real data. Ages, counts
''' and check flags are kept as strings, so they must be parsed before any arithmetic or comparison.
''' </summary>
Public NotInheritable Class datBRIVIVEL000F030_Basicinfo
    '詳細設計　17_DBテーブル②_マスタ等_第1版2.XLS　のシート「２−１．（患者）基本情報」を参照
    '   住所(原本No)	DOMICILE_ADDRESS_CD
    'を追加
    '   DOMICILE_ADDRESS　追加

    Public PATIENT_NO As String = Nothing                 ' 患者番号
    Public PATIENT_NM As String = Nothing                 ' 患者名称
    Public PATIENT_KNM As String = Nothing                ' 患者名称（ｶﾅ）
    Public PREVIOUS1_NM As String = Nothing               ' 旧姓1
    Public PREVIOUS1_KNM As String = Nothing              ' 旧姓1（ｶﾅ）
    Public PREVIOUS2_NM As String = Nothing               ' 旧姓2
    Public PREVIOUS2_KNM As String = Nothing              ' 旧姓2（ｶﾅ）
    Public GENDER_CD As String = Nothing                  ' 性別コード
    ''' <summary>
    ''' Nothing on a DateTime gives DateTime.MinValue, not a null; test against that value to detect
    ''' a missing birth date.
    ''' </summary>
    Public BIRTH_DT As DateTime = Nothing                 ' 生年月日
    Public BLOODTYPE_CD As String = Nothing               ' 血液型コード
    Public RH_CD As String = Nothing                      ' RH＋－コード
    Public BLOOD_TRAN_CHK As String = Nothing             ' 輸血チェック
    Public RELATION_PATIENT_NO As String = Nothing        ' 関連患者番号
    Public SMOKING_CHK As String = Nothing                ' 喫煙チェック
    ''' <summary>
    ''' The smoking ages, count and years are separate strings, and nothing here keeps them
    ''' consistent with each other.
    ''' </summary>
    Public SMOKING_START_AGE As String = Nothing          ' 喫煙開始年齢
    Public SMOKING_END_AGE As String = Nothing            ' 喫煙終了年齢
    Public SMOKING_COUNT As String = Nothing              ' １日当たりの本数
    Public SMOKING_AGE As String = Nothing                ' 喫煙年数
    Public DRINKING_CHK As String = Nothing               ' 飲酒チェック
    Public PREGNANCY_CHK As String = Nothing              ' 妊娠経験有無チェック
    Public PREGNANCY_COUNT As String = Nothing            ' 妊娠経験回数
    Public CB_CHK As String = Nothing                     ' ＣＢ経験有無チェック
    Public CB_COUNT As String = Nothing                   ' ＣＢ経験回数
    Public MENARCHE_AGE As String = Nothing               ' 初経年齢
    Public MENOPAUSE_AGE As String = Nothing              ' 閉経年齢
    Public REMARKS As String = Nothing                    ' 備考
    Public FIRSTHSPVST_DT As DateTime = Nothing           ' 当院初回入院日 
    Public LASTHSPVST_DT As DateTime = Nothing            ' 最終入院日
    Public LASTDEPT_CD As String = Nothing                ' 最終入院時診療科コード
    Public LASTLEFTHSP_DT As DateTime = Nothing           ' 最終退院日
    Public NATIONALITY_CD As String = Nothing             ' 国籍コード
    ''' <summary>
    ''' The address code and the address text are separate fields, so setting one does not update
    ''' the other.
    ''' </summary>
    Public DOMICILE_ADDRESS_CD As String = Nothing        ' 住所(原本No)
    Public DOMICILE_ADDRESS As String = Nothing           ' 住所
    Public CONTACT_PATIENT_NM As String = Nothing         ' 連絡先の患者名称
    Public CONTACT_RELATION As String = Nothing           ' 連絡先または患者との関係
    Public CONTACT_ZIP_CD As String = Nothing             ' 郵便番号
    Public CONTACT_TELNUMBER As String = Nothing          ' 電話番号
    Public CONTACT_ADDRESS As String = Nothing            ' 住所
    Public LASTUPD_DT As DateTime = Nothing               ' 最終更新日時
End Class

''' <summary>
''' 同一患者識別情報抽出 DELETE
''' </summary>
Public NotInheritable Class sqlMRP030R000

    '------------------------------------------------------------------------------------------
    'MTW_SEARCH_BASICのレコード削除
    Public Const sqlDel As String = _
     "DELETE FROM MTW_SEARCH_BASIC WHERE HOST_NM=@HOST_NM"

    '------------------------------------------------------------------------------------------
    'MTW_SEARCH_BASICのレコード追加(INSERT)
    Public Const sqlIns As String = _
     "INSERT INTO MTW_SEARCH_BASIC ( " & _
     "HOST_NM," & _
     "DSPORDER," & _
     "PATIENT_NO," & _
     "LASTUPDUSER_CD," & _
     "LASTUPD_DT" & _
     ") VALUES ( " & _
     "@HOST_NM," & _
     "@DSPORDER," & _
     "@PATIENT_NO," & _
     "@LASTUPDUSER_CD," & _
     "@LASTUPD_DT" & _
     ")"

    '------------------------------------------------------------------------------------------
    'MTW_SEARCH_BASICのレコードに患者基本情報の情報更新
    Public Const sqlUpd As String = _
     "UPDATE MTW_SEARCH_BASIC SET " & _
     "PATIENT_KNM         = b.PATIENT_KNM," & _
     "PATIENT_NM          = b.PATIENT_NM," & _
     "GENDER_CD           = b.GENDER_CD," & _
     "BLOODTYPE_CD        = b.BLOODTYPE_CD," & _
     "RH_CD               = b.RH_CD," & _
     "BIRTH_DT            = b.BIRTH_DT," & _
     "RELATION_PATIENT_NO = b.RELATION_PATIENT_NO," & _
     "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
     "LASTUPD_DT          = @LASTUPD_DT " & _
     " FROM MTW_SEARCH_BASIC AS w " & _
     "INNER JOIN QUAVOTEC_BASICINFO AS b ON w.PATIENT_NO = b.PATIENT_NO WHERE w.HOST_NM=@HOST_NM"

End Class

''' <summary>
''' データクラス（がん登録資料用状況件数）
''' </summary>
Public NotInheritable Class datCnrRegStatusCount

    ''' <summary>
    ''' The two counts are kept apart, and their sum is not stored in this class.
    ''' </summary>
    Public STATUSPLAN As Int32          '状況件数(未入力)
    Public STATUSFINISH As Int32          '状況件数(事務確認済、医師確認済、資料作成済)


End Class

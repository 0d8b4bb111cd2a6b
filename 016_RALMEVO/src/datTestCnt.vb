''' <summary>
''' データクラス（検査数数）
''' </summary>
Public NotInheritable Class datTestCnt

    ''' <summary>
    ''' The count reads 0 until set, so unset and zero look alike.
    ''' </summary>
    Public TESTCOUNT As Int32          '検査数数


End Class

''' <summary>
''' データクラス（病名件数数）
''' </summary>
Public NotInheritable Class datDiseaseCnt

    ''' <summary>
    ''' The count reads 0 until set, the same as a real zero.
    ''' </summary>
    Public DISEASECOUNT As Int32          '病名件数数


End Class

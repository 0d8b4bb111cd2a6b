Option Strict Off
Option Explicit On
Partial Public Class MTM_EXTRACT_ITMDataSet

    Partial Class MTM_EXTRACT_ITMDataTable

    End Class

End Class

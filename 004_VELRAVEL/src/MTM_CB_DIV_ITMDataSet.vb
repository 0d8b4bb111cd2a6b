Option Explicit On
Option Strict On
Option Compare Binary

Partial Class MTM_CB_DIV_ITMDataSet
End Class

' Defines the column names of the error rows as string constants, letting callers refer to each
' field by one shared name instead of repeating literals.
Option Strict On
Option Explicit On

Imports BRIVIVEL.Common.StringTable

''' <summary>
''' Each value is its constant's name minus the itm prefix.
''' </summary>
Public NotInheritable Class sqlZALVANO010F100
#Region "エラー"
   ''' <summary>エラー№</summary>
   Public Const itmERR_NO As String = "ERR_NO"
   ''' <summary>患者ID№</summary>
   Public Const itmERR_PATIENT_NO As String = "ERR_PATIENT_NO"
   ''' <summary>退院№</summary>
   Public Const itmERR_HISTORY_NO As String = "ERR_HISTORY_NO"
   ''' <summary>貸出物品略称</summary>
   Public Const itmERR_LENDITEM_RNM As String = "ERR_LENDITEM_RNM"
   ''' <summary>エラーメッセージ</summary>
   Public Const itmERR_MSG As String = "ERR_MSG"
   ''' <summary>エラーCD</summary>
   Public Const itmERR_CD As String = "ERR_CD"
#End Region
End Class

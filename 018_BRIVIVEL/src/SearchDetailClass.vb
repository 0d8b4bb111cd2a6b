''' <summary>
''' Two data holders whose constructors only copy arguments into public fields: one keeps the five
''' keys of a lent item record, the other places a named, formatted item at an X/Y position in an
''' Excel layout.
''' </summary>
Public NotInheritable Class datBRIVIVEL080E010

    Public Patient_No As String = Nothing
    Public HSP_HISTORY_NO As Integer = Nothing
    Public CH_NO As Integer = Nothing
    Public LENDITEM_CD As String = Nothing
    Public LENDSERIAL_NO As Integer = Nothing

    Public Sub New(ByVal strPatient_No As String, ByVal iHsp_History_No As Integer, ByVal iCh_No As Integer, ByVal strLendItem_Cd As String, ByVal iLendSerial_No As Integer)
        Patient_No = strPatient_No
        HSP_HISTORY_NO = iHsp_History_No
        CH_NO = iCh_No
        LENDITEM_CD = strLendItem_Cd
        LENDSERIAL_NO = iLendSerial_No
    End Sub
End Class

Public NotInheritable Class datBRIVIVEL080E010_ExcelFormat

    Public ITEM_NAME As String = Nothing
    Public ITEM_FORMAT As String
    Public ITEM_X As Integer = Nothing
    Public ITEM_Y As Integer = Nothing

    Public Sub New(ByVal strItem_Name As String, ByVal strItem_Format As String, ByVal iItem_X As Integer, ByVal iItem_Y As String)
        ITEM_NAME = strItem_Name
        ITEM_FORMAT = strItem_Format
        ITEM_X = iItem_X
        ' The Y argument arrives as a String and CInt converts it, so "12" becomes 12, while a
        ' non-numeric string throws InvalidCastException.
        ITEM_Y = CInt(iItem_Y)
    End Sub
End Class

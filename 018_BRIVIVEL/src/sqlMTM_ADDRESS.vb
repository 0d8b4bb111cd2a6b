''' <summary>
''' SQL and parameter names for reading MTM_ADDRESS, either one row by its three-part code key or
''' every row sharing a postal code. Columns come back in the field order of datMTM_ADDRESS_OneRec.
''' </summary>
Public NotInheritable Class sqlMTM_ADDRESS
    'SQL parameter
    '---MTM_ADDRESS---(
    Public Const prmPREFECTURE_CD As String = "@PREFECTURE_CD"
    Public Const prmMUNICIPALITY_CD As String = "@MUNICIPALITY_CD"
    Public Const prmDISTRICT_CD As String = "@DISTRICT_CD"
    Public Const prmZIP_CD As String = "@ZIP_CD"
    '---MTM_ADDRESS---)

    '---MTM_ADDRESS---(
    Public Const sqlSelect_Address As String = _
        "SELECT PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, ZIP_CD, AREA_CD FROM MTM_ADDRESS"
    '---MTM_ADDRESS---)

    Public Const sqlMTM_ADDRESS_OneRec As String = _
        "SELECT PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, ZIP_CD, AREA_CD FROM MTM_ADDRESS" & _
        " WHERE PREFECTURE_CD = @PREFECTURE_CD AND MUNICIPALITY_CD = @MUNICIPALITY_CD AND DISTRICT_CD = @DISTRICT_CD"
    ''' <summary>
    ''' Sorting by the three codes gives a fixed order among the rows that share a postal code, and
    ''' a code with no match returns an empty result.
    ''' </summary>
    Public Const sqlMTM_ADDRESS_Zip As String = _
        "SELECT PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, ZIP_CD, AREA_CD FROM MTM_ADDRESS" & _
        " WHERE ZIP_CD = @ZIP_CD ORDER BY PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD"
End Class

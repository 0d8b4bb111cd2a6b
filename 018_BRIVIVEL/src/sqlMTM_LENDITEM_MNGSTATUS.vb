'薬品管理状況計ファイルデータクラス
Public NotInheritable Class sqlMTM_LENDITEM_MNGSTATUS
    '商品コード
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    '管理状況計コード
    Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
    '管理状況計項目
    Public Const itmMNGSTATUS_NM As String = "MNGSTATUS_NM"
    '管理状況計項目略名
    Public Const itmMNGSTATUS1_RNM As String = "MNGSTATUS1_RNM"
    ''' <summary>
    ''' This is the second abbreviated name. Both select queries below return it next to
    ''' MNGSTATUS1_RNM.
    ''' </summary>
    Public Const itmMNGSTATUS2_RNM As String = "MNGSTATUS2_RNM"
    '固定区分
    Public Const itmFIXED_CD1 As String = "FIXED_CD1"
    ''' <summary>
    ''' This is the second fixed-division column. Both select queries return it together with
    ''' FIXED_CD1.
    ''' </summary>
    Public Const itmFIXED_CD2 As String = "FIXED_CD2"
    '商品コード
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    '管理状況計コード
    Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"

    Public Const sqlSelAll As String = _
"SELECT  MNGSTATUS_CD,  MNGSTATUS_NM,  LENDITEM_CD,  MNGSTATUS1_RNM,  MNGSTATUS2_RNM,  FIXED_CD1,  FIXED_CD2,  COLOR_CD_R,  COLOR_CD_G,  COLOR_CD_B " &
"FROM MTM_LENDITEM_MNGSTATUS " &
"ORDER BY DSPORDER, MNGSTATUS_CD"

    ''' <summary>
    ''' 薬品IDから一レコード読込SQL
    ''' </summary>
    Public Const sqlSelLendItemmngstatusOneRec As String = _
"SELECT" &
"  MNGSTATUS_CD," &
"  MNGSTATUS_NM," &
"  LENDITEM_CD," &
"  MNGSTATUS1_RNM," &
"  MNGSTATUS2_RNM," &
"  FIXED_CD1," &
"  FIXED_CD2," &
"  COLOR_CD_R," &
"  COLOR_CD_G," &
"  COLOR_CD_B " &
"FROM MTM_LENDITEM_MNGSTATUS " &
"WHERE LENDITEM_CD=@LENDITEM_CD"

End Class

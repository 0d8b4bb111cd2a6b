' Supplies name constants and SELECT text for LTM_LENDAIM rows, each with a code, names, a
' LENDDAYS count and a display order. Both the full list and the lookup by @LENDAIM_CD read this
' table.
Option Strict Off
Option Explicit On

Public Class sqlLTM_LENDAIM

    '返信用PARAM項目
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD"          '貸出目的コード
    Public Const itmLENDAIM_NM As String = "LENDAIM_NM"          '貸出目的名称
    Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"          '貸出目的略名
    Public Const itmLENDDAYS As String = "LENDDAYS"             '貸出可能日数
    Public Const itmDSPORDER As String = "DSPORDER"             '表示順
    '参照用パラメータ

    Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"        '貸出目的コード

    '貸出目的一覧抽出SQL文
    Public Const sqlSelList As String = _
        "SELECT LENDAIM_CD, LENDAIM_NM, LENDAIM_RNM, LENDDAYS " & _
        "FROM LTM_LENDAIM " & _
        "ORDER BY DSPORDER, LENDAIM_CD"

    ''' <summary>
    ''' Has no ORDER BY, so the row order is up to the server; DSPORDER is returned so the caller
    ''' can sort.
    ''' </summary>
    Public Const sqlAll_LendAim As String = _
        "SELECT LENDAIM_CD, LENDAIM_NM, LENDAIM_RNM, LENDDAYS, DSPORDER " & _
        "FROM LTM_LENDAIM"

    ''' <summary>
    ''' Returns the LENDDAYS of one code, or no row when the code is not found.
    ''' </summary>
    Public Const sqlSel_Lenddays As String = _
        "SELECT LENDDAYS " & _
        "FROM LTM_LENDAIM " & _
        "WHERE LENDAIM_CD =@LENDAIM_CD"

    ''' <summary>
    ''' Filtered to one code, so the ORDER BY only takes effect if several rows share that code.
    ''' </summary>
    Public Const sqlSelList_LendAimcd As String = _
     "SELECT LENDAIM_CD, LENDAIM_NM, LENDAIM_RNM, LENDDAYS " & _
     "FROM LTM_LENDAIM WHERE LENDAIM_CD =@LENDAIM_CD " & _
    "ORDER BY DSPORDER, LENDAIM_CD"

End Class

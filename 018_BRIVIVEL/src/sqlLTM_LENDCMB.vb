' Supplies name constants and SELECT text for LTM_LENDCMB choice entries, each under a management
' item code and a DIV_CD. Queries either read one item's choices or read every row.
Option Strict Off
Option Explicit On

Public Class sqlLTM_LENDCMB

    '返信用PARAM項目
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"        '管理項目コード
    Public Const itmDIV_CD As String = "DIV_CD"        '概念区分コード
    Public Const itmCMB_CD As String = "CMB_CD"        '選択肢コード
    Public Const itmCMBCNT_NM As String = "CMBCNT_NM"        '選択肢内容
    Public Const itmCMBCNT_RNM As String = "CMBCNT_RNM"   
    Public Const itmDSPORDER As String = "DSPORDER"    

    '参照用パラメータ
    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"        '管理項目コード
    Public Const prmDIV_CD As String = "@DIV_CD"        '概念区分コード

    '管理項目選択肢一覧抽出SQL文
    Public Const sqlSelList As String = _
        "SELECT CMB_CD, CMBCNT_NM " & _
              "FROM LTM_LENDCMB " & _
              "WHERE MNGITEM_CD = @MNGITEM_CD    " & _
                "AND DIV_CD = @DIV_CD " & _
             "ORDER BY DSPORDER, CMB_CD"

    '要素捜査_LTM_LENDCMB_ALL用
    Public Const sqlSelListAll As String = _
        "SELECT CMB_CD, CMBCNT_NM, CMBCNT_RNM, MNGITEM_CD, DIV_CD" & _
            " FROM LTM_LENDCMB ORDER BY DSPORDER, CMB_CD"

    ''' <summary>
    ''' Has no ORDER BY. sqlSelListAll, by contrast, sorts only by DSPORDER and CMB_CD across all
    ''' items, so the choices of different items come back mixed together.
    ''' </summary>
    Public Const sqlAll_LendCmb As String = _
        " SELECT MNGITEM_CD, DIV_CD, CMB_CD, CMBCNT_NM, CMBCNT_RNM, DSPORDER " & _
        "FROM LTM_LENDCMB"


End Class

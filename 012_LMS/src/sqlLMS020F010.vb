''' <summary>
''' Holds the SQL text for the management item table LTM_MNGITEM and its child tables. It also holds
''' the parameter names bound into that SQL (the prm constants, with @) and the result column names
''' read back from it (the itm constants, without @). One item's row is read by MNGITEM_CD with
''' UPDLOCK, ROWLOCK and NOWAIT, so inside a transaction a second session asking for the same lock
''' fails at once with a lock timeout instead of waiting. Eight child tables have a select, an
''' insert and a delete that clears all of that item's rows, and four more tables are cleared by
''' delete alone. Only the full item list takes no parameters.
''' </summary>
Public Class sqlLMS020F010

#Region "キー情報"
    ''' <summary>
    ''' Key parameter shared by every statement except the full item list. It is the WHERE filter of
    ''' the lock select, the update, every delete and every child select, and it is the first value
    ''' of every insert. If a command omits it, SQL Server rejects the text because the variable is
    ''' undeclared.
    ''' </summary>
    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"
#End Region

#Region "管理項目基本"
    Public Const prmMNGITEM_NM As String = "@MNGITEM_NM"
    Public Const prmMNGITEM_RNM As String = "@MNGITEM_RNM"
    ''' <summary>
    ''' Stored on LTM_MNGITEM. The full list joins this column to LTM_MNGITEM_GRP to fetch the group
    ''' name and short name.
    ''' </summary>
    Public Const prmMNGITEM_GRP_CD As String = "@MNGITEM_GRP_CD"
    ''' <summary>
    ''' Each title has a separate _RNM partner parameter. The update overwrites every column it
    ''' lists, so unchanged values must still be bound or the statement fails on the missing
    ''' variable.
    ''' </summary>
    Public Const prmDIV1TITLE As String = "@DIV1TITLE"
    Public Const prmDIV1TITLE_RNM As String = "@DIV1TITLE_RNM"
    Public Const prmDIV1TEXT_FLG As String = "@DIV1TEXT_FLG"
    Public Const prmDIV2TITLE As String = "@DIV2TITLE"
    Public Const prmDIV2TITLE_RNM As String = "@DIV2TITLE_RNM"
    Public Const prmDIV2TEXT_FLG As String = "@DIV2TEXT_FLG"
    Public Const prmDATE1TITLE As String = "@DATE1TITLE"
    Public Const prmDATE1TITLE_RNM As String = "@DATE1TITLE_RNM"
    Public Const prmDATE1NEED_FLG As String = "@DATE1NEED_FLG"
    Public Const prmDATE2TITLE As String = "@DATE2TITLE"
    Public Const prmDATE2TITLE_RNM As String = "@DATE2TITLE_RNM"
    Public Const prmDATE2NEED_FLG As String = "@DATE2NEED_FLG"
    Public Const prmBYOREKINONEED_FLG As String = "@BYOREKINONEED_FLG"
    Public Const prmMNGITEMCMB1TITLE As String = "@MNGITEMCMB1TITLE"
    Public Const prmMNGITEMCMB1TITLE_RNM As String = "@MNGITEMCMB1TITLE_RNM"
    Public Const prmMNGITEMCMB2TITLE As String = "@MNGITEMCMB2TITLE"
    Public Const prmMNGITEMCMB2TITLE_RNM As String = "@MNGITEMCMB2TITLE_RNM"
    Public Const prmMNGITEMTEXT1TITLE As String = "@MNGITEMTEXT1TITLE"
    Public Const prmMNGITEMTEXT1TITLE_RNM As String = "@MNGITEMTEXT1TITLE_RNM"
    Public Const prmMNGITEMTEXT2TITLE As String = "@MNGITEMTEXT2TITLE"
    Public Const prmMNGITEMTEXT2TITLE_RNM As String = "@MNGITEMTEXT2TITLE_RNM"
    Public Const prmMNGITEMCHK1TITLE As String = "@MNGITEMCHK1TITLE"
    Public Const prmMNGITEMCHK1TITLE_RNM As String = "@MNGITEMCHK1TITLE_RNM"
    ''' <summary>
    ''' Each of the four check groups uses three columns: title, _RNM and TITLE1. That makes twelve
    ''' check parameters, all written by both the insert and the update.
    ''' </summary>
    Public Const prmMNGITEMCHK1TITLE1 As String = "@MNGITEMCHK1TITLE1"
    Public Const prmMNGITEMCHK2TITLE As String = "@MNGITEMCHK2TITLE"
    Public Const prmMNGITEMCHK2TITLE_RNM As String = "@MNGITEMCHK2TITLE_RNM"
    Public Const prmMNGITEMCHK2TITLE1 As String = "@MNGITEMCHK2TITLE1"
    Public Const prmMNGITEMCHK3TITLE As String = "@MNGITEMCHK3TITLE"
    Public Const prmMNGITEMCHK3TITLE_RNM As String = "@MNGITEMCHK3TITLE_RNM"
    Public Const prmMNGITEMCHK3TITLE1 As String = "@MNGITEMCHK3TITLE1"
    Public Const prmMNGITEMCHK4TITLE As String = "@MNGITEMCHK4TITLE"
    Public Const prmMNGITEMCHK4TITLE_RNM As String = "@MNGITEMCHK4TITLE_RNM"
    Public Const prmMNGITEMCHK4TITLE1 As String = "@MNGITEMCHK4TITLE1"
    ''' <summary>
    ''' The colour is stored as three separate component columns. The status insert binds the same
    ''' three names, so these constants serve both the item row and each status row.
    ''' </summary>
    Public Const prmCOLOR_CD_R As String = "@COLOR_CD_R"
    Public Const prmCOLOR_CD_G As String = "@COLOR_CD_G"
    Public Const prmCOLOR_CD_B As String = "@COLOR_CD_B"
    ''' <summary>
    ''' Bound by the item insert and update and by the status, keep location, lend combo, DIV1, DIV2
    ''' and both group inserts. Each command needs its own value under this name. Every child select
    ''' except the lend aim one sorts on DSPORDER first, so this value decides row order there.
    ''' </summary>
    Public Const prmDSPORDER As String = "@DSPORDER"
    ''' <summary>
    ''' Also bound by the status, keep location, DIV1 and DIV2 inserts, each of which writes its own
    ''' FIXED_CD1 column. The group and lend combo inserts do not use it.
    ''' </summary>
    Public Const prmFIXED_CD1 As String = "@FIXED_CD1"
    ''' <summary>
    ''' Written by every insert and by the update, but no select here reads it back, so no itm
    ''' constant pairs with it.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"

    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    ''' <summary>
    ''' The full list tests this column only with IS NULL. A stored empty string therefore counts as
    ''' a title that is present when BYOREKI_NO is derived.
    ''' </summary>
    Public Const prmBYOREKITITLE As String = "@BYOREKITITLE"
    Public Const prmBYOREKITITLE_RNM As String = "@BYOREKITITLE_RNM"
    Public Const prmDOCTORDSP_FLG As String = "@DOCTORDSP_FLG"
    ''' <summary>
    ''' Text titles 1 and 2 come early in each column list, but text 3 comes after DOCTORDSP_FLG.
    ''' Binding is by name, so this position does not change which value lands in which column.
    ''' </summary>
    Public Const prmMNGITEMTEXT3TITLE As String = "@MNGITEMTEXT3TITLE"
    Public Const prmMNGITEMTEXT3TITLE_RNM As String = "@MNGITEMTEXT3TITLE_RNM"
    Public Const prmPATIENT_NO_SET_FLG As String = "@PATIENT_NO_SET_FLG"
    Public Const prmPATIENT_NO_STA_POS As String = "@PATIENT_NO_STA_POS"
    Public Const prmPATIENT_NO_DIGITS As String = "@PATIENT_NO_DIGITS"
    Public Const prmDUPLICATION_CHK_FLG As String = "@DUPLICATION_CHK_FLG"
#End Region

    ''// VO項目定義
#Region "管理項目基本"
    ''' <summary>
    ''' Result column names read from the selects. The full list sorts ascending on this column.
    ''' Every child select also returns MNGITEM_CD, so this constant reads it from any of those
    ''' results.
    ''' </summary>
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
    Public Const itmMNGITEM_NM As String = "MNGITEM_NM"
    Public Const itmMNGITEM_RNM As String = "MNGITEM_RNM"
    ''' <summary>
    ''' In the full list this column comes from the joined LTM_MNGITEM_GRP, not from LTM_MNGITEM.
    ''' Because the join is a LEFT JOIN, an item whose group code matches no group row still
    ''' appears, but with a null group code, name and short name. The lock select returns the item's
    ''' own column under the same name.
    ''' </summary>
    Public Const itmMNGITEM_GRP_CD As String = "MNGITEM_GRP_CD"
    Public Const itmDIV1TITLE As String = "DIV1TITLE"
    Public Const itmDIV1TITLE_RNM As String = "DIV1TITLE_RNM"
    Public Const itmDIV1TEXT_FLG As String = "DIV1TEXT_FLG"
    Public Const itmDIV2TITLE As String = "DIV2TITLE"
    Public Const itmDIV2TITLE_RNM As String = "DIV2TITLE_RNM"
    Public Const itmDIV2TEXT_FLG As String = "DIV2TEXT_FLG"
    Public Const itmDATE1TITLE As String = "DATE1TITLE"
    Public Const itmDATE1TITLE_RNM As String = "DATE1TITLE_RNM"
    Public Const itmDATE1NEED_FLG As String = "DATE1NEED_FLG"
    Public Const itmDATE2TITLE As String = "DATE2TITLE"
    Public Const itmDATE2TITLE_RNM As String = "DATE2TITLE_RNM"
    Public Const itmDATE2NEED_FLG As String = "DATE2NEED_FLG"
    ''' <summary>
    ''' The item list also derives BYOREKI_NO, which has no constant. It is '不可' when BYOREKITITLE is
    ''' null, otherwise '必須' when this flag is -1 (the screen stores a ticked box as -1), otherwise
    ''' '使用'. The title is tested first, so flag -1 with a null title gives '不可'.
    ''' </summary>
    Public Const itmBYOREKINONEED_FLG As String = "BYOREKINONEED_FLG"
    Public Const itmMNGITEMCMB1TITLE As String = "MNGITEMCMB1TITLE"
    Public Const itmMNGITEMCMB1TITLE_RNM As String = "MNGITEMCMB1TITLE_RNM"
    Public Const itmMNGITEMCMB2TITLE As String = "MNGITEMCMB2TITLE"
    Public Const itmMNGITEMCMB2TITLE_RNM As String = "MNGITEMCMB2TITLE_RNM"
    Public Const itmMNGITEMTEXT1TITLE As String = "MNGITEMTEXT1TITLE"
    Public Const itmMNGITEMTEXT1TITLE_RNM As String = "MNGITEMTEXT1TITLE_RNM"
    Public Const itmMNGITEMTEXT2TITLE As String = "MNGITEMTEXT2TITLE"
    Public Const itmMNGITEMTEXT2TITLE_RNM As String = "MNGITEMTEXT2TITLE_RNM"
    Public Const itmMNGITEMCHK1TITLE As String = "MNGITEMCHK1TITLE"
    Public Const itmMNGITEMCHK1TITLE_RNM As String = "MNGITEMCHK1TITLE_RNM"
    Public Const itmMNGITEMCHK1TITLE1 As String = "MNGITEMCHK1TITLE1"
    Public Const itmMNGITEMCHK2TITLE As String = "MNGITEMCHK2TITLE"
    Public Const itmMNGITEMCHK2TITLE_RNM As String = "MNGITEMCHK2TITLE_RNM"
    Public Const itmMNGITEMCHK2TITLE1 As String = "MNGITEMCHK2TITLE1"
    Public Const itmMNGITEMCHK3TITLE As String = "MNGITEMCHK3TITLE"
    Public Const itmMNGITEMCHK3TITLE_RNM As String = "MNGITEMCHK3TITLE_RNM"
    Public Const itmMNGITEMCHK3TITLE1 As String = "MNGITEMCHK3TITLE1"
    Public Const itmMNGITEMCHK4TITLE As String = "MNGITEMCHK4TITLE"
    Public Const itmMNGITEMCHK4TITLE_RNM As String = "MNGITEMCHK4TITLE_RNM"
    Public Const itmMNGITEMCHK4TITLE1 As String = "MNGITEMCHK4TITLE1"
    ''' <summary>
    ''' The lock select, the full list and the status select each return all three components as
    ''' separate columns.
    ''' </summary>
    Public Const itmCOLOR_CD_R As String = "COLOR_CD_R"
    Public Const itmCOLOR_CD_G As String = "COLOR_CD_G"
    Public Const itmCOLOR_CD_B As String = "COLOR_CD_B"
    ''' <summary>
    ''' The full list selects this as LTM_MNGITEM.DSPORDER. The table prefix does not change the
    ''' result column name, so this constant still reads it. Every child select except the lend aim
    ''' one also returns a DSPORDER column.
    ''' </summary>
    Public Const itmDSPORDER As String = "DSPORDER"
    ''' <summary>
    ''' Returned by the lock select, the full list, and the status, keep location, DIV1 and DIV2
    ''' selects.
    ''' </summary>
    Public Const itmFIXED_CD1 As String = "FIXED_CD1"
    Public Const itmFIXED_CD As String = "FIXED_CD"
    Public Const itmDIVTYPE_CD As String = "DIVTYPE_CD"
    Public Const itmDIVTYPE_NM As String = "DIVTYPE_NM"

    ''' <summary>
    ''' The lock select and the full list both return this column. The full list also tests it to
    ''' derive BYOREKI_NO.
    ''' </summary>
    Public Const itmBYOREKITITLE As String = "BYOREKITITLE"
    Public Const itmBYOREKITITLE_RNM As String = "BYOREKITITLE_RNM"
    Public Const itmDOCTORDSP_FLG As String = "DOCTORDSP_FLG"
    Public Const itmMNGITEMTEXT3TITLE As String = "MNGITEMTEXT3TITLE"
    Public Const itmMNGITEMTEXT3TITLE_RNM As String = "MNGITEMTEXT3TITLE_RNM"
    Public Const itmPATIENT_NO_SET_FLG As String = "PATIENT_NO_SET_FLG"
    Public Const itmPATIENT_NO_STA_POS As String = "PATIENT_NO_STA_POS"
    Public Const itmPATIENT_NO_DIGITS As String = "PATIENT_NO_DIGITS"
    ''' <summary>
    ''' The full list returns the patient number columns and this flag after the group columns.
    ''' Readers that look columns up by name are unaffected by that order.
    ''' </summary>
    Public Const itmDUPLICATION_CHK_FLG As String = "DUPLICATION_CHK_FLG"

#End Region

    ''// 2017/07/06 ステータス追加 start
#Region "管理項目ステータス"
    Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"
    Public Const prmMNGSTATUS_NM As String = "@MNGSTATUS_NM"
    Public Const prmMNGSTATUS_RNM As String = "@MNGSTATUS_RNM"
    Public Const prmFIXED_CD2 As String = "@FIXED_CD2"
    Public Const prmFIXED_CD3 As String = "@FIXED_CD3"
    ''' <summary>
    ''' Names of columns returned by the status select. MNGITEM_CD, DSPORDER, the fixed codes and
    ''' the colour components in that result are read through the shared constants declared above.
    ''' </summary>
    Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
    Public Const itmMNGSTATUS_NM As String = "MNGSTATUS_NM"
    Public Const itmMNGSTATUS_RNM As String = "MNGSTATUS_RNM"
    ''' <summary>
    ''' Returned by both the status select and the keep location select.
    ''' </summary>
    Public Const itmFIXED_CD2 As String = "FIXED_CD2"
    ''' <summary>
    ''' Only the status select returns this column, so reading it from the keep location result
    ''' finds no such column.
    ''' </summary>
    Public Const itmFIXED_CD3 As String = "FIXED_CD3"
#End Region
    ''// 2017/07/06 ステータス追加 end

    ''// 2018/01/18 保管場所(場所) 対応
#Region "管理項目保管場所(場所)"
    ''' <summary>
    ''' Also bound by the lend aim insert, which pairs a LENDAIM_CD with a keep location code for
    ''' the same item.
    ''' </summary>
    Public Const prmKEEPLCT_CD As String = "@KEEPLCT_CD"
    Public Const prmKEEPLCT_NM As String = "@KEEPLCT_NM"
    Public Const prmKEEPLCT_RNM As String = "@KEEPLCT_RNM"
    ''' <summary>
    ''' Read from both the keep location select and the lend aim select, since both return
    ''' KEEPLCT_CD.
    ''' </summary>
    Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
    Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
    Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
#End Region
    ''// 2018/01/18 保管場所(場所) 対応
#Region "貸出機能コンボボックス定義"
    ''' <summary>
    ''' Each lend combo row carries both DIV_CD and CMB_CD. The insert binds the two separately, and
    ''' the select uses them, in that order, to break DSPORDER ties.
    ''' </summary>
    Public Const prmDIV_CD As String = "@DIV_CD"
    Public Const prmCMB_CD As String = "@CMB_CD"
    Public Const prmCMBCNT_NM As String = "@CMBCNT_NM"
    Public Const prmCMBCNT_RNM As String = "@CMBCNT_RNM"
    Public Const itmDIV_CD As String = "DIV_CD"
    Public Const itmCMB_CD As String = "CMB_CD"
    Public Const itmCMBCNT_NM As String = "CMBCNT_NM"
    Public Const itmCMBCNT_RNM As String = "CMBCNT_RNM"
#End Region

#Region "分類1定義"
    ''' <summary>
    ''' DIV1 entries are read and cleared by MNGITEM_CD. Their code, name, short name and group code
    ''' are bound together, one row per execution of the DIV1 insert.
    ''' </summary>
    Public Const prmDIV1_CD As String = "@DIV1_CD"
    Public Const prmDIV1_NM As String = "@DIV1_NM"
    Public Const prmDIV1_RNM As String = "@DIV1_RNM"
    Public Const prmDIV1_GRP_CD As String = "@DIV1_GRP_CD"
    ''' <summary>
    ''' Returned by both the DIV1 entry select and the DIV1 group select, so this one constant reads
    ''' the group code from either result.
    ''' </summary>
    Public Const itmDIV1_CD As String = "DIV1_CD"
    Public Const itmDIV1_NM As String = "DIV1_NM"
    Public Const itmDIV1_RNM As String = "DIV1_RNM"
    Public Const itmDIV1_GRP_CD As String = "DIV1_GRP_CD"
#End Region

#Region "分類2定義"
    Public Const prmDIV2_CD As String = "@DIV2_CD"
    Public Const prmDIV2_NM As String = "@DIV2_NM"
    Public Const prmDIV2_RNM As String = "@DIV2_RNM"
    Public Const prmDIV2_GRP_CD As String = "@DIV2_GRP_CD"
    Public Const itmDIV2_CD As String = "DIV2_CD"
    Public Const itmDIV2_NM As String = "DIV2_NM"
    Public Const itmDIV2_RNM As String = "DIV2_RNM"
    Public Const itmDIV2_GRP_CD As String = "DIV2_GRP_CD"
#End Region

#Region "分類グループ定義"
    Public Const prmDIV1_GRP_NM As String = "@DIV1_GRP_NM"
    Public Const prmDIV1_GRP_RNM As String = "@DIV1_GRP_RNM"
    Public Const prmDIV2_GRP_NM As String = "@DIV2_GRP_NM"
    Public Const prmDIV2_GRP_RNM As String = "@DIV2_GRP_RNM"
    Public Const itmDIV1_GRP_NM As String = "DIV1_GRP_NM"
    Public Const itmDIV1_GRP_RNM As String = "DIV1_GRP_RNM"
    Public Const itmDIV2_GRP_NM As String = "DIV2_GRP_NM"
    Public Const itmDIV2_GRP_RNM As String = "DIV2_GRP_RNM"
#End Region

#Region "貸出目的"
    ''' <summary>
    ''' The lend aim insert writes one pairing of LENDAIM_CD and KEEPLCT_CD per execution. The lend
    ''' aim select sorts only by LENDAIM_CD, so rows sharing a LENDAIM_CD come back in no guaranteed
    ''' order.
    ''' </summary>
    Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
#End Region

#Region "SQLステートメント"

    ''--Update,Delete用 排他ロック
    Public Const sqlSel4Upd_PKey = _
        "SELECT " & _
          "MNGITEM_CD" & _
          ",MNGITEM_NM" & _
          ",MNGITEM_RNM" & _
          ",MNGITEM_GRP_CD" & _
          ", DIV1TITLE" & _
          ",DIV1TITLE_RNM" & _
          ",DIV1TEXT_FLG" & _
          ", DIV2TITLE" & _
          ",DIV2TITLE_RNM" & _
          ",DIV2TEXT_FLG" & _
          ", DATE1TITLE" & _
          ",DATE1TITLE_RNM" & _
          ",DATE1NEED_FLG" & _
          ", DATE2TITLE" & _
          ",DATE2TITLE_RNM" & _
          ",DATE2NEED_FLG" & _
          ", BYOREKINONEED_FLG" & _
          ", MNGITEMCMB1TITLE" & _
          ",MNGITEMCMB1TITLE_RNM" & _
          ", MNGITEMCMB2TITLE" & _
          ",MNGITEMCMB2TITLE_RNM" & _
          ", MNGITEMTEXT1TITLE" & _
          ",MNGITEMTEXT1TITLE_RNM" & _
          ", MNGITEMTEXT2TITLE" & _
          ",MNGITEMTEXT2TITLE_RNM" & _
          ", MNGITEMCHK1TITLE" & _
          ",MNGITEMCHK1TITLE_RNM" & _
          ",MNGITEMCHK1TITLE1" & _
          ", MNGITEMCHK2TITLE" & _
          ",MNGITEMCHK2TITLE_RNM" & _
          ",MNGITEMCHK2TITLE1" & _
          ", MNGITEMCHK3TITLE" & _
          ",MNGITEMCHK3TITLE_RNM" & _
          ",MNGITEMCHK3TITLE1" & _
          ", MNGITEMCHK4TITLE" & _
          ",MNGITEMCHK4TITLE_RNM" & _
          ",MNGITEMCHK4TITLE1" & _
          ", COLOR_CD_R" & _
          ",COLOR_CD_G" & _
          ",COLOR_CD_B" & _
          ", DSPORDER" & _
          ",FIXED_CD1" & _
          ", BYOREKITITLE" & _
          ",BYOREKITITLE_RNM" & _
          ",DOCTORDSP_FLG" & _
          ",MNGITEMTEXT3TITLE" & _
          ",MNGITEMTEXT3TITLE_RNM" & _
          ", PATIENT_NO_SET_FLG" & _
          ",PATIENT_NO_STA_POS" & _
          ",PATIENT_NO_DIGITS" & _
          ",DUPLICATION_CHK_FLG" & _
        "  FROM LTM_MNGITEM WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
        " WHERE MNGITEM_CD=@MNGITEM_CD"


    ''--Delete用 更新系
    Public Const sqlDel = _
        "DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD=@MNGITEM_CD"

    ''--Update用 更新系
    Public Const sqlUpd = _
        "UPDATE LTM_MNGITEM SET " & _
            "MNGITEM_NM=@MNGITEM_NM" & _
            ",MNGITEM_RNM =@MNGITEM_RNM" & _
            ",MNGITEM_GRP_CD =@MNGITEM_GRP_CD" & _
            ",DIV1TITLE=@DIV1TITLE" & _
            ",DIV1TITLE_RNM=@DIV1TITLE_RNM" & _
            ",DIV1TEXT_FLG=@DIV1TEXT_FLG" & _
            ",DIV2TITLE=@DIV2TITLE" & _
            ",DIV2TITLE_RNM=@DIV2TITLE_RNM" & _
            ",DIV2TEXT_FLG=@DIV2TEXT_FLG" & _
            ",DATE1TITLE=@DATE1TITLE" & _
            ",DATE1TITLE_RNM=@DATE1TITLE_RNM" & _
            ",DATE1NEED_FLG=@DATE1NEED_FLG" & _
            ",DATE2TITLE=@DATE2TITLE" & _
            ",DATE2TITLE_RNM=@DATE2TITLE_RNM" & _
            ",DATE2NEED_FLG=@DATE2NEED_FLG" & _
            ",BYOREKINONEED_FLG=@BYOREKINONEED_FLG" & _
            ",MNGITEMCMB1TITLE=@MNGITEMCMB1TITLE" & _
            ",MNGITEMCMB1TITLE_RNM=@MNGITEMCMB1TITLE_RNM" & _
            ",MNGITEMCMB2TITLE=@MNGITEMCMB2TITLE" & _
            ",MNGITEMCMB2TITLE_RNM=@MNGITEMCMB2TITLE_RNM" & _
            ",MNGITEMTEXT1TITLE=@MNGITEMTEXT1TITLE" & _
            ",MNGITEMTEXT1TITLE_RNM=@MNGITEMTEXT1TITLE_RNM" & _
            ",MNGITEMTEXT2TITLE=@MNGITEMTEXT2TITLE" & _
            ",MNGITEMTEXT2TITLE_RNM=@MNGITEMTEXT2TITLE_RNM" & _
            ",MNGITEMCHK1TITLE=@MNGITEMCHK1TITLE" & _
            ",MNGITEMCHK1TITLE_RNM=@MNGITEMCHK1TITLE_RNM" & _
            ",MNGITEMCHK1TITLE1=@MNGITEMCHK1TITLE1" & _
            ",MNGITEMCHK2TITLE=@MNGITEMCHK2TITLE" & _
            ",MNGITEMCHK2TITLE_RNM=@MNGITEMCHK2TITLE_RNM" & _
            ",MNGITEMCHK2TITLE1=@MNGITEMCHK2TITLE1" & _
            ",MNGITEMCHK3TITLE=@MNGITEMCHK3TITLE" & _
            ",MNGITEMCHK3TITLE_RNM=@MNGITEMCHK3TITLE_RNM" & _
            ",MNGITEMCHK3TITLE1=@MNGITEMCHK3TITLE1" & _
            ",MNGITEMCHK4TITLE=@MNGITEMCHK4TITLE" & _
            ",MNGITEMCHK4TITLE_RNM=@MNGITEMCHK4TITLE_RNM" & _
            ",MNGITEMCHK4TITLE1=@MNGITEMCHK4TITLE1" & _
            ",COLOR_CD_R=@COLOR_CD_R" & _
            ",COLOR_CD_G=@COLOR_CD_G" & _
            ",COLOR_CD_B=@COLOR_CD_B" & _
            ",DSPORDER=@DSPORDER" & _
            ",FIXED_CD1=@FIXED_CD1" & _
            ",BYOREKITITLE=@BYOREKITITLE" & _
            ",BYOREKITITLE_RNM=@BYOREKITITLE_RNM" & _
            ",DOCTORDSP_FLG=@DOCTORDSP_FLG" & _
            ",MNGITEMTEXT3TITLE=@MNGITEMTEXT3TITLE" & _
            ",MNGITEMTEXT3TITLE_RNM=@MNGITEMTEXT3TITLE_RNM" & _
            ",PATIENT_NO_SET_FLG=@PATIENT_NO_SET_FLG" & _
            ",PATIENT_NO_STA_POS=@PATIENT_NO_STA_POS" & _
            ",PATIENT_NO_DIGITS=@PATIENT_NO_DIGITS" & _
            ",DUPLICATION_CHK_FLG=@DUPLICATION_CHK_FLG" & _
           ",LASTUPDUSER_CD=@LASTUPDUSER_CD" & _
           ",LASTUPD_DT=@LASTUPD_DT" & _
        " WHERE MNGITEM_CD=@MNGITEM_CD"

    ''--Insert用 更新系
    Public Const sqlIns = _
        "INSERT INTO LTM_MNGITEM ( " & _
            " MNGITEM_CD" & _
            ", MNGITEM_NM" & _
            ", MNGITEM_RNM" & _
            ", MNGITEM_GRP_CD" & _
            ", DIV1TITLE" & _
            ", DIV1TITLE_RNM" & _
            ", DIV1TEXT_FLG" & _
            ", DIV2TITLE" & _
            ", DIV2TITLE_RNM" & _
            ", DIV2TEXT_FLG" & _
            ", DATE1TITLE" & _
            ", DATE1TITLE_RNM" & _
            ", DATE1NEED_FLG" & _
            ", DATE2TITLE" & _
            ", DATE2TITLE_RNM" & _
            ", DATE2NEED_FLG" & _
            ", BYOREKINONEED_FLG" & _
            ", MNGITEMCMB1TITLE" & _
            ", MNGITEMCMB1TITLE_RNM" & _
            ", MNGITEMCMB2TITLE" & _
            ", MNGITEMCMB2TITLE_RNM" & _
            ", MNGITEMTEXT1TITLE" & _
            ", MNGITEMTEXT1TITLE_RNM" & _
            ", MNGITEMTEXT2TITLE" & _
            ", MNGITEMTEXT2TITLE_RNM" & _
            ", MNGITEMCHK1TITLE" & _
            ", MNGITEMCHK1TITLE_RNM" & _
            ", MNGITEMCHK1TITLE1" & _
            ", MNGITEMCHK2TITLE" & _
            ", MNGITEMCHK2TITLE_RNM" & _
            ", MNGITEMCHK2TITLE1" & _
            ", MNGITEMCHK3TITLE" & _
            ", MNGITEMCHK3TITLE_RNM" & _
            ", MNGITEMCHK3TITLE1" & _
            ", MNGITEMCHK4TITLE" & _
            ", MNGITEMCHK4TITLE_RNM" & _
            ", MNGITEMCHK4TITLE1" & _
            ", COLOR_CD_R" & _
            ", COLOR_CD_G" & _
            ", COLOR_CD_B" & _
            ", DSPORDER" & _
            ", FIXED_CD1" & _
            ", BYOREKITITLE" & _
            ", BYOREKITITLE_RNM" & _
            ", DOCTORDSP_FLG" & _
            ", MNGITEMTEXT3TITLE" & _
            ", MNGITEMTEXT3TITLE_RNM" & _
            ", PATIENT_NO_SET_FLG" & _
            ", PATIENT_NO_STA_POS" & _
            ", PATIENT_NO_DIGITS" & _
            ", DUPLICATION_CHK_FLG" & _
          ", LASTUPDUSER_CD" & _
          ", LASTUPD_DT" & _
        ") VALUES (" & _
        " @MNGITEM_CD" & _
        ",@MNGITEM_NM" & _
        ",@MNGITEM_RNM" & _
        ",@MNGITEM_GRP_CD" & _
        ",@DIV1TITLE" & _
        ",@DIV1TITLE_RNM" & _
        ",@DIV1TEXT_FLG" & _
        ",@DIV2TITLE" & _
        ",@DIV2TITLE_RNM" & _
        ",@DIV2TEXT_FLG" & _
        ",@DATE1TITLE" & _
        ",@DATE1TITLE_RNM" & _
        ",@DATE1NEED_FLG" & _
        ",@DATE2TITLE" & _
        ",@DATE2TITLE_RNM" & _
        ",@DATE2NEED_FLG" & _
        ",@BYOREKINONEED_FLG" & _
        ",@MNGITEMCMB1TITLE" & _
        ",@MNGITEMCMB1TITLE_RNM" & _
        ",@MNGITEMCMB2TITLE" & _
        ",@MNGITEMCMB2TITLE_RNM" & _
        ",@MNGITEMTEXT1TITLE" & _
        ",@MNGITEMTEXT1TITLE_RNM" & _
        ",@MNGITEMTEXT2TITLE" & _
        ",@MNGITEMTEXT2TITLE_RNM" & _
        ",@MNGITEMCHK1TITLE" & _
        ",@MNGITEMCHK1TITLE_RNM" & _
        ",@MNGITEMCHK1TITLE1" & _
        ",@MNGITEMCHK2TITLE" & _
        ",@MNGITEMCHK2TITLE_RNM" & _
        ",@MNGITEMCHK2TITLE1" & _
        ",@MNGITEMCHK3TITLE" & _
        ",@MNGITEMCHK3TITLE_RNM" & _
        ",@MNGITEMCHK3TITLE1" & _
        ",@MNGITEMCHK4TITLE" & _
        ",@MNGITEMCHK4TITLE_RNM" & _
        ",@MNGITEMCHK4TITLE1" & _
        ",@COLOR_CD_R" & _
        ",@COLOR_CD_G" & _
        ",@COLOR_CD_B" & _
        ",@DSPORDER" & _
        ",@FIXED_CD1" & _
        ",@BYOREKITITLE" & _
        ",@BYOREKITITLE_RNM" & _
        ",@DOCTORDSP_FLG" & _
        ",@MNGITEMTEXT3TITLE" & _
        ",@MNGITEMTEXT3TITLE_RNM" & _
        ",@PATIENT_NO_SET_FLG" & _
        ",@PATIENT_NO_STA_POS" & _
        ",@PATIENT_NO_DIGITS" & _
        ",@DUPLICATION_CHK_FLG" & _
            ",@LASTUPDUSER_CD" & _
            ",@LASTUPD_DT" & _
            ")"

    ''//一覧
    Public Const sqlSel_All = _
        " SELECT " & _
        "MNGITEM_CD" & _
        ",MNGITEM_NM" & _
        ",MNGITEM_RNM" & _
        ", DIV1TITLE" & _
        ",DIV1TITLE_RNM" & _
        ",DIV1TEXT_FLG" & _
        ", DIV2TITLE" & _
        ",DIV2TITLE_RNM" & _
        ",DIV2TEXT_FLG" & _
        ", DATE1TITLE" & _
        ",DATE1TITLE_RNM" & _
        ",DATE1NEED_FLG" & _
        ", DATE2TITLE" & _
        ",DATE2TITLE_RNM" & _
        ",DATE2NEED_FLG" & _
        ", BYOREKINONEED_FLG" & _
        ", CASE WHEN BYOREKITITLE IS NULL THEN '不可' WHEN BYOREKINONEED_FLG = -1 THEN '必須' ELSE '使用' END AS BYOREKI_NO" & _
        ", MNGITEMCMB1TITLE" & _
        ",MNGITEMCMB1TITLE_RNM" & _
        ", MNGITEMCMB2TITLE" & _
        ",MNGITEMCMB2TITLE_RNM" & _
        ", MNGITEMTEXT1TITLE" & _
        ",MNGITEMTEXT1TITLE_RNM" & _
        ", MNGITEMTEXT2TITLE" & _
        ",MNGITEMTEXT2TITLE_RNM" & _
        ", MNGITEMCHK1TITLE" & _
        ",MNGITEMCHK1TITLE_RNM" & _
        ",MNGITEMCHK1TITLE1" & _
        ", MNGITEMCHK2TITLE" & _
        ",MNGITEMCHK2TITLE_RNM" & _
        ",MNGITEMCHK2TITLE1" & _
        ", MNGITEMCHK3TITLE" & _
        ",MNGITEMCHK3TITLE_RNM" & _
        ",MNGITEMCHK3TITLE1" & _
        ", MNGITEMCHK4TITLE" & _
        ",MNGITEMCHK4TITLE_RNM" & _
        ",MNGITEMCHK4TITLE1" & _
        ", COLOR_CD_R" & _
        ",COLOR_CD_G" & _
        ",COLOR_CD_B" & _
        ",  LTM_MNGITEM.DSPORDER" & _
        ",FIXED_CD1" & _
        ",  BYOREKITITLE" & _
        ",BYOREKITITLE_RNM" & _
        ",DOCTORDSP_FLG" & _
        ",MNGITEMTEXT3TITLE" & _
        ",MNGITEMTEXT3TITLE_RNM" & _
        ", GRP.MNGITEM_GRP_CD" & _
        ", GRP.MNGITEM_GRP_NM" & _
        ", GRP.MNGITEM_GRP_RNM" & _
        ", PATIENT_NO_SET_FLG" & _
        ",PATIENT_NO_STA_POS" & _
        ",PATIENT_NO_DIGITS" & _
        ",DUPLICATION_CHK_FLG" & _
        " FROM LTM_MNGITEM" & _
        " LEFT JOIN LTM_MNGITEM_GRP GRP" & _
        " ON LTM_MNGITEM.MNGITEM_GRP_CD=GRP.MNGITEM_GRP_CD" & _
        " ORDER BY MNGITEM_CD ASC"

    ''--Delete用 更新系
    Public Const sqlDel_LENDINFO = _
        "DELETE FROM LTI_LENDINFO WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_MNGITEMINFO = _
        "DELETE FROM LTI_MNGITEMINFO WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_MNGITEMMNGSTATUS = _
        "DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_MNGITEMKEEPLCT = _
        "DELETE FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_LENDCMB = _
        "DELETE FROM LTM_LENDCMB WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_DIV1 = _
        "DELETE FROM LTM_DIV1 WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_DIV2 = _
        "DELETE FROM LTM_DIV2 WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_MNGITEM_RETVALUE = _
        "DELETE FROM LTI_MNGITEM_RETVALUE WHERE MNGITEM_CD=@MNGITEM_CD"

    ''--Delete用 更新系
    Public Const sqlDel_MNGITEM_DEFINITION = _
        "DELETE FROM LTM_MNGITEM_DEFINITION WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_DIV1_GRP = _
        "DELETE FROM LTM_DIV1_GRP WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_DIV2_GRP = _
        "DELETE FROM LTM_DIV2_GRP WHERE MNGITEM_CD=@MNGITEM_CD"
    ''--Delete用 更新系
    Public Const sqlDel_LENDAIM_KEEPLCT = _
        "DELETE FROM LTM_LENDAIM_KEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD"

#End Region

    ''// 2017/07/06 ステータス追加 start
#Region "管理項目ステータス"
    ''--Select用 抽出
    Public Const sqlSel_MNGITEMMNGSTATUS = _
        "SELECT " & _
        "MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, " & _
        " DSPORDER, FIXED_CD1, FIXED_CD2, FIXED_CD3, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B " & _
        "FROM LTM_MNGITEMMNGSTATUS " & _
        "WHERE MNGITEM_CD = @MNGITEM_CD " & _
        " ORDER BY DSPORDER, MNGSTATUS_CD"

    ''--Insert用 更新系
    Public Const sqlIns_MNGITEMMNGSTATUS = _
        "INSERT INTO LTM_MNGITEMMNGSTATUS ( " & _
            " MNGITEM_CD" & _
            ", MNGSTATUS_CD" & _
            ", MNGSTATUS_NM" & _
            ", MNGSTATUS_RNM" & _
            ", COLOR_CD_R" & _
            ", COLOR_CD_G" & _
            ", COLOR_CD_B" & _
            ", DSPORDER" & _
            ", FIXED_CD1" & _
            ", FIXED_CD2" & _
            ", FIXED_CD3" & _
          ", LASTUPDUSER_CD" & _
          ", LASTUPD_DT" & _
        ") VALUES (" & _
        " @MNGITEM_CD" & _
        ",@MNGSTATUS_CD" & _
        ",@MNGSTATUS_NM" & _
        ",@MNGSTATUS_RNM" & _
        ",@COLOR_CD_R" & _
        ",@COLOR_CD_G" & _
        ",@COLOR_CD_B" & _
        ",@DSPORDER" & _
        ",@FIXED_CD1" & _
        ",@FIXED_CD2" & _
        ",@FIXED_CD3" & _
            ",@LASTUPDUSER_CD" & _
            ",@LASTUPD_DT" & _
            ")"

#End Region
    ''// 2017/07/06 ステータス追加 end

    ''// 2018/01/18 保管場所(場所) 対応 START
#Region "管理項目保管場所(場所)"
    ''' <summary>
    ''' Returns one item's keep locations by DSPORDER, with KEEPLCT_CD breaking ties. Unlike the
    ''' status select, this result has FIXED_CD1 and FIXED_CD2 but no FIXED_CD3.
    ''' </summary>
    Public Const sqlSel_MNGITEMKEEPLCT = _
        "SELECT " & _
        "MNGITEM_CD, KEEPLCT_CD, KEEPLCT_NM, KEEPLCT_RNM, " & _
        "DSPORDER, FIXED_CD1, FIXED_CD2 " & _
        "FROM LTM_MNGITEMKEEPLCT " & _
        "WHERE MNGITEM_CD = @MNGITEM_CD " & _
        " ORDER BY DSPORDER, KEEPLCT_CD"

    ''--Insert用 更新系
    Public Const sqlIns_MNGITEMKEEPLCT = _
        "INSERT INTO LTM_MNGITEMKEEPLCT ( " & _
            " MNGITEM_CD" & _
            ", KEEPLCT_CD" & _
            ", KEEPLCT_NM" & _
            ", KEEPLCT_RNM" & _
            ", DSPORDER" & _
            ", FIXED_CD1" & _
            ", FIXED_CD2" & _
          ", LASTUPDUSER_CD" & _
          ", LASTUPD_DT" & _
        ") VALUES (" & _
        " @MNGITEM_CD" & _
        ",@KEEPLCT_CD" & _
        ",@KEEPLCT_NM" & _
        ",@KEEPLCT_RNM" & _
        ",@DSPORDER" & _
        ",@FIXED_CD1" & _
        ",@FIXED_CD2" & _
            ",@LASTUPDUSER_CD" & _
            ",@LASTUPD_DT" & _
            ")"
#End Region
    ''// 2018/01/18 保管場所(場所) 対応 END

#Region "貸出機能コンボボックス定義"
    ''' <summary>
    ''' DSPORDER is sorted before DIV_CD, so entries with different DIV_CD values interleave. For
    ''' example, a row with DIV_CD 2 and DSPORDER 1 comes back before a row with DIV_CD 1 and
    ''' DSPORDER 2. The query has no DIV_CD filter, so rows for a single DIV_CD must be picked out
    ''' from the full result.
    ''' </summary>
    Public Const sqlSel_LENDCMB = _
         "SELECT " & _
         "MNGITEM_CD, DIV_CD, CMB_CD, CMBCNT_NM, CMBCNT_RNM, DSPORDER " & _
         "FROM LTM_LENDCMB " & _
         "WHERE MNGITEM_CD = @MNGITEM_CD " & _
         " ORDER BY DSPORDER, DIV_CD, CMB_CD"
    ''' <summary>
    ''' An INSERT with a VALUES list adds exactly one row per execution. A whole item's combo list
    ''' is written by binding and executing this statement once per row.
    ''' </summary>
    Public Const sqlIns_LENDCMB = _
    "INSERT INTO LTM_LENDCMB ( " & _
        " MNGITEM_CD" & _
        ", DIV_CD" & _
        ", CMB_CD" & _
        ", CMBCNT_NM" & _
        ", CMBCNT_RNM" & _
        ", DSPORDER" & _
      ", LASTUPDUSER_CD" & _
      ", LASTUPD_DT" & _
    ") VALUES (" & _
    " @MNGITEM_CD" & _
    ",@DIV_CD" & _
    ",@CMB_CD" & _
    ",@CMBCNT_NM" & _
    ",@CMBCNT_RNM" & _
    ",@DSPORDER" & _
        ",@LASTUPDUSER_CD" & _
        ",@LASTUPD_DT" & _
        ")"

#End Region

#Region "分類1定義"
    ''' <summary>
    ''' MNGITEM_CD is fixed by the WHERE clause, so sorting on it first changes nothing. The
    ''' effective order is DSPORDER, then DIV1_CD.
    ''' </summary>
    Public Const sqlSel_DIV1 = _
        "SELECT " & _
        "MNGITEM_CD, DIV1_CD, DIV1_NM, DIV1_RNM, DIV1_GRP_CD, DSPORDER, FIXED_CD1 " & _
        "FROM LTM_DIV1 " & _
        "WHERE MNGITEM_CD = @MNGITEM_CD " & _
        " ORDER BY MNGITEM_CD, DSPORDER, DIV1_CD"
    Public Const sqlIns_DIV1 = _
    "INSERT INTO LTM_DIV1 ( " & _
        " MNGITEM_CD" & _
        ", DIV1_CD" & _
        ", DIV1_NM" & _
        ", DIV1_RNM" & _
        ", DIV1_GRP_CD" & _
        ", DSPORDER" & _
        ", FIXED_CD1" & _
      ", LASTUPDUSER_CD" & _
      ", LASTUPD_DT" & _
    ") VALUES (" & _
    " @MNGITEM_CD" & _
    ",@DIV1_CD" & _
    ",@DIV1_NM" & _
    ",@DIV1_RNM" & _
    ",@DIV1_GRP_CD" & _
    ",@DSPORDER" & _
    ",@FIXED_CD1" & _
        ",@LASTUPDUSER_CD" & _
        ",@LASTUPD_DT" & _
        ")"

#End Region

#Region "分類2定義"
    ''' <summary>
    ''' Same shape as the DIV1 select but over LTM_DIV2. The leading MNGITEM_CD sort key is constant
    ''' under the WHERE clause, so rows come back by DSPORDER, then DIV2_CD.
    ''' </summary>
    Public Const sqlSel_DIV2 = _
        "SELECT " & _
        "MNGITEM_CD, DIV2_CD, DIV2_NM, DIV2_RNM, DIV2_GRP_CD, DSPORDER, FIXED_CD1 " & _
        "FROM LTM_DIV2 " & _
        "WHERE MNGITEM_CD = @MNGITEM_CD " & _
        " ORDER BY MNGITEM_CD, DSPORDER, DIV2_CD"
    ''' <summary>
    ''' The padding inside these strings is only whitespace to SQL. The column list and the value
    ''' list each hold nine entries, matched by position.
    ''' </summary>
    Public Const sqlIns_DIV2 = _
    "INSERT INTO LTM_DIV2 ( " & _
    "          MNGITEM_CD" & _
    "        , DIV2_CD" & _
    "        , DIV2_NM" & _
    "        , DIV2_RNM" & _
    "        , DIV2_GRP_CD" & _
    "        , DSPORDER" & _
    "        , FIXED_CD1" & _
    "        , LASTUPDUSER_CD" & _
    "        , LASTUPD_DT " & _
    ") VALUES ( " & _
    "         @MNGITEM_CD" & _
    "        ,@DIV2_CD" & _
    "        ,@DIV2_NM" & _
    "        ,@DIV2_RNM" & _
    "        ,@DIV2_GRP_CD" & _
    "        ,@DSPORDER" & _
    "        ,@FIXED_CD1" & _
    "        ,@LASTUPDUSER_CD" & _
    "        ,@LASTUPD_DT" & _
    ")"
#End Region

#Region "分類グループ定義"
    ''' <summary>
    ''' Group rows carry no FIXED_CD columns, unlike DIV1 and DIV2 entries, and are ordered by
    ''' DSPORDER, then group code. The WHERE fragment has no trailing space, but the next fragment
    ''' starts with one, so the joined text stays valid.
    ''' </summary>
    Public Const sqlSel_DIV1_GRP = _
        "SELECT " & _
        "MNGITEM_CD, DIV1_GRP_CD, DIV1_GRP_NM, DIV1_GRP_RNM, DSPORDER " & _
        "FROM LTM_DIV1_GRP " & _
        "WHERE MNGITEM_CD = @MNGITEM_CD" & _
        " ORDER BY DSPORDER, DIV1_GRP_CD"
    ''' <summary>
    ''' Mirrors the DIV1 group select, but over LTM_DIV2_GRP, with the same ordering and the same
    ''' columns renamed for DIV2.
    ''' </summary>
    Public Const sqlSel_DIV2_GRP = _
        "SELECT " & _
        "MNGITEM_CD, DIV2_GRP_CD, DIV2_GRP_NM, DIV2_GRP_RNM, DSPORDER " & _
        "FROM LTM_DIV2_GRP " & _
        "WHERE MNGITEM_CD = @MNGITEM_CD" & _
        " ORDER BY DSPORDER, DIV2_GRP_CD"
    ''' <summary>
    ''' Seven columns and seven values, matched by position. A new column has to be added at the
    ''' same position in both lists.
    ''' </summary>
    Public Const sqlIns_DIV1_GRP = _
        "INSERT INTO LTM_DIV1_GRP ( " & _
            " MNGITEM_CD" & _
            ", DIV1_GRP_CD" & _
            ", DIV1_GRP_NM" & _
            ", DIV1_GRP_RNM" & _
            ", DSPORDER" & _
          ", LASTUPDUSER_CD" & _
          ", LASTUPD_DT" & _
            ") VALUES (" & _
            " @MNGITEM_CD" & _
            ",@DIV1_GRP_CD" & _
            ",@DIV1_GRP_NM" & _
            ",@DIV1_GRP_RNM" & _
            ",@DSPORDER" & _
            ",@LASTUPDUSER_CD" & _
            ",@LASTUPD_DT" & _
            ")"
    Public Const sqlIns_DIV2_GRP = _
        "INSERT INTO LTM_DIV2_GRP ( " & _
            " MNGITEM_CD" & _
            ", DIV2_GRP_CD" & _
            ", DIV2_GRP_NM" & _
            ", DIV2_GRP_RNM" & _
            ", DSPORDER" & _
          ", LASTUPDUSER_CD" & _
          ", LASTUPD_DT" & _
        ") VALUES (" & _
            " @MNGITEM_CD" & _
            ",@DIV2_GRP_CD" & _
            ",@DIV2_GRP_NM" & _
            ",@DIV2_GRP_RNM" & _
            ",@DSPORDER" & _
            ",@LASTUPDUSER_CD" & _
            ",@LASTUPD_DT" & _
        ")"

#End Region

#Region "貸出目的"
    ''--Select用 抽出 20170301 貸出目的対応
    Public Const sqlSel_LENDAIM_KEEPLCT = _
        "SELECT " & _
        "MNGITEM_CD, LENDAIM_CD, KEEPLCT_CD " & _
        "FROM LTM_LENDAIM_KEEPLCT " & _
        "WHERE MNGITEM_CD = @MNGITEM_CD" & _
        " ORDER BY LENDAIM_CD"
    ''--Insert用 更新系
    Public Const sqlIns_LENDAIM_KEEPLCT = _
        "INSERT INTO LTM_LENDAIM_KEEPLCT ( " & _
            " MNGITEM_CD" & _
            ", LENDAIM_CD" & _
            ", KEEPLCT_CD" & _
          ", LASTUPDUSER_CD" & _
          ", LASTUPD_DT" & _
        ") VALUES (" & _
        " @MNGITEM_CD" & _
        ",@LENDAIM_CD" & _
        ",@KEEPLCT_CD" & _
            ",@LASTUPDUSER_CD" & _
            ",@LASTUPD_DT" & _
            ")"
#End Region

End Class

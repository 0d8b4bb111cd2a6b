' Reads the LTM_MNGITEM master table through clsDB and hands the rows back as DataTables or as a
' single datLTM_MNGITEM_OneRec record, and binds the item list to a BT_MultiComboBox. Methods
' without a clsDB argument open their own connection from TELREMEX.clsSysMst.ctlConfigData and
' dispose it when done; overloads that take a clsDB leave its lifetime to the caller so several
' reads can share one connection. Every query follows the same order on clsDB: set the SQL,
' declare each parameter, assign its value, then execute. Each catch rethrows with Throw, so
' failures reach the caller with their original stack trace.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports TELREMEX
Imports XCM.clsVal
Imports TELREMEX.clsConfig

Public NotInheritable Class clsLTM_MNGITEM
    Implements System.IDisposable

#Region "dispose"
    ''' <summary>
    '''     Dispose of the object.
    ''' </summary>
    ''' <param name="disposing">Whether to dispose.</param>
    ''' <remarks></remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)

        ' The class holds no resources, so both branches are empty and disposing only records that
        ' Dispose has run.
        If Not Me.disposed Then
            If disposing Then
            End If
        End If

        Me.disposed = True

    End Sub

    ''' <summary>
    '''     Disposes the object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() _
        Implements System.IDisposable.Dispose

        Me.Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub

    ''' <summary>
    '''     Whether this object has been disposed.
    ''' </summary>
    ''' <remarks></remarks>
    Protected disposed As Boolean = False
#End Region

    ''' <summary>全てからm選択された行を除いたものを返す</summary>
    ''' <param name="mngitem">メンテの項目 MNGITEM_CD</param>
    ''' <remarks></remarks>
    Public Function getLTM_MNGITEM_FIXED_CD1(mngitem As String) As DataTable
        ' Created outside the Using so the filled table stays valid after the connection is
        ' disposed.
        Dim dt As New DataTable
        Try
            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    'SQL作成
                    .setSQLDa(" SELECT MNGITEM_CD FROM LTM_MNGITEM WHERE MNGITEM_CD<>@MNGITEM_CD AND FIXED_CD1=@FIXED_CD1", False)
                    ' Parameters are declared before their values are set, and both come before
                    ' execQueryDa.
                    .setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                    'バインド変数
                    .setValDa("@MNGITEM_CD", mngitem)
                    ' Keeps only rows whose FIXED_CD1 is "1" other than the item passed in. For
                    ' example, with A, B and C all set to "1" and mngitem "B", the result is A and
                    ' C; a code that is not in the table excludes nothing.
                    .setValDa("@FIXED_CD1", "1")
                    'データ取得
                    .execQueryDa(dt)
                End With
                Return dt
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#Region ".vbの内容"
    ''' <summary>
    ''' コンボ設定
    ''' </summary>
    ''' <param name="pCmnMngItemSetflg">判定フラグ　true:全件false:共通以外</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getMngItemList(Optional pCmnMngItemSetflg As Boolean = True) As DataTable

        Try
            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' The Using disposes the connection only after the overload below has filled and
                ' returned the table.
                Return getMngItemList(db, pCmnMngItemSetflg)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' コンボ設定
    ''' </summary>
    ''' <param name="pCmnMngItemSetflg">判定フラグ　true:全件false:共通以外</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getMngItemList(db As clsDB, Optional pCmnMngItemSetflg As Boolean = True) As DataTable

        Try
            Dim dtRet As New DataTable
            Dim strGetSQL As String = String.Empty
            ' The two line continuations below need their leading spaces so the joined SQL stays
            ' valid.
            strGetSQL = "SELECT MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, MNGITEM_GRP_CD, DIV1TITLE, DIV1TITLE_RNM, DIV1TEXT_FLG, DIV2TITLE, DIV2TITLE_RNM, DIV2TEXT_FLG, DATE1TITLE, DATE1TITLE_RNM, DATE1NEED_FLG, DATE2TITLE, DATE2TITLE_RNM, DATE2NEED_FLG, BYOREKINONEED_FLG, MNGITEMCMB1TITLE, MNGITEMCMB1TITLE_RNM, MNGITEMCMB2TITLE, MNGITEMCMB2TITLE_RNM, MNGITEMTEXT1TITLE, MNGITEMTEXT1TITLE_RNM, MNGITEMTEXT2TITLE, MNGITEMTEXT2TITLE_RNM, MNGITEMCHK1TITLE, MNGITEMCHK1TITLE_RNM, MNGITEMCHK1TITLE1, MNGITEMCHK2TITLE, MNGITEMCHK2TITLE_RNM, MNGITEMCHK2TITLE1, MNGITEMCHK3TITLE, MNGITEMCHK3TITLE_RNM, MNGITEMCHK3TITLE1, MNGITEMCHK4TITLE, MNGITEMCHK4TITLE_RNM, MNGITEMCHK4TITLE1, COLOR_CD_R,COLOR_CD_G,COLOR_CD_B, DSPORDER, FIXED_CD1, PATIENT_NO_SET_FLG,PATIENT_NO_STA_POS, PATIENT_NO_DIGITS, DUPLICATION_CHK_FLG, BYOREKITITLE,BYOREKITITLE_RNM,DOCTORDSP_FLG,MNGITEMTEXT3TITLE,MNGITEMTEXT3TITLE_RNM, " & _
            " MNGITEM_COM_FLG,MNGITEM_COPY_CD, " & _
            " LASTUPDUSER_CD, LASTUPD_DT FROM LTM_MNGITEM MI"


            ' With False, rows whose MNGITEM_COM_FLG is NULL or "0" are kept and every other value
            ' is dropped. With True, no WHERE is added and every row comes back.
            If pCmnMngItemSetflg = False Then  '全件以外の場合は共通を除く
                ' The WHERE is the only condition, so the OR needs no parentheses; any condition
                ' added later would have to group it.
                strGetSQL &= " WHERE MI.MNGITEM_COM_FLG IS NULL OR MI.MNGITEM_COM_FLG=@MNGITEM_COM_FLG"
                ' ORDER BY has to come after the WHERE, which is why each branch appends it
                ' itself.
                strGetSQL &= " ORDER BY DSPORDER, MNGITEM_CD"
                db.setSQLDa(strGetSQL, False)

                ' This parameter exists only in the filtered branch, so the unfiltered SQL never
                ' refers to it.
                db.setParamDa("@MNGITEM_COM_FLG", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@MNGITEM_COM_FLG", "0", False)

            Else
                strGetSQL &= " ORDER BY DSPORDER, MNGITEM_CD"
                db.setSQLDa(strGetSQL, False)
            End If
            db.execQueryDa(dtRet)
            Return dtRet
        Catch ex As Exception
            Throw
        End Try


    End Function

    ''' <summary>
    ''' The caller owns _db and must keep it open until getCombo returns; the table built for _type
    ''' is bound to _cmb and also handed back.
    ''' </summary>
    Public Function setMngItemCmb(_db As clsDB, _cmb As BT_MultiComboBox,
                                      _type As clsComboCom.Enum_ComboType) As DataTable
        Dim dtWork As DataTable = Nothing
        Dim bc As clsComboCom = Nothing
        Try
            dtWork = New DataTable
            bc = New clsComboCom
            dtWork = bc.getCombo(_db, _type)
            setMngItemCmbFromDt(_cmb, dtWork)
            Return dtWork
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' _dt must hold MNGITEM_CD and MNGITEM_NM columns, and a Nothing _dt fails at .Copy.
    ''' </summary>
    Public Sub setMngItemCmbFromDt(_cmb As BT_MultiComboBox, _dt As DataTable)

        Dim dtWork As DataTable = Nothing
        Dim bc As clsComboCom = Nothing
        Try
            With _cmb
                ' Three column widths, with the code shown as the main text and the name as the
                ' extra column.
                .ColWidths = {"3", "20", "20"}
                .DisplayMember = "MNGITEM_CD"
                .DisplayMemberEx = "MNGITEM_NM"
                .ValueMember = "MNGITEM_CD"
                ' The combo gets a copy, so later edits to the caller's _dt do not change the
                ' list.
                .DataSource = _dt.Copy
                .setDropDownWidth()
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 項目取得（LTM_MNGITEMを１レコード返す）
    ''' </summary>
    ''' <param name="pMngItemCd"></param>
    ''' <returns>LTM_MNGITEM：対象なし時は、新しい空のレコードが返る</returns>
    ''' <remarks></remarks>
    Public Function getMngItem_OneRec(pMngItemCd As String) As datLTM_MNGITEM_OneRec

        Dim arReturn As New System.Collections.ArrayList()
        Try

            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Unlike getMngItemList, this query does not select MNGITEM_COM_FLG or
                ' MNGITEM_COPY_CD.
                db.setSQL("SELECT MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, MNGITEM_GRP_CD, DIV1TITLE, DIV1TITLE_RNM, DIV1TEXT_FLG, DIV2TITLE, DIV2TITLE_RNM, DIV2TEXT_FLG, DATE1TITLE, DATE1TITLE_RNM, DATE1NEED_FLG, DATE2TITLE, DATE2TITLE_RNM, DATE2NEED_FLG, BYOREKINONEED_FLG, MNGITEMCMB1TITLE, MNGITEMCMB1TITLE_RNM, MNGITEMCMB2TITLE, MNGITEMCMB2TITLE_RNM, MNGITEMTEXT1TITLE, MNGITEMTEXT1TITLE_RNM, MNGITEMTEXT2TITLE, MNGITEMTEXT2TITLE_RNM, MNGITEMCHK1TITLE, MNGITEMCHK1TITLE_RNM, MNGITEMCHK1TITLE1, MNGITEMCHK2TITLE, MNGITEMCHK2TITLE_RNM, MNGITEMCHK2TITLE1, MNGITEMCHK3TITLE, MNGITEMCHK3TITLE_RNM, MNGITEMCHK3TITLE1, MNGITEMCHK4TITLE, MNGITEMCHK4TITLE_RNM, MNGITEMCHK4TITLE1, COLOR_CD_R,COLOR_CD_G,COLOR_CD_B, DSPORDER, FIXED_CD1, PATIENT_NO_SET_FLG,PATIENT_NO_STA_POS, PATIENT_NO_DIGITS, DUPLICATION_CHK_FLG, BYOREKITITLE,BYOREKITITLE_RNM,DOCTORDSP_FLG,MNGITEMTEXT3TITLE,MNGITEMTEXT3TITLE_RNM, " & _
                           " LASTUPDUSER_CD, LASTUPD_DT FROM LTM_MNGITEM MI WHERE MI.MNGITEM_CD = @MNGITEM_CD " & _
                           " ORDER BY DSPORDER", False)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MNGITEM_CD", pMngItemCd)
                ' Each row is mapped to a datLTM_MNGITEM_OneRec and added to arReturn.
                db.execQuery(GetType(datLTM_MNGITEM_OneRec), arReturn, True)
            End Using

            If arReturn.Count > 0 Then
                ' With Option Strict Off, the Object in the list converts implicitly to the return
                ' type. If several rows match, only the first in DSPORDER is returned.
                Return arReturn(0)
            Else
                ' When no row matches, the caller gets a new empty record, never Nothing.
                Return New datLTM_MNGITEM_OneRec
            End If

        Catch ex As Exception
            Throw
        Finally
            ' The Finally runs after the return value is already chosen, so clearing the list does
            ' not affect the returned record.
            arReturn = Nothing
        End Try

    End Function

    Public Function getAllMngItem() As DataTable

        Try
            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getAllMngItem(db)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' The caller owns db; this overload neither opens nor disposes it.
    ''' </summary>
    Public Function getAllMngItem(db As clsDB) As DataTable

        Dim dtRet As New DataTable
        Try
            With db
                .setSQLDa("SELECT MNGITEM_CD,MNGITEM_NM FROM LTM_MNGITEM ORDER BY DSPORDER,MNGITEM_CD ASC", False)
                .execQueryDa(dtRet)
            End With
        Catch ex As Exception
            Throw
        Finally
        End Try

        Return dtRet

    End Function

    ''' <summary>
    ''' ①の受診区分
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv1MngItem() As DataTable

        Dim dtRet As New DataTable
        Try
            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    ' Lists items whose DIV1TEXT_FLG is "0", meaning items where the first
                    ' division is not entered as free text.
                    .setSQLDa("SELECT MNGITEM_CD,MNGITEM_NM FROM LTM_MNGITEM WHERE DIV1TEXT_FLG = @DIVTEXT_FLG " & _
                              " ORDER BY DSPORDER,MNGITEM_CD ASC", False)
                    .setParamDa("@DIVTEXT_FLG", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@DIVTEXT_FLG", "0")
                    .execQueryDa(dtRet)
                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
        End Try

        Return dtRet

    End Function

    ''' <summary>
    ''' ②の受診区分
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv2MngItem() As DataTable

        Dim dtRet As New DataTable
        Try
            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    ' Same as getDiv1MngItem but filters on DIV2TEXT_FLG; the parameter name
                    ' @DIVTEXT_FLG is reused for the second column.
                    .setSQLDa("SELECT MNGITEM_CD,MNGITEM_NM FROM LTM_MNGITEM WHERE DIV2TEXT_FLG = @DIVTEXT_FLG " & _
                              " ORDER BY DSPORDER,MNGITEM_CD ASC", False)
                    .setParamDa("@DIVTEXT_FLG", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@DIVTEXT_FLG", "0")
                    .execQueryDa(dtRet)
                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
        End Try

        Return dtRet

    End Function

    ''' <summary>
    ''' Returns one row with a single MAX_LENGTH column, for example 4 when the codes are "A1" and
    ''' "B123".
    ''' </summary>
    Public Function getMngItemCdMaxLength() As DataTable
        Dim dtRet As New DataTable
        Try
            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                'SQL作成
                db.setSQLDa("SELECT ISNULL(MAX(LEN(MNGITEM_CD)), 0) AS MAX_LENGTH FROM LTM_MNGITEM", False)
                db.execQueryDa(dtRet)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dtRet
    End Function

#End Region

End Class

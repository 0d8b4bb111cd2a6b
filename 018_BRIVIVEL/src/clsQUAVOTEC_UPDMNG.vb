' Tests, without waiting, whether the QUAVOTEC_UPDMNG row for a management code can be locked for
' update, so a caller can tell whether another session holds it.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports System.Data.SqlClient

''' -----------------------------------------------------------------------------
''' Project	 : BRIVIVEL
''' Class	 : BRIVIVEL.clsQUAVOTEC_UPDMNG
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' 更新管理テーブル操作クラス
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
Public Class clsQUAVOTEC_UPDMNG
    Public Enum Enum_UpdMngCd
        SLIP_CD  '伝票番号更新中
    End Enum

    Public Function chkUpdMng(ByVal db As clsDB, ByVal eVal As Enum_UpdMngCd) As Boolean
        Dim al As ArrayList = Nothing
        Try

            al = New ArrayList()
            With db
                ' With NOWAIT, SQL Server raises error 1222 at once if another transaction holds
                ' the row, and the catch below turns that into False.
                .setSQL("SELECT MNG_CD,LASTUPDUSER_CD,LASTUPD_DT FROM QUAVOTEC_UPDMNG  WITH(UPDLOCK,ROWLOCK,NOWAIT)  WHERE MNG_CD=@MNG_CD", False)
                .setParam("@MNG_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The code is the enum's number as two digits, so SLIP_CD (0) becomes "00".
                .setVal("@MNG_CD", Format(CInt(eVal), "00"))

                .execQuery(GetType(datQUAVOTEC_UPDMNG), al, False)

            End With

            ' The rows read are not checked, so True is also returned when no row matches.
            Return True
        Catch sqlex As SqlException
            If sqlex.Number = 1222 Then
                Return False
            Else
                Throw
            End If
        Catch ex As Exception
            Throw
        Finally
            al = Nothing
        End Try
    End Function


End Class

''' <summary>
''' Builds and checks SHA-1 based license hashes: each one is the SHA-1 of the SHA-1 of
''' clsConst.CST_PASSWORD_CHAR followed by the license fields joined with no separators. One getHash
''' overload covers the license terms (product number, activation request count, license count,
''' start and end dates); the other ties a product number to a host name. Each chkHash recomputes
''' the matching overload and compares it with a stored value by string equality, so the stored hash
''' and the check must be built from identical field text in the same order.
''' </summary>
Public NotInheritable Class clsLicense

    Public Shared Function getHash(ByVal prdno As String, ByVal req_activation As Integer, ByVal lic_num As Integer, ByVal prd_start_dt As String, ByVal prd_end_dt As String) As String
        Try
            ' The two integers are appended as decimal text, so req_activation 2 followed by
            ' lic_num 10 contributes "210"; dates are used exactly as passed, so a different date
            ' format gives a different hash.
            Return clsMisc.getSha1Hash(clsMisc.getSha1Hash(clsConst.CST_PASSWORD_CHAR) & prdno & req_activation & lic_num & prd_start_dt & prd_end_dt)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 実行マシン検証ハッシュ
    ''' </summary>
    ''' <param name="prdno">製品No</param>
    ''' <param name="hostnm">ホスト名称</param>
    ''' <returns>pwd SHA1，hash SHA1</returns>
    Public Shared Function getHash(ByVal prdno As String, ByVal hostnm As String) As String
        Try
            Return clsMisc.getSha1Hash(clsMisc.getSha1Hash(clsConst.CST_PASSWORD_CHAR) & prdno & hostnm)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ホストの検証
    ''' 再利用時(first_activationあり)
    ''' </summary>
    ''' <param name="hashcd">ハッシュ記録済値</param>
    ''' <param name="prdno">製品No</param>
    ''' <param name="hostnm">ホスト名称</param>
    ''' <returns>ホストOK？</returns>
    Public Shared Function chkHash(ByVal hashcd As String, ByVal prdno As String, ByVal hostnm As String) As Boolean
        Try
            ' True only when the recorded value equals the hash recomputed for this product number
            ' and host name.
            If hashcd = getHash(prdno, hostnm) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ホストの検証
    ''' 新規マシン申請(first_activationなし)
    ''' </summary>
    ''' <param name="hashcd">ハッシュ記録済値</param>
    ''' <param name="prdno">製品No</param>
    ''' <param name="req_activation">アクティベーション申請回数</param>
    ''' <param name="lic_num">アクティベーション申請回数/lic_num回でアクティベーション解除申請を行う。</param>
    ''' <param name="prd_start_dt">利用開始日(YYYY/MM/DD)</param>
    ''' <param name="prd_end_dt">利用終了日(YYYY/MM/DD)</param>
    ''' <returns>ホストOK？</returns>
    Public Shared Function chkHash(ByVal hashcd As String, ByVal prdno As String, ByVal req_activation As Integer, ByVal lic_num As Integer, ByVal prd_start_dt As String, ByVal prd_end_dt As String) As Boolean
        Try
            ' Any change to one of the five terms, such as a raised activation count, makes the
            ' recomputed hash differ and the check return False.
            If hashcd = getHash(prdno, req_activation, lic_num, prd_start_dt, prd_end_dt) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

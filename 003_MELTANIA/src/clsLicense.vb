''' <summary>
''' Builds a license check code from the product number, the requested and issued counts, and the
''' start and end dates, then compares a given code with it. getHash hashes a fixed constant first.
''' It appends the other values to that result without separators, with the integers in their
''' decimal text form, and hashes the combined string again with clsMELTANIACom.getSha1Hash. chkHash
''' recomputes the code from the same inputs and compares it case-sensitively with the supplied
''' code. The inputs must therefore be in exactly the same text form, including the date formatting,
''' that was used when the code was issued.
''' </summary>
Public NotInheritable Class clsLicense
    ''' <summary>
    ''' Hash抽出パスワード
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CST_PASSWORD_CHAR As String = "@"
    ''' <summary>
    ''' Hash文字列を生成する
    ''' </summary>
    ''' <param name="prdno">商品No</param>
    ''' <param name="req_activation">申請台数</param>
    ''' <param name="lic_num">ライセンス発行台数</param>
    ''' <param name="prd_start_dt">契約開始日</param>
    ''' <param name="prd_end_dt">契約終了日</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getHash(ByVal prdno As String, ByVal req_activation As Integer, _
                            ByVal lic_num As Integer, ByVal prd_start_dt As String, _
                            ByVal prd_end_dt As String) As String
        Try
            Return clsMELTANIACom.getSha1Hash(clsMELTANIACom.getSha1Hash(CST_PASSWORD_CHAR) & _
                                        prdno & req_activation & lic_num & _
                                        prd_start_dt & prd_end_dt)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Shared Function chkHash(ByVal hashcd As String, _
                                   ByVal prdno As String, ByVal req_activation As Integer, _
                                   ByVal lic_num As Integer, ByVal prd_start_dt As String, _
                                   ByVal prd_end_dt As String) As Boolean
        Dim hash As String
        Try
            hash = getHash(prdno, req_activation, lic_num, prd_start_dt, prd_end_dt)

            If hashcd = hash Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

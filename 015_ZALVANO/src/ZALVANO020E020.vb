Imports TELREMEX

''' <summary>
''' Thin entry point for the summary count export; both the work and its result come from
''' clsZALVANO020F010.exePutCountCommon.
''' </summary>
Public NotInheritable Class ZALVANO020E020
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "変数＆定数"

    ''' <summary>メインのInstance</summary>
    Private pFrm As ZALVANO020F010 = Nothing

    ''' <summary>個別処理のInstance</summary>
    Private cliZALVANO020F010 As clsZALVANO020F010

#End Region


#Region "Dispose, finalize"
    ''' <summary>
    ''' IDisposable Implementation
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pFrm = Nothing
            cliZALVANO020F010 = Nothing
        End If
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pForm As ZALVANO020F010)
        pFrm = pForm
    End Sub

    ''' <summary>
    ''' Creates a new clsZALVANO020F010 on every call, replacing any earlier one held in the field until
    ''' Dispose.
    ''' </summary>
    Public Function exePutCount() As Boolean

        'ログ(ログ用引数２)
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "exePutCount", _
                 "集計表出力 Start")

        Try

            cliZALVANO020F010 = New clsZALVANO020F010

            Return cliZALVANO020F010.exePutCountCommon(pFrm)

        Catch ex As Exception
            ' Bare Throw rethrows with the original stack trace.
            Throw
        End Try

    End Function


End Class

''' <summary>
''' Collects database parameters for a search result in a list. Each clsDbParam carries a table
''' code, a where text, a parameter name, a DB type and a value. The constructor always starts with
''' a new, empty list. AddDBParam appends entries in call order and does no duplicate check. The
''' inner Dispose resets ParamNm, DbType and Value but keeps TableCd and Where. The outer Dispose
''' clears the list and then sets it to Nothing, without disposing the contained entries. After
''' that, AddDBParam, or another outer Dispose call, would dereference a Nothing list.
''' </summary>
Public NotInheritable Class datSearchOutput
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Public DbParam As List(Of clsDbParam)

    Public Sub New()
        DbParam = New List(Of clsDbParam)
        DbParam.Clear()
    End Sub


    Public Class clsDbParam
        Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
        Implements IDisposable

        Public TableCd As String = Nothing
        Public Where As String = Nothing
        Public ParamNm As String = Nothing
        Public DbType As TELREMEX.clsDB.Enum_dbType = Nothing
        Public Value As String = Nothing

        Sub New(ByVal pTableCd As String, ByVal pWhere As String, ByVal pParam_Nm As String, ByVal pDbType As TELREMEX.clsDB.Enum_dbType, ByVal pValue As String)
            TableCd = pTableCd
            Where = pWhere
            ParamNm = pParam_Nm
            DbType = pDbType
            Value = pValue
        End Sub


#Region "降临"

        Public Sub Dispose(ByVal disposing As Boolean)

            ParamNm = Nothing
            DbType = Nothing
            Value = Nothing
        End Sub


        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put clean-up code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

#End Region

    End Class

    Public Sub AddDBParam(cliDbParam As clsDbParam)
        DbParam.Add(cliDbParam)
    End Sub


#Region "降临"

    Public Sub Dispose(ByVal disposing As Boolean)

        DbParam.Clear()
        DbParam = Nothing
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put clean-up code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region


End Class

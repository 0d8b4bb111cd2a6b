''' <summary>
''' Holds one set of screen parameters as public fields: patient number and name, screen mode,
''' execution mode, an execution flag and a general string. The constructor calls Clear, which sets
''' every field except pGeneral to Nothing, and pExeFlg becomes False. Copy builds a new instance
''' and then assigns all six fields from this one, so pGeneral is carried over as well.
''' Dispose(Boolean) ignores its argument. It resets the fields only on its first call, guarded by
''' the disposed flag, which it sets after that first pass.
''' </summary>
Public NotInheritable Class clsBRIVIVEL000F030
    Implements IDisposable

#Region "Declaration"

    '------------------------------------
    ' Enum
    '------------------------------------
    Public Enum Enum_ExeFlg
        eNotRun = 0
        eIns = 1
        eUpd = 2
        eDel = 3
    End Enum

#End Region

#Region "public variable"

    Public pPatientNo As String
    Public pPatientNm As String
    Public pScreenMode As String
    Public pExeMode As String
    Public pExeFlg As Boolean
    Public pGeneral As String

#End Region

#Region "降临"

    ' To detect redundant calls
    Protected disposed As Boolean = False

    Protected Sub Dispose(ByVal disposing As Boolean)

        If disposed = False Then
            pPatientNo = Nothing
            pPatientNm = Nothing
            pScreenMode = Nothing
            pExeMode = Nothing
            pExeFlg = Nothing
            pGeneral = Nothing
        End If
        Me.disposed = True
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put clean-up code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "New"

    Public Sub New()
        Clear()
    End Sub

#End Region

#Region "Clear"

    Public Sub Clear()

        Me.pPatientNo = Nothing
        Me.pPatientNm = Nothing
        Me.pScreenMode = Nothing
        Me.pExeMode = Nothing
        Me.pExeFlg = Nothing

    End Sub

#End Region

#Region "Copy"

    Public Function Copy() As clsBRIVIVEL000F030
        Dim cDest As New clsBRIVIVEL000F030
        With cDest

            .pPatientNo = Me.pPatientNo
            .pPatientNm = Me.pPatientNm
            .pScreenMode = Me.pScreenMode
            .pExeMode = Me.pExeMode
            .pExeFlg = Me.pExeFlg
            .pGeneral = Me.pGeneral

        End With

        Return cDest

    End Function

#End Region


End Class

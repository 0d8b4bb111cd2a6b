' Binds one label to an On/Off radio-button pair, optionally tagged with a function number, and
' lets that item hold child items of the same kind. Callers add children with Childrenadd, then
' read them back by position through getChildren and getChildrenSize. Disposing an item drops its
' control references and disposes every child before emptying the list. An enum names the events
' that trigger a screen refresh.
Imports System.Data.SqlClient
Imports BRIVIVEL.COMConst

Partial Public Class XMS030F010
    Inherits XMS.XMS000F010

#Region "サブクラス"

    Partial Private Class clsXMS030F010
        Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
        Implements IDisposable

        Private Class ctlItem
            Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
            Implements IDisposable

            ''' <summary>
            ''' Set only by the four-argument constructor; items built with the three-argument form
            ''' keep 0 here and in FlagPos.
            ''' </summary>
            Friend FncNo As Integer
            Friend FlagPos As Integer
            Friend lblLabel As System.Windows.Forms.Label
            Friend rdoOn As System.Windows.Forms.RadioButton
            Friend rdoOff As System.Windows.Forms.RadioButton
            Friend FlagMeisai As String
            ''' <summary>
            ''' Holds only ctlItem instances, since both Childrenadd overloads add that type, which
            ''' is what lets getChildren and Dispose cast safely.
            ''' </summary>
            Private MeisaiFnc As New ArrayList

            Public Overloads Sub Dispose(ByVal disposing As Boolean)
                If disposing Then
                    lblLabel = Nothing
                    rdoOn = Nothing
                    rdoOff = Nothing
                    If MeisaiFnc IsNot Nothing Then
                        ' Grandchildren are reached too, because each child's Dispose runs this
                        ' same overload.
                        For Each obj As ctlItem In MeisaiFnc
                            obj.Dispose()
                        Next
                        MeisaiFnc.Clear()
                    End If
                End If
            End Sub

            Public Overloads Sub Dispose() Implements IDisposable.Dispose
                Dispose(True)
                MyBase.Finalize()
                GC.SuppressFinalize(Me)
            End Sub

            Friend Sub New(ByVal argLabel As System.Windows.Forms.Label, ByVal argOn As System.Windows.Forms.RadioButton, ByVal argOff As System.Windows.Forms.RadioButton)
                lblLabel = argLabel
                rdoOn = argOn
                rdoOff = argOff
            End Sub

            Friend Sub New(ByVal argLabel As System.Windows.Forms.Label, ByVal argOn As System.Windows.Forms.RadioButton, ByVal argOff As System.Windows.Forms.RadioButton, ByVal argFucNo As Integer)
                Me.New(argLabel, argOn, argOff)
                FncNo = argFucNo
                ' FlagPos starts equal to the function number, e.g. argFucNo 3 gives FncNo 3 and
                ' FlagPos 3; both are Friend fields that may diverge later.
                FlagPos = argFucNo
            End Sub

            Friend Sub Childrenadd(ByVal argLabel As System.Windows.Forms.Label, ByVal argOn As System.Windows.Forms.RadioButton, ByVal argOff As System.Windows.Forms.RadioButton)
                MeisaiFnc.Add(New ctlItem(argLabel, argOn, argOff))
            End Sub

            Friend Sub Childrenadd(ByVal argLabel As System.Windows.Forms.Label, ByVal argOn As System.Windows.Forms.RadioButton, ByVal argOff As System.Windows.Forms.RadioButton, ByVal argFucNo As Integer)
                MeisaiFnc.Add(New ctlItem(argLabel, argOn, argOff, argFucNo))
            End Sub

            Friend Function getChildren(ByVal iRecNo As Integer) As ctlItem
                ' Zero-based; an index at or beyond getChildrenSize makes ArrayList throw
                ' ArgumentOutOfRangeException.
                getChildren = CType(MeisaiFnc(iRecNo), ctlItem)
            End Function

            Friend Function getChildrenSize() As Integer
                Return MeisaiFnc.Count
            End Function

        End Class
    End Class

#End Region

#Region "enum"
    ''' <summary>
    ''' Values run 0, 1, 2 in declared order, as only INIT is set explicitly.
    ''' </summary>
    Private Enum ENUM_DISP_TRIGGER
        INIT = 0        '初期画面表示時
        GRID            'グリッド更新時
        CD              'CD変更時
    End Enum
#End Region


End Class

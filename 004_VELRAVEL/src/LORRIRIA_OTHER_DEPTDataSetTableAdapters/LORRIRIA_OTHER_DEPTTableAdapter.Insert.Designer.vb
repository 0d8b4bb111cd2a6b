Option Strict Off
Option Explicit On

Namespace LORRIRIA_OTHER_DEPTDataSetTableAdapters
    
    Partial Public Class LORRIRIA_OTHER_DEPTTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_OTHER_DEPTDataSet.LORRIRIA_OTHER_DEPTDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal OTHER_DEPT01 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT02 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT03 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT04 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT05 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT06 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT07 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT08 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT09 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT10 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT11 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT12 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT13 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT14 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT15 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT16 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT17 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT18 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT19 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT20 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT21 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT22 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT23 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT24 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT25 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT26 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT27 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT28 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT29 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT30 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT31 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT32 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT33 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT34 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT35 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT36 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT37 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT38 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT39 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT40 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT41 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT42 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT43 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT44 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT45 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT46 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT47 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT48 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT49 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT50 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT51 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT52 As Global.System.Nullable(Of Integer),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (OTHER_DEPT01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(OTHER_DEPT01.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(OTHER_DEPT02.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(OTHER_DEPT03.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(OTHER_DEPT04.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(OTHER_DEPT05.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(OTHER_DEPT06.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(OTHER_DEPT07.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(OTHER_DEPT08.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(OTHER_DEPT09.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(OTHER_DEPT10.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(OTHER_DEPT11.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(OTHER_DEPT12.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(OTHER_DEPT13.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(OTHER_DEPT14.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(OTHER_DEPT15.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(OTHER_DEPT16.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(OTHER_DEPT17.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(OTHER_DEPT18.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(OTHER_DEPT19.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(OTHER_DEPT20.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(OTHER_DEPT21.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(OTHER_DEPT22.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(OTHER_DEPT23.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(OTHER_DEPT24.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(OTHER_DEPT25.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT26.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(OTHER_DEPT26.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT27.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(OTHER_DEPT27.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT28.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(OTHER_DEPT28.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT29.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(OTHER_DEPT29.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT30.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(OTHER_DEPT30.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT31.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(OTHER_DEPT31.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT32.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(OTHER_DEPT32.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT33.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(OTHER_DEPT33.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT34.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(OTHER_DEPT34.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT35.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(OTHER_DEPT35.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT36.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(OTHER_DEPT36.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT37.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(OTHER_DEPT37.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT38.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(OTHER_DEPT38.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT39.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(OTHER_DEPT39.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT40.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(OTHER_DEPT40.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT41.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(OTHER_DEPT41.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT42.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(OTHER_DEPT42.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT43.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(OTHER_DEPT43.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT44.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(OTHER_DEPT44.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT45.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(OTHER_DEPT45.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT46.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(OTHER_DEPT46.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT47.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(OTHER_DEPT47.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT48.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(OTHER_DEPT48.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT49.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(OTHER_DEPT49.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT50.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(OTHER_DEPT50.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT51.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(OTHER_DEPT51.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT52.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(OTHER_DEPT52.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace

Option Strict Off
Option Explicit On

Namespace LORRIRIA_MED_COST_DETAILSDataSetTableAdapters
    
    Partial Public Class LORRIRIA_MED_COST_DETAILSTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_MED_COST_DETAILSDataSet.LORRIRIA_MED_COST_DETAILSDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal PATIENT_NO As String,  _
                    ByVal MED_COST_DATE As Date,  _
                    ByVal SERIAL_NO As Integer,  _
                    ByVal DEPT_CD As String,  _
                    ByVal MNG_NO As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST01 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST02 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST03 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST04 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST05 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST06 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST07 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST08 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST09 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST10 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST11 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST12 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST13 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST14 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST15 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST16 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST17 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST18 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST19 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST20 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST21 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST22 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST23 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST24 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST25 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST26 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST27 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST28 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST29 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST30 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST31 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST32 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST33 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST34 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST35 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST36 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST37 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST38 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST39 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST40 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST41 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST42 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST43 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST44 As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST45 As Global.System.Nullable(Of Integer),  _
                    ByVal OTHER_DEPT_INFO As String,  _
                    ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date),  _
                    ByVal NEW_REG_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(MED_COST_DATE,Date)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(SERIAL_NO,Integer)
            If (DEPT_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(DEPT_CD,String)
            End If
            If (MNG_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(MNG_NO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (MED_COST01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(MED_COST01.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (MED_COST02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(MED_COST02.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (MED_COST03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(MED_COST03.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (MED_COST04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(MED_COST04.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (MED_COST05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(MED_COST05.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (MED_COST06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(MED_COST06.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (MED_COST07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(MED_COST07.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (MED_COST08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(MED_COST08.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (MED_COST09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(MED_COST09.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (MED_COST10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(MED_COST10.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (MED_COST11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(MED_COST11.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (MED_COST12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(MED_COST12.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (MED_COST13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(MED_COST13.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (MED_COST14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(MED_COST14.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (MED_COST15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(MED_COST15.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (MED_COST16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(MED_COST16.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (MED_COST17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(MED_COST17.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (MED_COST18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(MED_COST18.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (MED_COST19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(MED_COST19.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (MED_COST20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(MED_COST20.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (MED_COST21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(MED_COST21.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (MED_COST22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(MED_COST22.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (MED_COST23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(MED_COST23.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (MED_COST24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(MED_COST24.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (MED_COST25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(MED_COST25.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (MED_COST26.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(MED_COST26.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (MED_COST27.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(MED_COST27.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (MED_COST28.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(MED_COST28.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (MED_COST29.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(MED_COST29.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (MED_COST30.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(MED_COST30.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (MED_COST31.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(MED_COST31.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (MED_COST32.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(MED_COST32.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (MED_COST33.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(MED_COST33.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (MED_COST34.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(MED_COST34.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (MED_COST35.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(MED_COST35.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (MED_COST36.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(MED_COST36.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (MED_COST37.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(MED_COST37.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (MED_COST38.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(MED_COST38.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (MED_COST39.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(MED_COST39.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (MED_COST40.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(MED_COST40.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (MED_COST41.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(MED_COST41.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (MED_COST42.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(MED_COST42.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (MED_COST43.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(MED_COST43.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (MED_COST44.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(MED_COST44.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (MED_COST45.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(MED_COST45.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (OTHER_DEPT_INFO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(OTHER_DEPT_INFO,String)
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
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

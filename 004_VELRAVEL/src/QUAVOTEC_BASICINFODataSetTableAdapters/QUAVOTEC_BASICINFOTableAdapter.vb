' Writes one patient basic-information row through the InsertCommand of the Adapter inherited from
' TableAdapterBase, which is typed to the QUAVOTEC_BASICINFO data table. Insert copies its 42
' arguments into the command's parameters strictly by position. A missing string or an empty
' Nullable becomes DBNull.Value, except PATIENT_NO and LASTUPDUSER_CD, which are required and
' raise ArgumentNullException. It then opens the connection only if it is not already open, runs
' the command once and returns the affected-row count, closing the connection afterwards only if
' this call found it closed.
Option Strict Off
Option Explicit On

Namespace QUAVOTEC_BASICINFODataSetTableAdapters
    
    Partial Public Class QUAVOTEC_BASICINFOTableAdapter
        Inherits Common.TableAdapterBase(Of QUAVOTEC_BASICINFODataSet.QUAVOTEC_BASICINFODataTable)
        
        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this method. The DataObjectMethod
        ''' attribute with Insert and True marks it as the default insert method that design-time
        ''' data-source tools offer when binding to this adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal PATIENT_NO As String,  _
                    ByVal PATIENT_NM As String,  _
                    ByVal PATIENT_KNM As String,  _
                    ByVal PREVIOUS1_NM As String,  _
                    ByVal PREVIOUS1_KNM As String,  _
                    ByVal PREVIOUS2_NM As String,  _
                    ByVal PREVIOUS2_KNM As String,  _
                    ByVal GENDER_CD As String,  _
                    ByVal BIRTH_DT As Global.System.Nullable(Of Date),  _
                    ByVal BLOODTYPE_CD As String,  _
                    ByVal RH_CD As String,  _
                    ByVal BLOOD_TRAN_CHK As String,  _
                    ByVal RELATION_PATIENT_NO As String,  _
                    ByVal SMOKING_CHK As String,  _
                    ByVal SMOKING_START_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal SMOKING_END_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal SMOKING_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal SMOKING_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal DRINKING_CHK As String,  _
                    ByVal PREGNANCY_CHK As String,  _
                    ByVal PREGNANCY_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal CB_CHK As String,  _
                    ByVal CB_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal MENARCHE_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal MENOPAUSE_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal REMARKS As String,  _
                    ByVal FIRSTHSPVST_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTHSPVST_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTDEPT_CD As String,  _
                    ByVal LASTLEFTHSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal NATIONALITY_CD As String,  _
                    ByVal DOMICILE_ADDRESS_CD As String,  _
                    ByVal DOMICILE_ADDRESS As String,  _
                    ByVal CONTACT_PATIENT_NM As String,  _
                    ByVal CONTACT_RELATION As String,  _
                    ByVal CONTACT_ZIP_CD As String,  _
                    ByVal CONTACT_TELNUMBER As String,  _
                    ByVal CONTACT_ADDRESS As String,  _
                    ByVal NEW_REG_DT As Global.System.Nullable(Of Date),  _
                    ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As Integer
            ' Only Nothing is rejected here. The check runs before any parameter is assigned, so a
            ' missing patient number makes this call change no parameter, and nothing reaches the
            ' database.
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                ' CType to String does nothing to a String argument, so the value reaches index 0
                ' unchanged, and any length or format limit is left to the database column.
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            If (PATIENT_NM Is Nothing) Then
                ' Nothing is mapped to DBNull.Value because ADO.NET sends DBNull.Value as SQL
                ' NULL, while a parameter whose Value is Nothing is treated as not supplied. Every
                ' optional string below follows this same pattern.
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(PATIENT_NM,String)
            End If
            If (PATIENT_KNM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(PATIENT_KNM,String)
            End If
            If (PREVIOUS1_NM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(PREVIOUS1_NM,String)
            End If
            If (PREVIOUS1_KNM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(PREVIOUS1_KNM,String)
            End If
            If (PREVIOUS2_NM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(PREVIOUS2_NM,String)
            End If
            If (PREVIOUS2_KNM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(PREVIOUS2_KNM,String)
            End If
            If (GENDER_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(GENDER_CD,String)
            End If
            ' Nullable arguments test HasValue instead of Is Nothing and put the value branch
            ' first. An empty BIRTH_DT becomes NULL, and a present one is sent as the Date value
            ' itself.
            If (BIRTH_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(BIRTH_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (BLOODTYPE_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(BLOODTYPE_CD,String)
            End If
            If (RH_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(RH_CD,String)
            End If
            If (BLOOD_TRAN_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(BLOOD_TRAN_CHK,String)
            End If
            ' RELATION_PATIENT_NO is bound like any other optional string, with no lookup here, so
            ' any check that it names an existing patient is left to the database.
            If (RELATION_PATIENT_NO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(RELATION_PATIENT_NO,String)
            End If
            If (SMOKING_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(SMOKING_CHK,String)
            End If
            ' The age and count integers pass through without range checks, so a negative value or
            ' a start age above the end age reaches the database unchanged. For example,
            ' SMOKING_START_AGE 30 with SMOKING_END_AGE 20 is bound as 30 and 20.
            If (SMOKING_START_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(SMOKING_START_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (SMOKING_END_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(SMOKING_END_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (SMOKING_COUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(SMOKING_COUNT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (SMOKING_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(SMOKING_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (DRINKING_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(DRINKING_CHK,String)
            End If
            ' Flags such as PREGNANCY_CHK are independent of their companion counts. Nothing here
            ' ties PREGNANCY_COUNT to the flag, so a count can be stored while the flag is NULL,
            ' and the reverse.
            If (PREGNANCY_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(PREGNANCY_CHK,String)
            End If
            If (PREGNANCY_COUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(PREGNANCY_COUNT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            ' CB_CHK and CB_COUNT at indexes 21 and 22 follow the same flag-and-count pairing,
            ' each bound on its own.
            If (CB_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(CB_CHK,String)
            End If
            If (CB_COUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(CB_COUNT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (MENARCHE_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(MENARCHE_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (MENOPAUSE_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(MENOPAUSE_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (REMARKS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(REMARKS,String)
            End If
            ' FIRSTHSPVST_DT, LASTHSPVST_DT and LASTLEFTHSP_DT at indexes 26, 27 and 29 are bound
            ' separately. No ordering between them is checked, so any combination of dates or
            ' NULLs is accepted.
            If (FIRSTHSPVST_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(FIRSTHSPVST_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (LASTHSPVST_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(LASTHSPVST_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (LASTDEPT_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(LASTDEPT_CD,String)
            End If
            If (LASTLEFTHSP_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(LASTLEFTHSP_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (NATIONALITY_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(NATIONALITY_CD,String)
            End If
            ' DOMICILE_ADDRESS_CD and DOMICILE_ADDRESS are separate parameters, so the code and
            ' the text may disagree, or either may be NULL on its own.
            If (DOMICILE_ADDRESS_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(DOMICILE_ADDRESS_CD,String)
            End If
            If (DOMICILE_ADDRESS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(DOMICILE_ADDRESS,String)
            End If
            If (CONTACT_PATIENT_NM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(CONTACT_PATIENT_NM,String)
            End If
            If (CONTACT_RELATION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(CONTACT_RELATION,String)
            End If
            If (CONTACT_ZIP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(CONTACT_ZIP_CD,String)
            End If
            If (CONTACT_TELNUMBER Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(CONTACT_TELNUMBER,String)
            End If
            If (CONTACT_ADDRESS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(CONTACT_ADDRESS,String)
            End If
            ' NEW_REG_DT and DATA_CAPTURE_DT are not filled in by this method. An empty argument
            ' is stored as NULL rather than as the current time.
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            ' LASTUPDUSER_CD is the second required string. Unlike the PATIENT_NO check, this one
            ' fires after parameters 0 to 39 have already been overwritten with this call's
            ' values. No command runs, but those values stay on the InsertCommand until the next
            ' call replaces them.
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(LASTUPDUSER_CD,String)
            End If
            ' Because LASTUPD_DT is a plain Date, it is always bound. A caller passing Nothing
            ' gets the Date type's default value rather than NULL, and no current-time value is
            ' supplied here.
            Me.Adapter.InsertCommand.Parameters(41).Value = CType(LASTUPD_DT,Date)
            ' The state is captured before opening so the Finally block can tell a connection this
            ' call opened from one the caller already had open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            ' ConnectionState is a flags enumeration, so the test masks the Open bit instead of
            ' comparing for equality. Any state that includes Open counts as open and is not
            ' opened again.
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' Open sits outside the Try, so if opening fails the exception propagates directly
                ' and the Finally block's close step is never reached.
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery returns the number of rows the provider reports as affected, and
                ' that count is passed back as is, with no check that it equals one.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Only a connection recorded as Closed before the call is closed again, so a
                ' connection the caller opened is left open. The close runs whether
                ' ExecuteNonQuery succeeded or threw.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace

' Loads message texts from the XTM_SYSMSG table once into the shared clsSysMst.msgHash, keyed by
' MSGKND followed by MSGNO, and returns formatted messages with %n% placeholders filled in.
' setData must run before either getMessage overload, because both read msgHash directly.
' getMessageShare instead reads the separate clsSysMst.msgXstr table by number. Load errors are
' stored in clsSysMst.msgErr and reported as -1.
Option Explicit On


''' <summary>
''' メッセージ関連
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMsg

    ''' <summary>
    ''' ハッシュにデータを格納
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function setData() As Integer

        Dim result As Integer

        Try

            ' Once the table is built, later calls return its count without querying again;
            ' msgHash has to be reset to Nothing to force a reload.
            If Not clsSysMst.msgHash Is Nothing Then Return clsSysMst.msgHash.Count

            Using db As New clsDB(clsSysMst.ctlConfigData, True)

                With db

                    Dim dat As datMsg = Nothing
                    Dim arrayList As ArrayList = New ArrayList

                    Try

                        .setSQL("SELECT MSGKND,MSGNO,MSG FROM XTM_SYSMSG", False)

                        result = .execQuery(GetType(datMsg), arrayList, True)

                        ' The table is created only after the query succeeds. Hashtable.Add throws
                        ' on a duplicate key, which leaves a partly filled table that later calls
                        ' treat as loaded.
                        clsSysMst.msgHash = New Hashtable

                        For Each dat In arrayList

                            ' The key is the kind followed by the number, e.g. kind "E" and number
                            ' "001" give "E001", which is the errNo that getMessage expects.
                            clsSysMst.msgHash.Add(dat.MSGKND & dat.MSGNO, dat.MSG)

                        Next

                    Catch ex As Exception

                        Dim msg As String = Nothing

                        'メッセージ設定
                        If Not ex.InnerException Is Nothing Then

                            ' Outer and inner messages are joined with a blank line so the caller
                            ' can show both.
                            clsSysMst.msgErr = ex.Message & vbCrLf & vbCrLf & ex.InnerException.Message

                        Else

                            clsSysMst.msgErr = ex.Message

                        End If

                        result = -1

                    Finally

                        'CLEAR
                        arrayList.Clear()

                    End Try

                End With

            End Using

        Catch ex As Exception

            ' Catches failures that happen outside the inner Try, such as creating the database
            ' object, and records them the same way.
            Dim msg As String = Nothing

            'メッセージ設定
            If Not ex.InnerException Is Nothing Then

                clsSysMst.msgErr = ex.Message & vbCrLf & vbCrLf & ex.InnerException.Message

            Else

                clsSysMst.msgErr = ex.Message

            End If

            result = -1

        End Try

        Return result

    End Function

    ''' <summary>
    ''' メッセージ取得(共通定義)
    ''' </summary>
    ''' <param name="frmID">画面ID</param>
    ''' <param name="no">メッセージID</param>
    ''' <returns>置換済メッセージ</returns>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function getMessageShare(ByVal frmID As String, ByVal no As TELREMEX.clsSysMst.msgX) As String

        ' Example: value 12 gives msgXstr(12) followed by " (X0012)"; the number is padded to four
        ' digits.
        Return TELREMEX.clsSysMst.msgXstr(CInt(no)) & " (X" & CStr(CInt(no)).PadLeft(4, "0"c) & ")"

    End Function

    ''' <summary>
    '''  メッセージ取得(個別定義)
    ''' </summary>
    ''' <param name="frmID"></param>
    ''' <param name="errNo"></param>
    ''' <param name="prm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getMessage(ByVal frmID As String,
                               ByVal errNo As String, ByVal ParamArray prm() As String) As String

        Dim msg As String = Nothing
        Dim addMsg As String = Nothing
        Dim strRplc As String = Nothing

        Dim rtnMsg As String = Nothing

        Dim i As Integer = 0

        Dim maxParam As Integer = prm.Length

        ' msgHash must already be loaded by setData, otherwise this throws NullReferenceException.
        If clsSysMst.msgHash.ContainsKey(errNo) Then

            msg = clsSysMst.msgHash.Item(errNo)
            rtnMsg = msg

            ' Fills %0%, %1%, ... in order and stops at the first index whose placeholder is
            ' absent or whose argument is Nothing. For "%0% is %1%" with ("A", "B") the result is
            ' "A is B".
            For i = 0 To maxParam - 1

                If Not msg.IndexOf("%" & i & "%") >= 0 Then Exit For
                If prm(i) Is Nothing Then Exit For

                rtnMsg = msg.Replace("%" & i & "%", prm(i))
                msg = rtnMsg

            Next

        Else

            rtnMsg = "メッセージはありません"

        End If

        ' The last argument is also appended after a blank line whenever it is not Nothing, even
        ' if it already filled a placeholder: ("A", "B") gives "A is B (E001)", a blank line, then
        ' "B".
        If maxParam > 0 Then

            'SQL長文対応
            If Not prm(maxParam - 1) Is Nothing Then

                addMsg = prm(maxParam - 1)

            End If

        End If

        ' The message number is shown in parentheses after the text, also when the number was not
        ' found.
        strRplc = rtnMsg & " (" & errNo & ")"

        If Not addMsg Is Nothing Then

            strRplc = strRplc + vbCrLf & vbCrLf & addMsg

        End If

        getMessage = strRplc

    End Function

    ''' <summary>
    ''' メッセージ取得
    ''' </summary>
    ''' <param name="errNo">メッセージID</param>
    ''' <param name="prm">置換文字</param>
    ''' <returns>置換済メッセージ</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function getMessage(ByVal errNo As String, ByVal ParamArray prm() As String) As String

        Dim msg As String = Nothing
        Dim addMsg As String = Nothing
        Dim strRplc As String = Nothing

        Dim rtnMsg As String = Nothing

        Dim i As Integer = 0

        Dim maxParam As Integer = prm.Length

        If clsSysMst.msgHash.ContainsKey(errNo) Then

            msg = clsSysMst.msgHash.Item(errNo)

            rtnMsg = msg

            ' Same placeholder filling as the overload taking a form ID; this overload adds no
            ' message number to the result.
            For i = 0 To maxParam - 1

                If Not msg.IndexOf("%" & i & "%") >= 0 Then Exit For
                If prm(i) Is Nothing Then Exit For

                rtnMsg = msg.Replace("%" & i & "%", prm(i))
                msg = rtnMsg

            Next

        Else

            rtnMsg = "メッセージはありません"

        End If

        ' The last non-Nothing argument is again appended after a blank line.
        If maxParam > 0 Then

            'SQL長文対応
            If Not prm(maxParam - 1) Is Nothing Then

                addMsg = prm(maxParam - 1)

            End If

        End If

        strRplc = rtnMsg

        If Not addMsg Is Nothing Then

            strRplc = strRplc + vbCrLf & vbCrLf & addMsg

        End If

        getMessage = strRplc


        Exit Function

    End Function

End Class

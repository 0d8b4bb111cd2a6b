Imports System.Windows.Forms
Public Class clsMELTANIA010F010

    ''' <summary>
    ''' Each table maps a CheckBox Name to one of its linked controls. The same key is shared across
    ''' the three tables.
    ''' </summary>
    Private nudctlhash As Hashtable = Nothing
    Private stdtctlhash As Hashtable = Nothing
    Private eddtctlhash As Hashtable = Nothing
    ''' <summary>
    ''' Creates the three empty tables. setCtl must be called for each checkbox before the getters
    ''' or setEnabled can find its controls.
    ''' </summary>
    Public Sub New()
        nudctlhash = Nothing
        stdtctlhash = Nothing
        eddtctlhash = Nothing
        If nudctlhash Is Nothing Then
            nudctlhash = New Hashtable
        End If
        If stdtctlhash Is Nothing Then
            stdtctlhash = New Hashtable
        End If
        If eddtctlhash Is Nothing Then
            eddtctlhash = New Hashtable
        End If
    End Sub


    ''' <summary>
    ''' フォーム読込み直後にコントロールを配列に設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub setCtl(ByVal chk As CheckBox, ByVal nud As NumericUpDown, ByVal mskstr As MaskedTextBox, ByVal mskend As MaskedTextBox)
        Try
            ' Hashtable.Add throws on a duplicate name. Because the tables are filled in sequence,
            ' a failure after this line leaves the checkbox registered in only some of them.
            nudctlhash.Add(chk.Name, nud)
            ' Mono docks the text box before the spin buttons, which then hide its right-aligned number: dock them first.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then nud.Controls(1).BringToFront()
            stdtctlhash.Add(chk.Name, mskstr)
            eddtctlhash.Add(chk.Name, mskend)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' フォーム読込後の各チェックボックスチェック時のコントロールの有効無効を設定
    ''' </summary>
    ''' <param name="chk"></param>
    ''' <remarks></remarks>
    Public Sub setEnabled(ByVal chk As CheckBox)
        Try
            ' An unregistered checkbox is silently ignored. Each linked control follows the
            ' checked state.
            If nudctlhash.ContainsKey(chk.Name) Then
                CType(nudctlhash.Item(chk.Name), NumericUpDown).Enabled = chk.Checked
            End If
            If stdtctlhash.ContainsKey(chk.Name) Then
                CType(stdtctlhash.Item(chk.Name), MaskedTextBox).Enabled = chk.Checked
            End If
            If eddtctlhash.ContainsKey(chk.Name) Then
                CType(eddtctlhash.Item(chk.Name), MaskedTextBox).Enabled = chk.Checked
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function getCnt(ByVal chk As CheckBox) As Integer
        Try
            If nudctlhash.ContainsKey(chk.Name) Then
                ' Val reads the leading number from the displayed text and returns 0 for empty or
                ' non-numeric text. For example, "12" gives 12. A return of -1 means the checkbox
                ' was never registered.
                Return CInt(Val(CType(nudctlhash.Item(chk.Name), NumericUpDown).Text))
            Else
                Return -1
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getStrDt(ByVal chk As CheckBox) As String
        Try
            If stdtctlhash.ContainsKey(chk.Name) Then
                ' Removing the "/" separators and spaces tells whether the date was left blank.
                ' For example, a text holding only slashes and spaces returns String.Empty.
                ' Otherwise the raw text is returned with its separators.
                If String.IsNullOrEmpty(CType(stdtctlhash.Item(chk.Name), MaskedTextBox).Text.Replace("/", "").Trim) Then
                    Return String.Empty
                Else
                    Return CType(stdtctlhash.Item(chk.Name), MaskedTextBox).Text
                End If

            Else
                Return String.Empty
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Works the same way as getStrDt, but uses the end-date table.
    ''' </summary>
    Public Function getEndDt(ByVal chk As CheckBox) As String
        Try
            If eddtctlhash.ContainsKey(chk.Name) Then
                If String.IsNullOrEmpty(CType(eddtctlhash.Item(chk.Name), MaskedTextBox).Text.Replace("/", "").Trim) Then
                    Return String.Empty
                Else
                    Return CType(eddtctlhash.Item(chk.Name), MaskedTextBox).Text
                End If
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function
End Class

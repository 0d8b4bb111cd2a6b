' Shared helpers for hashing text to hex, measuring and cutting strings by byte width where
' Shift_JIS characters count by their Shift_JIS size, selecting the tab pages that contain a
' control, and finding a form's controls by name through reflection. fMidB measures each character
' with getByteCnt, which in turn relies on chkSjis; clsMDB.putLog uses fMidB to split log text
' into bounded chunks.
Option Explicit On

Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' その他便利関数はこちらに
''' </summary>
''' <remarks>
''' 
''' </remarks>
Public NotInheritable Class clsMisc

#Region "<< ハッシュ >>"

    ''' <summary>
    ''' ハッシュ値を取得する
    ''' </summary>
    ''' <param name="input">入力値</param>
    ''' <returns>ハッシュ値(16進文字列)</returns>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function getSha1Hash(ByVal input As String) As String

        Dim rtn As String = Nothing

        Try


            ' Computes SHA-512 regardless of the method name, so the result is 128 lowercase hex
            ' characters (64 bytes, two "x2" digits each).
            Dim sha As New SHA512Managed

            'もし暗号化元をバイト配列で持っているなら、それを渡す
            Dim data() As Byte = System.Text.Encoding.UTF8.GetBytes(input)

            'ハッシュ値を計算する
            Dim sb As New System.Text.StringBuilder()
            Dim hash() As Byte = sha.ComputeHash(data)
            For i As Integer = 0 To hash.GetUpperBound(0)
                sb.Append(hash(i).ToString("x2"))
            Next

            rtn = sb.ToString()

        Catch ex As Exception
            Throw
        End Try

        Return rtn

    End Function

#End Region

#Region "<< 文字列関連 >>"

    ''' <summary>
    ''' [半角文字=1][全角文字=2]を判定する
    ''' </summary>
    ''' <param name="str">データ</param>
    ''' <returns>byte数</returns>
    ''' <remarks></remarks>
    Public Shared Function getByteCnt(ByVal str As String) As Integer

        Dim byteCnt As Integer = 0

        Dim ch As String

        Try

            ' A character that round-trips through Shift_JIS counts its Shift_JIS bytes (1 for
            ' ASCII, 2 for full-width); any other character counts its UTF-16 bytes. Example: "Aあ"
            ' gives 1 + 2 = 3.
            For Each ch In str

                If chkSjis(ch) Then
                    byteCnt = byteCnt + Encoding.GetEncoding("Shift_Jis").GetByteCount(ch)
                Else
                    byteCnt = byteCnt + Encoding.Unicode.GetByteCount(ch)
                End If

            Next

        Catch ex As Exception

            Throw

        End Try

        Return byteCnt

    End Function

    ''' <summary>
    ''' Sjis判定
    ''' </summary>
    ''' <param name="str">文字列</param>
    ''' <returns>TRUE = Sjis</returns>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function chkSjis(ByVal str As String) As Boolean

        Dim used As String
        Dim target As String

        ' Characters missing from Shift_JIS are replaced on encoding, so the decoded text differs
        ' from the original; True only when every character survives the round trip.
        used = System.Text.Encoding.GetEncoding("unicode").GetString(System.Text.Encoding.GetEncoding("unicode").GetBytes(str))
        target = System.Text.Encoding.GetEncoding("Shift_Jis").GetString(System.Text.Encoding.GetEncoding("Shift_Jis").GetBytes(str))

        Try

            If used = target Then
                chkSjis = True
            Else
                chkSjis = False
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 全角文字を-2  半角文字を-1として文字列MidBを行う。
    ''' </summary>
    ''' <param name="str">文字列データ</param>
    ''' <param name="sByt">開始位置</param>
    ''' <param name="nByt">長さ(byte)</param>
    ''' <returns>切取後のデータ</returns>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function fMidB(ByVal str As String, _
                                ByVal sByt As Integer, _
                                ByVal nByt As Integer) As String

        Dim xByt As Integer
        Dim pByt As Integer

        ' Negative start and length are clamped to 0; a length of 0 returns Nothing.
        xByt = IIf(sByt < 0, 0, sByt)
        pByt = IIf(nByt < 0, 0, nByt)

        Dim startPos As Integer = 0
        Dim lengthInByte As Integer = -1
        Dim ret As String = Nothing
        Dim bGet As Boolean = False

        For Each c As String In str

            bGet = True

            ' startPos is the byte offset where the current character begins. Characters beginning
            ' before the start offset are skipped, so a start inside a 2-byte character skips that
            ' character. lengthInByte records where the first taken character begins.
            If xByt > startPos Then
                bGet = False
            Else
                If lengthInByte = -1 Then lengthInByte = startPos
            End If

            startPos = startPos + getByteCnt(c)

            ' A character is kept only if its end stays within nByt bytes of the first taken one.
            ' For "abあc" with start 0 and length 3 the result is "ab", because あ would end at byte
            ' 4. Empty input returns Nothing.
            If bGet AndAlso pByt < startPos - lengthInByte Then bGet = False
            If bGet Then ret = ret & c

        Next

        Return ret

    End Function

    ''' <summary>
    ''' 半角文字=1  全角文字=2としてbyte数を返す
    ''' </summary>
    ''' <param name="str">データ</param>
    ''' <returns>byte数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function getByteLength(ByVal str As String) As Integer

        Try

            ' Same count as getByteCnt, with the same rules for each character.
            getByteLength = getByteCnt(str)

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

#Region "<< コントロール関連 >>"

    ''' <summary>
    ''' 子コントロール選択時親TABを同期して選択
    ''' </summary>
    ''' <param name="ctl">操作中コントロール</param>
    ''' <remarks>
    ''' </remarks>
    Public Shared Sub setParentTabSel(ByVal ctl As System.Windows.Forms.Control)

        Dim cntrl As System.Windows.Forms.Control = ctl
        Dim childTable As System.Windows.Forms.Control = ctl.Parent

        ' Walks up from the control; wherever a TabPage sits in a TabControl that page is
        ' selected, so every enclosing tab level becomes visible, from the innermost outward.
        Do While Not childTable Is Nothing

            If (TypeOf childTable Is TabControl) AndAlso _
               (TypeOf cntrl Is TabPage) Then
                CType(childTable, TabControl).SelectTab(CType(cntrl, TabPage))
                'メインが終わったらそのまま上位のタブコントロールを遡ってくれる

            End If

            cntrl = childTable
            childTable = cntrl.Parent

        Loop

    End Sub

    ''' <summary>
    ''' コントロールクエリー機能
    ''' </summary>
    ''' <param name="frm">Targetフォーム</param>
    ''' <param name="name">コントロール名</param>
    ''' <returns>コントロール(Privateも含む)</returns>
    ''' <remarks>
    ''' Privateもハンドルするあたりミソ
    ''' </remarks>
    Public Shared Function getControl(ByVal frm As System.Windows.Forms.Form, ByVal name As String) As Windows.Forms.Control

        Dim t As Type
        Dim fi As Reflection.FieldInfo
        Dim pro As Reflection.PropertyInfo

        Try

            t = frm.GetType
            ' Properties are looked up before fields, both public and non-public instance members,
            ' so a control held in a private member is also found by name.
            pro = t.GetProperty(name, Reflection.BindingFlags.Instance _
                                             Or Reflection.BindingFlags.Public _
                                             Or Reflection.BindingFlags.NonPublic)
            If Not pro Is Nothing Then
                'Property
                Return CType(pro.GetValue(frm, Nothing), Windows.Forms.Control)
            End If

            fi = t.GetField(name, Reflection.BindingFlags.Instance _
                                    Or Reflection.BindingFlags.Public _
                                    Or Reflection.BindingFlags.NonPublic)
            ' Returns Nothing when no member has that name. A member whose value is not a Control
            ' makes CType throw InvalidCastException, which is rethrown.
            If Not fi Is Nothing Then
                'Field
                Return CType(fi.GetValue(frm), Windows.Forms.Control)
            End If

            Return Nothing

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

End Class

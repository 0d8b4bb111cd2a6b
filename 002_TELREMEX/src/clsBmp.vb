''' <summary>
''' ビットマップ配列情報
''' </summary>
''' <remarks></remarks>
Public Class clsBmp
    ''' <summary>
    ''' イメージリストは次の通り
    ''' </summary>
    ''' <remarks></remarks>
    Private Bmps() As Bitmap = New Bitmap(49) {My.Resources.Resources.OpenFolder,
                                               My.Resources.Resources.Copy,
                                               My.Resources.Resources.Print,
                                               My.Resources.Resources.PrintPreview,
                                               My.Resources.Resources.Find,
                                               My.Resources.Resources.Alert,
                                               My.Resources.Resources.ErrorProvider,
                                               My.Resources.Resources.Calendar,
                                               My.Resources.Resources.EditTable,
                                               My.Resources.Resources.Delete,
                                               My.Resources.Resources.MEN010F010_登録,
                                               My.Resources.Resources.ZALVANO010F010_受領貸出,
                                               My.Resources.Resources.MSR010F010_検索,
                                               My.Resources.Resources.ZALVANO020F010_督促,
                                               My.Resources.Resources.MST010F010_統計,
                                               My.Resources.Resources.RALMEVO010F010_システム連携,
                                               My.Resources.Resources.MEN140F010_参照,
                                               My.Resources.Resources.MSS010F010_照会,
                                               My.Resources.Resources.BRIVIVEL110F020_病名マスタ参照,
                                               My.Resources.Resources.BRIVIVEL140F020_手術マスタ参照,
                                               My.Resources.Resources.MAX010F010_補助,
                                               My.Resources.Resources.MMS010F010_マスタ保守,
                                               My.Resources.Resources.LMN010F010_登録貸出,
                                               My.Resources.Resources.LMN020F010_督促,
                                               My.Resources.Resources.LSR010F010_検索,
                                               My.Resources.Resources.RALMEVO010F010_システム連携貸出,
                                               My.Resources.Resources.LST010F010_統計,
                                               My.Resources.Resources.LMN010F050_参照,
                                               My.Resources.Resources.LAX010F010_補助,
                                               My.Resources.Resources.LMS010F010_マスタ保守,
                                               My.Resources.Resources.XSY020F010_バックアップ,
                                               My.Resources.Resources.XSY010F010_起動状況,
                                               My.Resources.Resources.XSY050F010_動作環境設定,
                                               My.Resources.Resources.XSY040F010_ライセンス,
                                               My.Resources.Resources.BCP010F010_印刷,
                                               My.Resources.Resources.MSR010C120_1_AND,
                                               My.Resources.Resources.MSR010C120_1_DIFF,
                                               My.Resources.Resources.MSR010C120_1_NOT,
                                               My.Resources.Resources.MSR010C120_1_OR,
                                               My.Resources.Resources.MSR010C120_2_1,
                                               My.Resources.Resources.MSR010C120_2_2,
                                               My.Resources.Resources.MSR010C120_3_1,
                                               My.Resources.Resources.MSR010C120_3_2,
                                               My.Resources.Resources.XSY020F010_Allow,
                                               My.Resources.Resources.XSY020F010_ConfigFile,
                                               My.Resources.Resources.XSY020F010_DataBase,
                                               My.Resources.Resources.XSY020F010_FolderBig,
                                               My.Resources.Resources.XSY020F010_LogRelease,
                                               My.Resources.Resources.XSY020F010_Template,
                                               My.Resources.Resources.RALMEVO010F010_システム連携管理}

    ''' <summary>
    ''' 以下、画像へのアクセス用の列挙型（イメージリストの並び順）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_BmpType
        ''' <summary>
        ''' Each member's value is its index in Bmps, so this order must match the array exactly.
        ''' OpenFolder is 0, m_MEN010F010 is 10 and x_RALMEVO010F010 is 49, the last of the 50
        ''' bitmaps. Adding a member without a bitmap at the same position shifts every later image.
        ''' </summary>
        OpenFolder
        Copy
        Print
        PrintPreview
        Find
        Alert
        ErrorProvider
        Calendar
        EditTable
        Delete

        ''' <summary>
        ''' Members 10 to 21, matching the array entries from MEN010F010_登録 to MMS010F010_マスタ保守.
        ''' </summary>
        m_MEN010F010
        m_ZALVANO010F010
        m_MSR010F010
        m_ZALVANO020F010
        m_MST010F010
        m_RALMEVO010F010
        m_MEN140F010
        m_MSS010F010
        m_BRIVIVEL110F020
        m_BRIVIVEL140F020
        m_MAX010F010
        m_MMS010F010

        ''' <summary>
        ''' Members 22 to 29, matching the array entries from LMN010F010_登録貸出 to LMS010F010_マスタ保守.
        ''' </summary>
        l_LMN010F010
        l_LMN020F010
        l_LSR010F010
        l_RALMEVO010F010
        l_LST010F010
        l_LMN010F050
        l_LAX010F010
        l_LMS010F010

        ''' <summary>
        ''' Members 30 to 33, in the same order as the four XSY bitmaps in the array.
        ''' </summary>
        x_XSY020F010
        x_XSY010F010
        x_XSY050F010
        x_XSY040F010

        ''' <summary>
        ''' Index 34, matching BCP010F010_印刷.
        ''' </summary>
        b_BCP010F010        '印刷

        ''' <summary>
        ''' Indices 35 to 38, in the array's order AND, DIFF, NOT, OR.
        ''' </summary>
        MSR010C120_1_AND
        MSR010C120_1_DIFF
        MSR010C120_1_NOT
        MSR010C120_1_OR

        ''' <summary>
        ''' Indices 39 and 40.
        ''' </summary>
        MSR010C120_2_1
        MSR010C120_2_2

        ''' <summary>
        ''' Indices 41 and 42.
        ''' </summary>
        MSR010C120_3_1
        MSR010C120_3_2

        'メニュー等
        XSY020F010_Allow
        ''' <summary>
        ''' XSY020F010_Allow above is 43, so ConfigFile through Template are 44 to 48.
        ''' </summary>
        XSY020F010_ConfigFile
        XSY020F010_DataBase
        XSY020F010_FolderBig
        XSY020F010_LogRelease
        XSY020F010_Template

        ''' <summary>
        ''' Index 49, the last array entry.
        ''' </summary>
        x_RALMEVO010F010 'ｼｽﾃﾑ連携管理
        ''' <summary>
        ''' None is 999, beyond the last index; getBmp returns Nothing for it before any indexing.
        ''' </summary>
        None = 999
    End Enum

    ''' <summary>
    ''' ビットマップを取得する
    ''' </summary>
    ''' <param name="BmpType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getBmp(ByVal BmpType As Enum_BmpType) As Drawing.Bitmap
        Try

            Dim bwork As Drawing.Bitmap = Nothing

            ' None, and any value that is not a declared member, jump to Exit_Function. The
            ' function then ends without a Return, so the caller gets Nothing. CType(50,
            ' Enum_BmpType) is undefined and yields Nothing rather than an index error.
            If BmpType = Enum_BmpType.None Then GoTo Exit_Function
            If Not [Enum].IsDefined(GetType(Enum_BmpType), BmpType) Then GoTo Exit_Function

            ' The cache lives on clsSysMst and is reached by type name, so every clsBmp instance
            ' shares it; it is created on first use.
            If clsSysMst.haIcon Is Nothing Then
                clsSysMst.haIcon = New Hashtable
            End If

            ' Keys are the enum values, so a second request for the same type returns the very
            ' Bitmap stored the first time. A caller that disposes or draws on it affects every
            ' other caller.
            If clsSysMst.haIcon.ContainsKey(BmpType) = True Then
                bwork = clsSysMst.haIcon.Item(BmpType)
            Else
                ' A new Bitmap is made from the resource image, so the transparency change below
                ' alters the cached copy and not the Bmps entry. Each clsBmp instance builds its
                ' own Bmps array, but they all share this one cache.
                bwork = New Bitmap(Bmps(BmpType))
                clsSysMst.haIcon.Add(BmpType, bwork)
            End If

            ' Pixels of clsConst.CST_AICON_COLOR are made transparent on every call, including
            ' calls that return an already cached bitmap.
            bwork.MakeTransparent(clsConst.CST_AICON_COLOR)
            Return bwork


' Reached only for None or undefined values, and the result is Nothing.
Exit_Function:
            ''''''''''''''''''''''''''''''''''''''''

        Catch ex As Exception
            Throw
        End Try

    End Function

End Class

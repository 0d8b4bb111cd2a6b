Namespace XLM

    ''' <summary>
    ''' 貸出管理の定数（LSR010F060/F080 が XLM.clsConst として参照する）。
    ''' </summary>
    Public Class clsConst

        ''' <summary>LTM_LENDCMB.DIV_CD：管理物コンボ１・２、貸出コンボ１・２</summary>
        Public Enum Enum_Div
            LendCmb1 = 1
            LendCmb2 = 2
            LendCmb3 = 3
            LendCmb4 = 4
        End Enum

        ''' <summary>LTM_MNGITEM.DIV1TEXT_FLG/DIV2TEXT_FLG：テキスト入力、テキスト（日付）入力</summary>
        Public Enum Enum_Text
            Text1 = 1
            Text2 = 2
        End Enum

        ''' <summary>LTM_MNGITEM.DOCTORDSP_FLG：表示する</summary>
        Public Enum Enum_DSP_FLG
            ''' <summary>
            ''' Enable is -1, the integer value of a VB True, so CInt of a Boolean True matches it
            ''' and 0 matches False.
            ''' </summary>
            Disable = 0
            Enable = -1
        End Enum

        ''' <summary>元号表示（XTM_ENV 00030）：0 西暦、1 和暦</summary>
        Public Enum Enum_GengoKbn
            ''' <summary>
            ''' Per the summary above, Full (0) selects Western-year display and Half (1) selects
            ''' Japanese era display; the names are used as they stand.
            ''' </summary>
            Full = 0
            Half = 1
        End Enum

    End Class

End Namespace

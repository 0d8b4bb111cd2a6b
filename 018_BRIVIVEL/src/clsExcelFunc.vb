' Helper routines for Excel workbooks, working through a chain of wrapper objects: clsExcel, then
' clsExcelBooks built from it, then clsExcelBook opening the given file, then clsExcelSheets for
' its sheets, and one reusable clsExcelSheet pointed at a sheet by SetSheet with a 1-based index.
' The routines that open a file nest these in Using blocks in that order, so they are disposed
' innermost first, also on Return or on an exception, which is always rethrown. chkFileName
' validates a chosen template file (existence, Excel extension, required sheets) and reports
' failures through an error code and a parameter array. getSheetNames and chkSheetFind read sheet
' names, and initExcel trims a sheet collection the caller already holds.
Imports System.IO


Public Class clsExcelFunc
    ''' <summary>
    ''' Passed as the last argument to the clsExcel, clsExcelBooks and clsExcelBook constructors in
    ''' every routine here that opens a workbook.
    ''' </summary>
    Private Const FinalizeFlg As Boolean = True


#Region "定数定義"

    '- - - - - - - - - - -
    '各ワークシート名
    '- - - - - - - - - - -
    '実行パラメータシートが持つシート名定数
    Public Const CST_PARAM_SHEET As String = "パラメータ"

    'データシートが持つシート名定数
    Public Const CST_DATA_SHEET As String = "データ"

    ''' <summary>
    ''' Full-width asterisks and a full-width space, public for callers.
    ''' </summary>
    Public Const CST_NAME_MASK As String = "＊＊　＊＊＊"

    ''' <summary>
    ''' Half-width form of the same pattern: two asterisks, a space and three asterisks.
    ''' </summary>
    Public Const CST_KNAME_MASK As String = "** ***"

#End Region


    ''' <summary>
    ''' 列位置Enum値
    ''' </summary>
    Public Enum Enum_PosX As Integer
        ''' <summary>
        ''' Members map column letters to 1-based column numbers. Single letters run from 1 to 26,
        ''' and a two-letter name XY equals X*26+Y with A=1; for example, pBC is 2*26+3 = 55.
        ''' </summary>
        pA = 1
        pB = 2
        pC = 3
        pD = 4
        pE = 5
        pF = 6
        pG = 7
        pH = 8
        pI = 9
        pJ = 10
        pK = 11
        pL = 12
        pM = 13
        pN = 14
        pO = 15
        pP = 16
        pQ = 17
        pR = 18
        pS = 19
        pT = 20
        pU = 21
        pV = 22
        pW = 23
        pX = 24
        pY = 25
        pZ = 26
        ''' <summary>
        ''' Two-letter columns start here, directly after pZ = 26.
        ''' </summary>
        pAA = 27
        pAB = 28
        pAC = 29
        pAD = 30
        pAE = 31
        pAF = 32
        pAG = 33
        pAH = 34
        pAI = 35
        pAJ = 36
        pAK = 37
        pAL = 38
        pAM = 39
        pAN = 40
        pAO = 41
        pAP = 42
        pAQ = 43
        pAR = 44
        pAS = 45
        pAT = 46
        pAU = 47
        pAV = 48
        pAW = 49
        pAX = 50
        pAY = 51
        pAZ = 52
        ''' <summary>
        ''' Second-letter block restarts: B*26+A = 2*26+1 = 53.
        ''' </summary>
        pBA = 53
        pBB = 54
        pBC = 55
        pBD = 56
        pBE = 57
        pBF = 58
        pBG = 59
        pBH = 60
        pBI = 61
        pBJ = 62
        pBK = 63
        pBL = 64
        pBM = 65
        pBN = 66
        pBO = 67
        pBP = 68
        pBQ = 69
        pBR = 70
        pBS = 71
        pBT = 72
        pBU = 73
        pBV = 74
        pBW = 75
        pBX = 76
        pBY = 77
        pBZ = 78
        pCA = 79
        pCB = 80
        pCC = 81
        pCD = 82
        pCE = 83
        pCF = 84
        pCG = 85
        pCH = 86
        pCI = 87
        pCJ = 88
        pCK = 89
        pCL = 90
        pCM = 91
        pCN = 92
        pCO = 93
        pCP = 94
        pCQ = 95
        pCR = 96
        pCS = 97
        pCT = 98
        pCU = 99
        pCV = 100
        pCW = 101
        pCX = 102
        pCY = 103
        pCZ = 104
        pDA = 105
        pDB = 106
        pDC = 107
        pDD = 108
        pDE = 109
        pDF = 110
        pDG = 111
        pDH = 112
        pDI = 113
        pDJ = 114
        pDK = 115
        pDL = 116
        pDM = 117
        pDN = 118
        pDO = 119
        pDP = 120
        pDQ = 121
        pDR = 122
        pDS = 123
        pDT = 124
        pDU = 125
        pDV = 126
        pDW = 127
        pDX = 128
        pDY = 129
        pDZ = 130
        pEA = 131
        pEB = 132
        pEC = 133
        pED = 134
        pEE = 135
        pEF = 136
        pEG = 137
        pEH = 138
        pEI = 139
        pEJ = 140
        pEK = 141
        pEL = 142
        pEM = 143
        pEN = 144
        pEO = 145
        pEP = 146
        pEQ = 147
        pER = 148
        pES = 149
        pET = 150
        pEU = 151
        pEV = 152
        pEW = 153
        pEX = 154
        pEY = 155
        pEZ = 156
        pFA = 157
        pFB = 158
        pFC = 159
        pFD = 160
        pFE = 161
        pFF = 162
        pFG = 163
        pFH = 164
        pFI = 165
        pFJ = 166
        pFK = 167
        pFL = 168
        pFM = 169
        pFN = 170
        pFO = 171
        pFP = 172
        pFQ = 173
        pFR = 174
        pFS = 175
        pFT = 176
        pFU = 177
        pFV = 178
        pFW = 179
        pFX = 180
        pFY = 181
        pFZ = 182
        pGA = 183
        pGB = 184
        pGC = 185
        pGD = 186
        pGE = 187
        pGF = 188
        pGG = 189
        pGH = 190
        pGI = 191
        pGJ = 192
        pGK = 193
        pGL = 194
        pGM = 195
        pGN = 196
        pGO = 197
        pGP = 198
        pGQ = 199
        pGR = 200
        pGS = 201
        pGT = 202
        pGU = 203
        pGV = 204
        pGW = 205
        pGX = 206
        pGY = 207
        pGZ = 208
        pHA = 209
        pHB = 210
        pHC = 211
        pHD = 212
        pHE = 213
        pHF = 214
        pHG = 215
        pHH = 216
        pHI = 217
        pHJ = 218
        pHK = 219
        pHL = 220
        pHM = 221
        pHN = 222
        pHO = 223
        pHP = 224
        pHQ = 225
        pHR = 226
        pHS = 227
        pHT = 228
        pHU = 229
        pHV = 230
        pHW = 231
        pHX = 232
        pHY = 233
        pHZ = 234
        pIA = 235
        pIB = 236
        pIC = 237
        pID = 238
        pIE = 239
        pIF = 240
        pIG = 241
        pIH = 242
        pII = 243
        pIJ = 244
        pIK = 245
        pIL = 246
        pIM = 247
        pIN = 248
        pIO = 249
        pIP = 250
        pIQ = 251
        pIR = 252
        pIS = 253
        pIT = 254
        pIU = 255
        pIV = 256
        pIW = 257
        pIX = 258
        pIY = 259
        pIZ = 260
        pJA = 261
        pJB = 262
        pJC = 263
        pJD = 264
        pJE = 265
        pJF = 266
        pJG = 267
        pJH = 268
        pJI = 269
        pJJ = 270
        pJK = 271
        pJL = 272
        pJM = 273
        pJN = 274
        pJO = 275
        pJP = 276
        pJQ = 277
        pJR = 278
        pJS = 279
        pJT = 280
        pJU = 281
        pJV = 282
        pJW = 283
        pJX = 284
        pJY = 285
        ''' <summary>
        ''' Last member: J*26+Z = 10*26+26 = 286; columns beyond JZ have no member.
        ''' </summary>
        pJZ = 286
    End Enum

    ''' <summary>
    ''' 存在チェック
    ''' </summary>
    ''' <param name="pExcelFile">ファイル名称(フルパス)</param>
    ''' <param name="pSheetName">シート名</param>
    ''' <returns>True:存在 False:なし</returns>
    ''' <remarks>指定された名称のシートが存在するかをチェックする</remarks>
    Public Function chkSheetFind(ByVal pExcelFile As String, _
                                 ByVal pSheetName As String) As Boolean
        'ログ
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            "BRIVIVEL", _
                            Me.GetType().Name, _
                            "chkSheetFind", _
                            "共通", _
                            "EXCEL共通", _
                            "EXCELシート存在チェック START")

        '戻り値
        Dim wRetCnt As Integer = 0

        Try
            '各種Excelクラス
            Using xlO As New clsExcel(FinalizeFlg)
                Using xlBooks As New clsExcelBooks(xlO, FinalizeFlg)
                    Using xlBook As New clsExcelBook(xlBooks, pExcelFile, FinalizeFlg)
                        Using xlOSheets As New clsExcelSheets(xlBook)
                            Using xlOSheet As New clsExcelSheet
                                ' Sheet indexes run from 1 to Count; a single clsExcelSheet
                                ' instance is re-pointed at each sheet in turn.
                                For i As Integer = 1 To xlOSheets.Count
                                    xlOSheet.SetSheet(xlOSheets, i)
                                    '指定シートをチェックを行う
                                    If xlOSheet.getSheetName() = pSheetName Then
                                        wRetCnt = wRetCnt + 1
                                    End If
                                    If xlOSheet.getSheetName() = CST_PARAM_SHEET Then
                                        wRetCnt = wRetCnt + 1
                                    End If
                                    If xlOSheet.getSheetName() = CST_DATA_SHEET Then
                                        wRetCnt = wRetCnt + 1
                                    End If
                                Next

                                ' True only when the hits total exactly 3, normally the requested
                                ' sheet plus both template sheets. Because sheet names in a
                                ' workbook are unique, pSheetName = パラメータ in a book holding パラメータ
                                ' and データ also gives 2+1 = 3 and True. A missing template sheet
                                ' keeps the total at 2 or less.
                                If wRetCnt = 3 Then
                                    Return True
                                Else
                                    Return False
                                End If

                            End Using
                        End Using
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' iEDI出力専用ファイルを初期化する
    ''' </summary>
    Public Sub initExcel(ByVal xlOSheets As clsExcelSheets, _
                         ByVal xlOSheet As clsExcelSheet)
        'ログ
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            "BRIVIVEL", _
                            Me.GetType().Name, _
                            "initExcel", _
                            "共通", _
                            "EXCEL共通", _
                            "EXCEL出力ファイル初期化処理 START")

        Try
            ' An empty collection gets one new sheet; otherwise every sheet after the first is
            ' deleted.
            If xlOSheets.Count = 0 Then
                xlOSheets.Add()
            Else
                '必要シート数分処理
                For i As Integer = xlOSheets.Count To 2 Step -1
                    'i番目のシートを選択する
                    xlOSheet.SetSheet(xlOSheets, i)
                    '選択したシートを削除する
                    xlOSheet.Delete()
                Next
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' 処理完了メッセージを出力する
    ''' </summary>
    Public Sub putCompleateMsg(ByVal printflg As Boolean)
        Try
            If printflg = True Then
            Else
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ファイル名チェック
    ''' </summary>
    ''' <param name="pFilename">ファイル名称</param>
    ''' <param name="pErrMsgCd">エラーメッセージコード</param>
    ''' <param name="pErrMsgParm">エラーメッセージパラメータ</param>
    ''' <returns>True:問題ない False:不備有</returns>
    Public Function chkFileName(ByVal pFilename As String, _
                                ByRef pErrMsgCd As String, _
                                ByRef pErrMsgParm() As String) As Boolean
        'ログ
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            "BRIVIVEL", _
                            Me.GetType().Name, _
                            "chkFileName", _
                            "共通", _
                            "EXCEL共通", _
                            "ファイル名チェック START")

        ' On success the ByRef error code and parameters are left as the caller passed them.
        Try
            'ファイル名称が未設定の場合はチェックしない
            If String.IsNullOrEmpty(pFilename) = True Then
                ' An empty or Nothing name counts as valid, so callers that need a file must check
                ' for emptiness themselves.
                Return True
            End If

            '存在チェック
            If File.Exists(pFilename) = False Then
                ' A missing file reports E0015 with parameter ファイル. ReDim with bound 1 makes a
                ' two-element array whose second slot is left Nothing.
                pErrMsgCd = "E0015"
                ReDim pErrMsgParm(1)
                pErrMsgParm(0) = "ファイル"
                pErrMsgParm(1) = Nothing
                Return False

            End If

            ' Lower-casing makes the extension test case-insensitive; for example, BOOK.XLSX
            ' passes as .xlsx. The name fails only when it ends with none of the seven listed
            ' extensions.
            Dim wFnm As String = pFilename.ToLower
            '拡張子のチェック
            If wFnm.EndsWith(".xls") = False And _
               wFnm.EndsWith(".xlt") = False And _
               wFnm.EndsWith(".xlsx") = False And _
               wFnm.EndsWith(".xlsm") = False And _
               wFnm.EndsWith(".xlsb") = False And _
               wFnm.EndsWith(".xltx") = False And _
               wFnm.EndsWith(".xltm") = False Then
                ' E0003 carries the reason text and 設定 in slots 0 and 1, with slot 2 left Nothing;
                ' the missing-template case uses the same shape.
                pErrMsgCd = "E0003"
                ReDim pErrMsgParm(2)
                pErrMsgParm(0) = "指定ファイルはEXCELファイルではない"
                pErrMsgParm(1) = "設定"
                pErrMsgParm(2) = Nothing
                Return False

            End If

            ' Opens the workbook to list its sheets, adding one for each name that matches either
            ' template name. Since names are unique within a workbook, a count of 2 means both
            ' sheets exist.
            Dim wList As ArrayList = getSheetNames(pFilename)
            Dim wCnt As Integer = 0
            For i As Integer = 0 To wList.Count - 1
                If wList(i).ToString = CST_PARAM_SHEET Or _
                   wList(i).ToString = CST_DATA_SHEET Then
                    wCnt = wCnt + 1
                End If
            Next
            If wCnt < 2 Then
                pErrMsgCd = "E0003"
                ReDim pErrMsgParm(2)
                pErrMsgParm(0) = "雛型シートが存在しない"
                pErrMsgParm(1) = "設定"
                pErrMsgParm(2) = Nothing
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try

        ' Reached only when the file exists, has an Excel extension and holds both template
        ' sheets.
        Return True

    End Function
    ''' <summary>
    ''' EXCELのシート名を選択する
    ''' </summary>
    ''' <param name="pExcelFile">EXCEルファイル名称</param>
    ''' <returns>シート名リスト</returns>
    Public Function getSheetNames(ByVal pExcelFile As String) As ArrayList
        'ログ
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            "BRIVIVEL", _
                            Me.GetType().Name, _
                            "getSheetNames", _
                            "共通", _
                            "EXCEL共通", _
                            "EXCELシート名取得 START")

        ' Starts empty, so an empty path returns an empty list without creating any Excel wrapper.
        Dim wRtn As New ArrayList(0)

        Try
            If String.IsNullOrEmpty(pExcelFile) = True Then
                Return wRtn
            End If

            '各種Excelクラス
            Using xlO As New clsExcel(FinalizeFlg)
                Using xlBooks As New clsExcelBooks(xlO, FinalizeFlg)
                    Using xlBook As New clsExcelBook(xlBooks, pExcelFile, FinalizeFlg)
                        Using xlOSheets As New clsExcelSheets(xlBook)
                            Using xlOSheet As New clsExcelSheet
                                ' Names are added in sheet index order, so list position i holds
                                ' sheet i+1.
                                For i As Integer = 1 To xlOSheets.Count
                                    xlOSheet.SetSheet(xlOSheets, i)
                                    'シート名を追加する
                                    wRtn.Add(xlOSheet.getSheetName())
                                Next
                            End Using
                        End Using
                    End Using
                End Using
            End Using

            ' By this point every wrapper has been disposed by its Using block.
            Return wRtn
        Catch ex As Exception
            Throw
        End Try

    End Function


End Class

Imports BRIVIVEL.BRIVIVEL112
Imports TELREMEX
Partial Public Class clsRALMEVO_BT4HSK
    Inherits clsRALMEVO_BT4

#Region "SQLパラメータ設定[補足項目２]"
    ''' -------------------------------------------------------------------------------------------------------
    ''' <summary>
    '''   LORRIRIA_ASST2
    '''   SQLパラメータ設定[補足項目２]
    ''' </summary>
    ''' <param name="pDb">(IN)DBクラス</param>
    ''' <param name="tran">(IN)トランザクション中であればtrue</param>
    ''' <param name="sqlIdx">(IN)更新する情報を示すモード</param>
    ''' <param name="cliLORRIRIA_ASST2">(IN)連携情報</param>
    ''' <history>
    ''' 2015/03/10 新規作成
    '''                                    </history>
    ''' -------------------------------------------------------------------------------------------------------
    Private Sub setSqlParam_LORRIRIA_ASST2(
            ByVal pDb As clsDB,
            ByVal tran As Boolean,
            ByVal sqlIdx As Enum_SqlIdx,
            ByVal cliLORRIRIA_ASST2 As clsRALMEVO_LORRIRIA_ASST2
    )
        ' Builds the INSERT or UPDATE for one LORRIRIA_ASST2 row, binds every field as text together
        ' with the not-entered sentinel, and executes it. This entry is written at DEBUG level, so
        ' it appears only when that level is enabled.
        TELREMEX.clsSysMst.logEx( _
            clsSysMst.logLevel.DBG, "RALMEVO", _
            Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "システム連携", "補足項目連携", _
                "【補足項目】SQLパラメータ設定[補足項目２] Start" _
        )
        ' The DEBUG start entry above is written before this Try, so it is logged even for a call
        ' whose statement later fails, and a failure inside logEx itself is not handled here. The
        ' log text is fixed and carries no key or field values, so the entry shows that this
        ' method ran but not which row it wrote.
        Try
            ' Only insert and update build and bind a statement. The choice of sqlIdx also decides
            ' what a not-entered field means: NULL on insert, the old value on update.
            Select Case sqlIdx
                ' eIns and eUpd share one arm, and only the SQL text differs between them. The 114
                ' parameter declarations and the 114 values bound below are common to both. The
                ' method never checks whether the row already exists: the caller picks eIns for a
                ' new key and eUpd for a stored one. An eUpd whose key matches nothing writes
                ' nothing. Whether an eIns for a key already stored is rejected depends on the
                ' table's own constraints, not on this method.
                Case Enum_SqlIdx.eIns, Enum_SqlIdx.eUpd

                    ' Inside this arm sqlIdx can only be eIns or eUpd, so the Else below is
                    ' exactly the eUpd case. In both branches setSQL is called before any setParam
                    ' or setVal, and both texts name the same 114 parameters. That is what lets
                    ' the shared code after End If serve either text. The INSERT names 113
                    ' columns: 3 keys, 108 fields and 2 stamps. The UPDATE assigns 110 of them and
                    ' leaves the three keys to the WHERE clause.
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        ' A new row has no stored value to keep, so on insert a field sent as the
                        ' not-entered sentinel becomes NULL. The simple form CASE @X WHEN
                        ' @ASST2NotUpdVal is the same equality test the UPDATE uses, so a NULL
                        ' parameter also lands in the ELSE branch and is inserted as NULL. The
                        ' column list and the VALUES list must stay in the same order: TEXT1-12,
                        ' NUMBER1-12, DATE1-12, COMBO1-12, TEXT13-30, NUMBER13-30, COMBO13-36,
                        ' then the two update stamps. There are no DATE columns past DATE12.
                        ' Moving or adding a field in one list without the other silently stores
                        ' values in the wrong columns, or fails only when the types clash.
                        pDb.setSQL(" INSERT INTO LORRIRIA_ASST2( " _
                             & "PATIENT_NO,HSP_HISTORY_NO,CH_NO,TEXT1,TEXT2,TEXT3,TEXT4,TEXT5,TEXT6,TEXT7,TEXT8,TEXT9,TEXT10,TEXT11,TEXT12,NUMBER1,NUMBER2,NUMBER3,NUMBER4,NUMBER5,NUMBER6,NUMBER7,NUMBER8,NUMBER9,NUMBER10,NUMBER11,NUMBER12,DATE1,DATE2,DATE3,DATE4,DATE5,DATE6,DATE7,DATE8,DATE9,DATE10,DATE11,DATE12,COMBO1,COMBO2,COMBO3,COMBO4,COMBO5,COMBO6,COMBO7,COMBO8,COMBO9,COMBO10,COMBO11,COMBO12,TEXT13,TEXT14,TEXT15,TEXT16,TEXT17,TEXT18,TEXT19,TEXT20,TEXT21,TEXT22,TEXT23,TEXT24,TEXT25,TEXT26,TEXT27,TEXT28,TEXT29,TEXT30,NUMBER13,NUMBER14,NUMBER15,NUMBER16,NUMBER17,NUMBER18,NUMBER19,NUMBER20,NUMBER21,NUMBER22,NUMBER23,NUMBER24,NUMBER25,NUMBER26,NUMBER27,NUMBER28,NUMBER29,NUMBER30,COMBO13,COMBO14,COMBO15,COMBO16,COMBO17,COMBO18,COMBO19,COMBO20,COMBO21,COMBO22,COMBO23,COMBO24,COMBO25,COMBO26,COMBO27,COMBO28,COMBO29,COMBO30,COMBO31,COMBO32,COMBO33,COMBO34,COMBO35,COMBO36" _
                             & ",LASTUPDUSER_CD" _
                             & ",LASTUPD_DT" _
                             & ") VALUES( @PATIENT_NO,@HSP_HISTORY_NO,@CH_NO" _
                             & ",CASE @TEXT1     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT1          END " _
                             & ",CASE @TEXT2     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT2          END " _
                             & ",CASE @TEXT3     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT3          END " _
                             & ",CASE @TEXT4     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT4          END " _
                             & ",CASE @TEXT5     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT5          END " _
                             & ",CASE @TEXT6     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT6          END " _
                             & ",CASE @TEXT7     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT7          END " _
                             & ",CASE @TEXT8     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT8          END " _
                             & ",CASE @TEXT9     WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT9          END " _
                             & ",CASE @TEXT10    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT10         END " _
                             & ",CASE @TEXT11    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT11         END " _
                             & ",CASE @TEXT12    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT12         END " _
                             & ",CASE @NUMBER1   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER1 AS int)     END " _
                             & ",CASE @NUMBER2   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER2 AS int)     END " _
                             & ",CASE @NUMBER3   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER3 AS int)     END " _
                             & ",CASE @NUMBER4   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER4 AS int)     END " _
                             & ",CASE @NUMBER5   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER5 AS int)     END " _
                             & ",CASE @NUMBER6   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER6 AS int)     END " _
                             & ",CASE @NUMBER7   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER7 AS float)   END " _
                             & ",CASE @NUMBER8   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER8 AS float)   END " _
                             & ",CASE @NUMBER9   WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER9 AS float)   END " _
                             & ",CASE @NUMBER10  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER10 AS float)  END " _
                             & ",CASE @NUMBER11  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER11 AS float)  END " _
                             & ",CASE @NUMBER12  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER12 AS float)  END " _
                             & ",CASE @DATE1     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE1 AS datetime)  END " _
                             & ",CASE @DATE2     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE2 AS datetime)  END " _
                             & ",CASE @DATE3     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE3 AS datetime)  END " _
                             & ",CASE @DATE4     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE4 AS datetime)  END " _
                             & ",CASE @DATE5     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE5 AS datetime)  END " _
                             & ",CASE @DATE6     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE6 AS datetime)  END " _
                             & ",CASE @DATE7     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE7 AS datetime)  END " _
                             & ",CASE @DATE8     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE8 AS datetime)  END " _
                             & ",CASE @DATE9     WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE9 AS datetime)  END " _
                             & ",CASE @DATE10    WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE10 AS datetime)  END " _
                             & ",CASE @DATE11    WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE11 AS datetime)  END " _
                             & ",CASE @DATE12    WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@DATE12 AS datetime)  END " _
                             & ",CASE @COMBO1    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO1         END " _
                             & ",CASE @COMBO2    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO2         END " _
                             & ",CASE @COMBO3    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO3         END " _
                             & ",CASE @COMBO4    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO4         END " _
                             & ",CASE @COMBO5    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO5         END " _
                             & ",CASE @COMBO6    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO6         END " _
                             & ",CASE @COMBO7    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO7         END " _
                             & ",CASE @COMBO8    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO8         END " _
                             & ",CASE @COMBO9    WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO9         END " _
                             & ",CASE @COMBO10   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO10        END " _
                             & ",CASE @COMBO11   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO11        END " _
                             & ",CASE @COMBO12   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO12        END " _
                             & ",CASE @TEXT13    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT13         END " _
                             & ",CASE @TEXT14    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT14         END " _
                             & ",CASE @TEXT15    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT15         END " _
                             & ",CASE @TEXT16    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT16         END " _
                             & ",CASE @TEXT17    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT17         END " _
                             & ",CASE @TEXT18    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT18         END " _
                             & ",CASE @TEXT19    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT19         END " _
                             & ",CASE @TEXT20    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT20         END " _
                             & ",CASE @TEXT21    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT21         END " _
                             & ",CASE @TEXT22    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT22         END " _
                             & ",CASE @TEXT23    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT23         END " _
                             & ",CASE @TEXT24    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT24         END " _
                             & ",CASE @TEXT25    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT25         END " _
                             & ",CASE @TEXT26    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT26         END " _
                             & ",CASE @TEXT27    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT27         END " _
                             & ",CASE @TEXT28    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT28         END " _
                             & ",CASE @TEXT29    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT29         END " _
                             & ",CASE @TEXT30    WHEN @ASST2NotUpdVal THEN NULL ELSE @TEXT30         END " _
                             & ",CASE @NUMBER13  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER13 AS int)    END " _
                             & ",CASE @NUMBER14  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER14 AS int)    END " _
                             & ",CASE @NUMBER15  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER15 AS int)    END " _
                             & ",CASE @NUMBER16  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER16 AS int)    END " _
                             & ",CASE @NUMBER17  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER17 AS int)    END " _
                             & ",CASE @NUMBER18  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER18 AS int)    END " _
                             & ",CASE @NUMBER19  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER19 AS int)    END " _
                             & ",CASE @NUMBER20  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER20 AS int)    END " _
                             & ",CASE @NUMBER21  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER21 AS int)    END " _
                             & ",CASE @NUMBER22  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER22 AS float)  END " _
                             & ",CASE @NUMBER23  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER23 AS float)  END " _
                             & ",CASE @NUMBER24  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER24 AS float)  END " _
                             & ",CASE @NUMBER25  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER25 AS float)  END " _
                             & ",CASE @NUMBER26  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER26 AS float)  END " _
                             & ",CASE @NUMBER27  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER27 AS float)  END " _
                             & ",CASE @NUMBER28  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER28 AS float)  END " _
                             & ",CASE @NUMBER29  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER29 AS float)  END " _
                             & ",CASE @NUMBER30  WHEN @ASST2NotUpdVal THEN NULL ELSE CAST(@NUMBER30 AS float)  END " _
                             & ",CASE @COMBO13   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO13        END " _
                             & ",CASE @COMBO14   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO14        END " _
                             & ",CASE @COMBO15   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO15        END " _
                             & ",CASE @COMBO16   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO16        END " _
                             & ",CASE @COMBO17   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO17        END " _
                             & ",CASE @COMBO18   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO18        END " _
                             & ",CASE @COMBO19   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO19        END " _
                             & ",CASE @COMBO20   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO20        END " _
                             & ",CASE @COMBO21   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO21        END " _
                             & ",CASE @COMBO22   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO22        END " _
                             & ",CASE @COMBO23   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO23        END " _
                             & ",CASE @COMBO24   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO24        END " _
                             & ",CASE @COMBO25   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO25        END " _
                             & ",CASE @COMBO26   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO26        END " _
                             & ",CASE @COMBO27   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO27        END " _
                             & ",CASE @COMBO28   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO28        END " _
                             & ",CASE @COMBO29   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO29        END " _
                             & ",CASE @COMBO30   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO30        END " _
                             & ",CASE @COMBO31   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO31        END " _
                             & ",CASE @COMBO32   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO32        END " _
                             & ",CASE @COMBO33   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO33        END " _
                             & ",CASE @COMBO34   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO34        END " _
                             & ",CASE @COMBO35   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO35        END " _
                             & ",CASE @COMBO36   WHEN @ASST2NotUpdVal THEN NULL ELSE @COMBO36        END " _
                             & ",@LASTUPDUSER_CD,@LASTUPD_DT)", _
                             False)
                    Else 'UPDATE
                        ' The update keeps a column's stored value when its parameter equals
                        ' @ASST2NotUpdVal, so a caller can send only the fields that were entered
                        ' and leave the rest as they are. Any other value overwrites the column. A
                        ' NULL parameter never compares equal to the sentinel, because NULL =
                        ' anything is unknown in SQL. It therefore falls to the ELSE branch and
                        ' clears the column to NULL instead of keeping it.
                        pDb.setSQL(" UPDATE LORRIRIA_ASST2 SET " _
                             & " TEXT1            = CASE WHEN @TEXT1     = @ASST2NotUpdVal THEN TEXT1        ELSE @TEXT1            END " _
                             & ",TEXT2            = CASE WHEN @TEXT2     = @ASST2NotUpdVal THEN TEXT2        ELSE @TEXT2            END " _
                             & ",TEXT3            = CASE WHEN @TEXT3     = @ASST2NotUpdVal THEN TEXT3        ELSE @TEXT3            END " _
                             & ",TEXT4            = CASE WHEN @TEXT4     = @ASST2NotUpdVal THEN TEXT4        ELSE @TEXT4            END " _
                             & ",TEXT5            = CASE WHEN @TEXT5     = @ASST2NotUpdVal THEN TEXT5        ELSE @TEXT5            END " _
                             & ",TEXT6            = CASE WHEN @TEXT6     = @ASST2NotUpdVal THEN TEXT6        ELSE @TEXT6            END " _
                             & ",TEXT7            = CASE WHEN @TEXT7     = @ASST2NotUpdVal THEN TEXT7        ELSE @TEXT7            END " _
                             & ",TEXT8            = CASE WHEN @TEXT8     = @ASST2NotUpdVal THEN TEXT8        ELSE @TEXT8            END " _
                             & ",TEXT9            = CASE WHEN @TEXT9     = @ASST2NotUpdVal THEN TEXT9        ELSE @TEXT9            END " _
                             & ",TEXT10           = CASE WHEN @TEXT10    = @ASST2NotUpdVal THEN TEXT10       ELSE @TEXT10           END " _
                             & ",TEXT11           = CASE WHEN @TEXT11    = @ASST2NotUpdVal THEN TEXT11       ELSE @TEXT11           END " _
                             & ",TEXT12           = CASE WHEN @TEXT12    = @ASST2NotUpdVal THEN TEXT12       ELSE @TEXT12           END " _
                             & ",NUMBER1          = CASE WHEN @NUMBER1   = @ASST2NotUpdVal THEN NUMBER1      ELSE CAST(@NUMBER1 AS int)        END " _
                             & ",NUMBER2          = CASE WHEN @NUMBER2   = @ASST2NotUpdVal THEN NUMBER2      ELSE CAST(@NUMBER2 AS int)        END " _
                             & ",NUMBER3          = CASE WHEN @NUMBER3   = @ASST2NotUpdVal THEN NUMBER3      ELSE CAST(@NUMBER3 AS int)        END " _
                             & ",NUMBER4          = CASE WHEN @NUMBER4   = @ASST2NotUpdVal THEN NUMBER4      ELSE CAST(@NUMBER4 AS int)        END " _
                             & ",NUMBER5          = CASE WHEN @NUMBER5   = @ASST2NotUpdVal THEN NUMBER5      ELSE CAST(@NUMBER5 AS int)        END " _
                             & ",NUMBER6          = CASE WHEN @NUMBER6   = @ASST2NotUpdVal THEN NUMBER6      ELSE CAST(@NUMBER6 AS int)        END " _
                             & ",NUMBER7          = CASE WHEN @NUMBER7   = @ASST2NotUpdVal THEN NUMBER7      ELSE CAST(@NUMBER7 AS float)      END " _
                             & ",NUMBER8          = CASE WHEN @NUMBER8   = @ASST2NotUpdVal THEN NUMBER8      ELSE CAST(@NUMBER8 AS float)      END " _
                             & ",NUMBER9          = CASE WHEN @NUMBER9   = @ASST2NotUpdVal THEN NUMBER9      ELSE CAST(@NUMBER9 AS float)      END " _
                             & ",NUMBER10         = CASE WHEN @NUMBER10  = @ASST2NotUpdVal THEN NUMBER10     ELSE CAST(@NUMBER10 AS float)     END " _
                             & ",NUMBER11         = CASE WHEN @NUMBER11  = @ASST2NotUpdVal THEN NUMBER11     ELSE CAST(@NUMBER11 AS float)     END " _
                             & ",NUMBER12         = CASE WHEN @NUMBER12  = @ASST2NotUpdVal THEN NUMBER12     ELSE CAST(@NUMBER12 AS float)     END " _
                             & ",DATE1            = CASE WHEN @DATE1     = @ASST2NotUpdVal THEN DATE1        ELSE CAST(@DATE1 AS datetime)     END " _
                             & ",DATE2            = CASE WHEN @DATE2     = @ASST2NotUpdVal THEN DATE2        ELSE CAST(@DATE2 AS datetime)     END " _
                             & ",DATE3            = CASE WHEN @DATE3     = @ASST2NotUpdVal THEN DATE3        ELSE CAST(@DATE3 AS datetime)     END " _
                             & ",DATE4            = CASE WHEN @DATE4     = @ASST2NotUpdVal THEN DATE4        ELSE CAST(@DATE4 AS datetime)     END " _
                             & ",DATE5            = CASE WHEN @DATE5     = @ASST2NotUpdVal THEN DATE5        ELSE CAST(@DATE5 AS datetime)     END " _
                             & ",DATE6            = CASE WHEN @DATE6     = @ASST2NotUpdVal THEN DATE6        ELSE CAST(@DATE6 AS datetime)     END " _
                             & ",DATE7            = CASE WHEN @DATE7     = @ASST2NotUpdVal THEN DATE7        ELSE CAST(@DATE7 AS datetime)     END " _
                             & ",DATE8            = CASE WHEN @DATE8     = @ASST2NotUpdVal THEN DATE8        ELSE CAST(@DATE8 AS datetime)     END " _
                             & ",DATE9            = CASE WHEN @DATE9     = @ASST2NotUpdVal THEN DATE9        ELSE CAST(@DATE9 AS datetime)     END " _
                             & ",DATE10           = CASE WHEN @DATE10    = @ASST2NotUpdVal THEN DATE10       ELSE CAST(@DATE10 AS datetime)    END " _
                             & ",DATE11           = CASE WHEN @DATE11    = @ASST2NotUpdVal THEN DATE11       ELSE CAST(@DATE11 AS datetime)    END " _
                             & ",DATE12           = CASE WHEN @DATE12    = @ASST2NotUpdVal THEN DATE12       ELSE CAST(@DATE12 AS datetime)    END " _
                             & ",COMBO1           = CASE WHEN @COMBO1    = @ASST2NotUpdVal THEN COMBO1       ELSE @COMBO1           END " _
                             & ",COMBO2           = CASE WHEN @COMBO2    = @ASST2NotUpdVal THEN COMBO2       ELSE @COMBO2           END " _
                             & ",COMBO3           = CASE WHEN @COMBO3    = @ASST2NotUpdVal THEN COMBO3       ELSE @COMBO3           END " _
                             & ",COMBO4           = CASE WHEN @COMBO4    = @ASST2NotUpdVal THEN COMBO4       ELSE @COMBO4           END " _
                             & ",COMBO5           = CASE WHEN @COMBO5    = @ASST2NotUpdVal THEN COMBO5       ELSE @COMBO5           END " _
                             & ",COMBO6           = CASE WHEN @COMBO6    = @ASST2NotUpdVal THEN COMBO6       ELSE @COMBO6           END " _
                             & ",COMBO7           = CASE WHEN @COMBO7    = @ASST2NotUpdVal THEN COMBO7       ELSE @COMBO7           END " _
                             & ",COMBO8           = CASE WHEN @COMBO8    = @ASST2NotUpdVal THEN COMBO8       ELSE @COMBO8           END " _
                             & ",COMBO9           = CASE WHEN @COMBO9    = @ASST2NotUpdVal THEN COMBO9       ELSE @COMBO9           END " _
                             & ",COMBO10          = CASE WHEN @COMBO10   = @ASST2NotUpdVal THEN COMBO10      ELSE @COMBO10          END " _
                             & ",COMBO11          = CASE WHEN @COMBO11   = @ASST2NotUpdVal THEN COMBO11      ELSE @COMBO11          END " _
                             & ",COMBO12          = CASE WHEN @COMBO12   = @ASST2NotUpdVal THEN COMBO12      ELSE @COMBO12          END " _
                             & ",TEXT13           = CASE WHEN @TEXT13    = @ASST2NotUpdVal THEN TEXT13       ELSE @TEXT13           END " _
                             & ",TEXT14           = CASE WHEN @TEXT14    = @ASST2NotUpdVal THEN TEXT14       ELSE @TEXT14           END " _
                             & ",TEXT15           = CASE WHEN @TEXT15    = @ASST2NotUpdVal THEN TEXT15       ELSE @TEXT15           END " _
                             & ",TEXT16           = CASE WHEN @TEXT16    = @ASST2NotUpdVal THEN TEXT16       ELSE @TEXT16           END " _
                             & ",TEXT17           = CASE WHEN @TEXT17    = @ASST2NotUpdVal THEN TEXT17       ELSE @TEXT17           END " _
                             & ",TEXT18           = CASE WHEN @TEXT18    = @ASST2NotUpdVal THEN TEXT18       ELSE @TEXT18           END " _
                             & ",TEXT19           = CASE WHEN @TEXT19    = @ASST2NotUpdVal THEN TEXT19       ELSE @TEXT19           END " _
                             & ",TEXT20           = CASE WHEN @TEXT20    = @ASST2NotUpdVal THEN TEXT20       ELSE @TEXT20           END " _
                             & ",TEXT21           = CASE WHEN @TEXT21    = @ASST2NotUpdVal THEN TEXT21       ELSE @TEXT21           END " _
                             & ",TEXT22           = CASE WHEN @TEXT22    = @ASST2NotUpdVal THEN TEXT22       ELSE @TEXT22           END " _
                             & ",TEXT23           = CASE WHEN @TEXT23    = @ASST2NotUpdVal THEN TEXT23       ELSE @TEXT23           END " _
                             & ",TEXT24           = CASE WHEN @TEXT24    = @ASST2NotUpdVal THEN TEXT24       ELSE @TEXT24           END " _
                             & ",TEXT25           = CASE WHEN @TEXT25    = @ASST2NotUpdVal THEN TEXT25       ELSE @TEXT25           END " _
                             & ",TEXT26           = CASE WHEN @TEXT26    = @ASST2NotUpdVal THEN TEXT26       ELSE @TEXT26           END " _
                             & ",TEXT27           = CASE WHEN @TEXT27    = @ASST2NotUpdVal THEN TEXT27       ELSE @TEXT27           END " _
                             & ",TEXT28           = CASE WHEN @TEXT28    = @ASST2NotUpdVal THEN TEXT28       ELSE @TEXT28           END " _
                             & ",TEXT29           = CASE WHEN @TEXT29    = @ASST2NotUpdVal THEN TEXT29       ELSE @TEXT29           END " _
                             & ",TEXT30           = CASE WHEN @TEXT30    = @ASST2NotUpdVal THEN TEXT30       ELSE @TEXT30           END " _
                             & ",NUMBER13         = CASE WHEN @NUMBER13  = @ASST2NotUpdVal THEN NUMBER13     ELSE CAST(@NUMBER13 AS int)    END " _
                             & ",NUMBER14         = CASE WHEN @NUMBER14  = @ASST2NotUpdVal THEN NUMBER14     ELSE CAST(@NUMBER14 AS int)    END " _
                             & ",NUMBER15         = CASE WHEN @NUMBER15  = @ASST2NotUpdVal THEN NUMBER15     ELSE CAST(@NUMBER15 AS int)    END " _
                             & ",NUMBER16         = CASE WHEN @NUMBER16  = @ASST2NotUpdVal THEN NUMBER16     ELSE CAST(@NUMBER16 AS int)    END " _
                             & ",NUMBER17         = CASE WHEN @NUMBER17  = @ASST2NotUpdVal THEN NUMBER17     ELSE CAST(@NUMBER17 AS int)    END " _
                             & ",NUMBER18         = CASE WHEN @NUMBER18  = @ASST2NotUpdVal THEN NUMBER18     ELSE CAST(@NUMBER18 AS int)    END " _
                             & ",NUMBER19         = CASE WHEN @NUMBER19  = @ASST2NotUpdVal THEN NUMBER19     ELSE CAST(@NUMBER19 AS int)    END " _
                             & ",NUMBER20         = CASE WHEN @NUMBER20  = @ASST2NotUpdVal THEN NUMBER20     ELSE CAST(@NUMBER20 AS int)    END " _
                             & ",NUMBER21         = CASE WHEN @NUMBER21  = @ASST2NotUpdVal THEN NUMBER21     ELSE CAST(@NUMBER21 AS int)    END " _
                             & ",NUMBER22         = CASE WHEN @NUMBER22  = @ASST2NotUpdVal THEN NUMBER22     ELSE CAST(@NUMBER22 AS float)  END " _
                             & ",NUMBER23         = CASE WHEN @NUMBER23  = @ASST2NotUpdVal THEN NUMBER23     ELSE CAST(@NUMBER23 AS float)  END " _
                             & ",NUMBER24         = CASE WHEN @NUMBER24  = @ASST2NotUpdVal THEN NUMBER24     ELSE CAST(@NUMBER24 AS float)  END " _
                             & ",NUMBER25         = CASE WHEN @NUMBER25  = @ASST2NotUpdVal THEN NUMBER25     ELSE CAST(@NUMBER25 AS float)  END " _
                             & ",NUMBER26         = CASE WHEN @NUMBER26  = @ASST2NotUpdVal THEN NUMBER26     ELSE CAST(@NUMBER26 AS float)  END " _
                             & ",NUMBER27         = CASE WHEN @NUMBER27  = @ASST2NotUpdVal THEN NUMBER27     ELSE CAST(@NUMBER27 AS float)  END " _
                             & ",NUMBER28         = CASE WHEN @NUMBER28  = @ASST2NotUpdVal THEN NUMBER28     ELSE CAST(@NUMBER28 AS float)  END " _
                             & ",NUMBER29         = CASE WHEN @NUMBER29  = @ASST2NotUpdVal THEN NUMBER29     ELSE CAST(@NUMBER29 AS float)  END " _
                             & ",NUMBER30         = CASE WHEN @NUMBER30  = @ASST2NotUpdVal THEN NUMBER30     ELSE CAST(@NUMBER30 AS float)  END " _
                             & ",COMBO13          = CASE WHEN @COMBO13   = @ASST2NotUpdVal THEN COMBO13      ELSE @COMBO13          END " _
                             & ",COMBO14          = CASE WHEN @COMBO14   = @ASST2NotUpdVal THEN COMBO14      ELSE @COMBO14          END " _
                             & ",COMBO15          = CASE WHEN @COMBO15   = @ASST2NotUpdVal THEN COMBO15      ELSE @COMBO15          END " _
                             & ",COMBO16          = CASE WHEN @COMBO16   = @ASST2NotUpdVal THEN COMBO16      ELSE @COMBO16          END " _
                             & ",COMBO17          = CASE WHEN @COMBO17   = @ASST2NotUpdVal THEN COMBO17      ELSE @COMBO17          END " _
                             & ",COMBO18          = CASE WHEN @COMBO18   = @ASST2NotUpdVal THEN COMBO18      ELSE @COMBO18          END " _
                             & ",COMBO19          = CASE WHEN @COMBO19   = @ASST2NotUpdVal THEN COMBO19      ELSE @COMBO19          END " _
                             & ",COMBO20          = CASE WHEN @COMBO20   = @ASST2NotUpdVal THEN COMBO20      ELSE @COMBO20          END " _
                             & ",COMBO21          = CASE WHEN @COMBO21   = @ASST2NotUpdVal THEN COMBO21      ELSE @COMBO21          END " _
                             & ",COMBO22          = CASE WHEN @COMBO22   = @ASST2NotUpdVal THEN COMBO22      ELSE @COMBO22          END " _
                             & ",COMBO23          = CASE WHEN @COMBO23   = @ASST2NotUpdVal THEN COMBO23      ELSE @COMBO23          END " _
                             & ",COMBO24          = CASE WHEN @COMBO24   = @ASST2NotUpdVal THEN COMBO24      ELSE @COMBO24          END " _
                             & ",COMBO25          = CASE WHEN @COMBO25   = @ASST2NotUpdVal THEN COMBO25      ELSE @COMBO25          END " _
                             & ",COMBO26          = CASE WHEN @COMBO26   = @ASST2NotUpdVal THEN COMBO26      ELSE @COMBO26          END " _
                             & ",COMBO27          = CASE WHEN @COMBO27   = @ASST2NotUpdVal THEN COMBO27      ELSE @COMBO27          END " _
                             & ",COMBO28          = CASE WHEN @COMBO28   = @ASST2NotUpdVal THEN COMBO28      ELSE @COMBO28          END " _
                             & ",COMBO29          = CASE WHEN @COMBO29   = @ASST2NotUpdVal THEN COMBO29      ELSE @COMBO29          END " _
                             & ",COMBO30          = CASE WHEN @COMBO30   = @ASST2NotUpdVal THEN COMBO30      ELSE @COMBO30          END " _
                             & ",COMBO31          = CASE WHEN @COMBO31   = @ASST2NotUpdVal THEN COMBO31      ELSE @COMBO31          END " _
                             & ",COMBO32          = CASE WHEN @COMBO32   = @ASST2NotUpdVal THEN COMBO32      ELSE @COMBO32          END " _
                             & ",COMBO33          = CASE WHEN @COMBO33   = @ASST2NotUpdVal THEN COMBO33      ELSE @COMBO33          END " _
                             & ",COMBO34          = CASE WHEN @COMBO34   = @ASST2NotUpdVal THEN COMBO34      ELSE @COMBO34          END " _
                             & ",COMBO35          = CASE WHEN @COMBO35   = @ASST2NotUpdVal THEN COMBO35      ELSE @COMBO35          END " _
                             & ",COMBO36          = CASE WHEN @COMBO36   = @ASST2NotUpdVal THEN COMBO36      ELSE @COMBO36          END " _
                             & ",LASTUPDUSER_CD   = @LASTUPDUSER_CD,LASTUPD_DT       = @LASTUPD_DT" _
                             & " WHERE " _
                             & "     PATIENT_NO      = @PATIENT_NO" _
                             & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                             & " AND CH_NO           = @CH_NO", False)

                    End If

                    ' Every name declared here appears in both the INSERT and the UPDATE text,
                    ' which is why one list serves both. PATIENT_NO is bound as text,
                    ' HSP_HISTORY_NO and CH_NO as Decimal. A parameter added to the SQL must also
                    ' be declared here and given a value below.
                    pDb.setParam("@PATIENT_NO", SqlDbType.NVarChar)
                    ' HSP_HISTORY_NO is declared through clsDB's own Enum_dbType, member
                    ' dbNVarChar, rather than through a SqlDbType value as PATIENT_NO is, so
                    ' setParam here takes a different overload. How that enum value maps to a
                    ' database type is decided inside clsDB. In the SQL this parameter is used
                    ' without a CAST, both as an inserted value and in the WHERE equality test, so
                    ' any conversion to the column's type is left to SQL Server.
                    pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' CH_NO goes through the same clsDB enum overload as HSP_HISTORY_NO. Together
                    ' with PATIENT_NO, these three values make up the whole WHERE clause of the
                    ' UPDATE. A change to how any of them is typed or converted therefore affects
                    ' which row an update finds, not just what an insert stores. If the three
                    ' values match more than one row, the UPDATE writes the same field values into
                    ' each of them.
                    pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                    ' Every field parameter is declared NVarChar, whatever the column type: text,
                    ' number, date or choice. The type conversion happens in the SQL CASTs, not in
                    ' ADO.NET.
                    pDb.setParam("@TEXT1", SqlDbType.NVarChar)
                    ' The declarations follow the same block order as the INSERT column list, with
                    ' TEXT1-12 first, so the SQL and this list can be checked side by side. Each
                    ' field name is referenced twice in the INSERT text, once in the WHEN test and
                    ' once in the ELSE result, and twice in the UPDATE. One declaration and one
                    ' value cover every reference.
                    pDb.setParam("@TEXT2", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT3", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT4", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT5", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT6", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT7", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT8", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT9", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT10", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT11", SqlDbType.NVarChar)
                    ' TEXT12 closes the first text block of twelve. Text fields resume at TEXT13,
                    ' after the NUMBER, DATE and COMBO blocks of twelve each, mirroring the
                    ' INSERT's column order. Text values are stored with no CAST, so, like COMBO
                    ' fields, they cannot fail a type conversion in this statement. The column's
                    ' own length and type still apply to what is stored.
                    pDb.setParam("@TEXT12", SqlDbType.NVarChar)
                    ' NUMBER and DATE values travel as text and are cast only inside the SQL, in
                    ' the ELSE branch after the sentinel test. This lets one sentinel string serve
                    ' every field type. A text value the server cannot convert makes the whole
                    ' statement fail, not just that field, so no other field of the row is written
                    ' either.
                    pDb.setParam("@NUMBER1", SqlDbType.NVarChar)
                    ' Text that is empty but is not the sentinel does not become NULL. SQL Server
                    ' converts empty text to 0 for int and float, and to the type's base date for
                    ' datetime. Such a NUMBER or DATE field therefore stores that value instead of
                    ' being left unset or keeping its old value.
                    pDb.setParam("@NUMBER2", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER3", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER4", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER5", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER6", SqlDbType.NVarChar)
                    ' NUMBER7 is the first float slot of the first block: NUMBER1-6 are int and
                    ' NUMBER7-12 are float. Text such as "1e3" converts to float as 1000, and
                    ' "-0.25" as -0.25, while the same text in an int slot fails the statement.
                    ' Changing which slots are int or float means editing the CAST lists in both
                    ' the INSERT and the UPDATE. These declarations stay NVarChar either way.
                    pDb.setParam("@NUMBER7", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER8", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER9", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER10", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER11", SqlDbType.NVarChar)
                    ' In the UPDATE, the CASE for a number field returns either the column's
                    ' stored value or the CAST result. SQL Server picks the CASE result type by
                    ' data type precedence between the two. Where the column's type differs from
                    ' the CAST type, the chosen value is converted once more when it is assigned
                    ' to the column.
                    pDb.setParam("@NUMBER12", SqlDbType.NVarChar)
                    ' DATE1-12 are the only date fields, and no DATE13 or higher is declared or
                    ' bound, which matches both SQL texts. A datetime column keeps time only to
                    ' about a three-hundredth of a second, so date text with milliseconds is
                    ' rounded. For example ".001" is stored as ".000", and ".999" rounds up to the
                    ' start of the next second.
                    pDb.setParam("@DATE1", SqlDbType.NVarChar)
                    pDb.setParam("@DATE2", SqlDbType.NVarChar)
                    pDb.setParam("@DATE3", SqlDbType.NVarChar)
                    pDb.setParam("@DATE4", SqlDbType.NVarChar)
                    pDb.setParam("@DATE5", SqlDbType.NVarChar)
                    pDb.setParam("@DATE6", SqlDbType.NVarChar)
                    pDb.setParam("@DATE7", SqlDbType.NVarChar)
                    pDb.setParam("@DATE8", SqlDbType.NVarChar)
                    pDb.setParam("@DATE9", SqlDbType.NVarChar)
                    pDb.setParam("@DATE10", SqlDbType.NVarChar)
                    pDb.setParam("@DATE11", SqlDbType.NVarChar)
                    ' DATE12 closes the date block. Text in the unseparated eight-digit
                    ' year-month-day form is read the same way by CAST to datetime under any
                    ' language or date format setting. Forms with separators and a day and month
                    ' that could be swapped do not have that guarantee.
                    pDb.setParam("@DATE12", SqlDbType.NVarChar)
                    ' COMBO values are stored without a CAST, as the text they arrive in, so no
                    ' conversion error can come from these fields.
                    pDb.setParam("@COMBO1", SqlDbType.NVarChar)
                    ' COMBO values are compared with the sentinel like every other field. A COMBO
                    ' sent as the sentinel therefore becomes NULL on insert and keeps its stored
                    ' value on update. With no CAST, the stored text is exactly the bound text,
                    ' character for character, within the column's own type.
                    pDb.setParam("@COMBO2", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO3", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO4", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO5", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO6", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO7", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO8", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO9", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO10", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO11", SqlDbType.NVarChar)
                    ' COMBO12 ends the first set of four twelve-field blocks, 48 fields in all.
                    ' The second set adds 60 more, 18 TEXT, 18 NUMBER and 24 COMBO, for 108 field
                    ' parameters.
                    pDb.setParam("@COMBO12", SqlDbType.NVarChar)
                    ' TEXT13 opens the second text block, TEXT13-30, eighteen fields. It sits
                    ' after COMBO12 because both SQL texts place it there. The UPDATE names each
                    ' column in its SET list, so it does not depend on order, but the INSERT pairs
                    ' its VALUES list with its column list by position.
                    pDb.setParam("@TEXT13", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT14", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT15", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT16", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT17", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT18", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT19", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT20", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT21", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT22", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT23", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT24", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT25", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT26", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT27", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT28", SqlDbType.NVarChar)
                    pDb.setParam("@TEXT29", SqlDbType.NVarChar)
                    ' TEXT30 is the highest text field. Its eighteen fields plus the twelve of the
                    ' first block give the thirty TEXT parameters bound below, each from the
                    ' property of the same name on cliLORRIRIA_ASST2.
                    pDb.setParam("@TEXT30", SqlDbType.NVarChar)
                    ' In this block the int/float split is NUMBER13-21 int and NUMBER22-30 float,
                    ' nine and nine. NUMBER1-12 split six and six. Both the INSERT and the UPDATE
                    ' repeat these CASTs, and they must be kept in step when a field changes type.
                    pDb.setParam("@NUMBER13", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER14", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER15", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER16", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER17", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER18", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER19", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER20", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER21", SqlDbType.NVarChar)
                    ' NUMBER22 is the first float slot of the second block. The split point
                    ' differs between blocks, after NUMBER6 in the first and after NUMBER21 in the
                    ' second. A field's position within its block therefore does not tell its
                    ' type; only the CAST in the SQL does.
                    pDb.setParam("@NUMBER22", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER23", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER24", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER25", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER26", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER27", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER28", SqlDbType.NVarChar)
                    pDb.setParam("@NUMBER29", SqlDbType.NVarChar)
                    ' NUMBER30 is the highest number field. With the first block, this makes
                    ' thirty NUMBER parameters: fifteen cast to int (NUMBER1-6 and 13-21) and
                    ' fifteen cast to float (NUMBER7-12 and 22-30).
                    pDb.setParam("@NUMBER30", SqlDbType.NVarChar)
                    ' COMBO13 starts the largest block, COMBO13-36, twenty-four fields. That gives
                    ' thirty-six COMBO parameters in all, against thirty TEXT, thirty NUMBER and
                    ' twelve DATE. Those 108 field parameters are the only ones tested against the
                    ' sentinel; the keys and the two stamps are not.
                    pDb.setParam("@COMBO13", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO14", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO15", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO16", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO17", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO18", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO19", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO20", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO21", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO22", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO23", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO24", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO25", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO26", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO27", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO28", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO29", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO30", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO31", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO32", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO33", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO34", SqlDbType.NVarChar)
                    pDb.setParam("@COMBO35", SqlDbType.NVarChar)
                    ' COMBO36 is the last field parameter. Everything declared after it is either
                    ' a stamp or the sentinel itself, and none of these is tested against the
                    ' sentinel in the SQL.
                    pDb.setParam("@COMBO36", SqlDbType.NVarChar)
                    ' The user code is bound straight into both statements with no CASE around it.
                    ' Even a value equal to the sentinel text is therefore stored literally,
                    ' rather than becoming NULL or keeping the old value.
                    pDb.setParam("@LASTUPDUSER_CD", SqlDbType.NVarChar)
                    ' LASTUPD_DT is the only parameter typed SqlDbType.DateTime. Its value reaches
                    ' the column as a date and time with no CAST and no dependence on language or
                    ' date format settings. The datetime type rounds it to about a three-hundredth
                    ' of a second and stores no time-zone offset, so the local time from
                    ' DateTime.Now is stored as plain local time.
                    pDb.setParam("@LASTUPD_DT", SqlDbType.DateTime)
                    ' The sentinel is NVarChar like every field parameter, so the not-entered test
                    ' is a plain string comparison made before any CAST. The sentinel text
                    ' therefore never has to be a valid number or date. SQL Server's = ignores
                    ' trailing spaces and follows the database default collation. A value that
                    ' differs from the sentinel only by trailing spaces, or by letter case under a
                    ' case-insensitive collation, is also treated as not entered. A real value
                    ' equal to the sentinel can never be stored through this method.
                    pDb.setParam("@ASST2NotUpdVal", SqlDbType.NVarChar)

                    ' The three key values pick the row. On insert they are stored. On update they
                    ' appear only in the WHERE clause, so an update never changes a key. If no row
                    ' matches, the UPDATE affects zero rows and SQL raises no error; this method
                    ' does not look at the affected-row count.
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_ASST2.PATIENT_NO)
                    ' The PATIENT_NO binding on the line above is the first read of
                    ' cliLORRIRIA_ASST2. If that argument is Nothing, a NullReferenceException is
                    ' raised there, after setSQL and every setParam have already run. It leaves
                    ' through the Catch, and no statement is executed.
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_ASST2.HSP_HISTORY_NO)
                    ' CH_NO is the last key value bound. In the INSERT all three keys are plain
                    ' parameters with no CASE, so they are never compared with the sentinel. They
                    ' are stored exactly as bound, even if one happens to equal the sentinel text.
                    pDb.setVal("@CH_NO", cliLORRIRIA_ASST2.CH_NO)

                    ' Values go in exactly as they come from cliLORRIRIA_ASST2, with no trimming or
                    ' conversion here. Whether a field counts as not entered is decided only by
                    ' the SQL comparison with the sentinel.
                    pDb.setVal("@TEXT1", cliLORRIRIA_ASST2.TEXT1)
                    ' For example, take TEXT1 = "A", TEXT2 equal to the sentinel and NUMBER1 =
                    ' "7". An insert stores TEXT1 = A, TEXT2 = NULL and NUMBER1 = 7. An update of
                    ' a row whose TEXT2 held "old" writes A and 7 the same way but leaves TEXT2 as
                    ' "old". Only fields whose bound value matches the sentinel keep their stored
                    ' value.
                    pDb.setVal("@TEXT2", cliLORRIRIA_ASST2.TEXT2)
                    pDb.setVal("@TEXT3", cliLORRIRIA_ASST2.TEXT3)
                    pDb.setVal("@TEXT4", cliLORRIRIA_ASST2.TEXT4)
                    pDb.setVal("@TEXT5", cliLORRIRIA_ASST2.TEXT5)
                    pDb.setVal("@TEXT6", cliLORRIRIA_ASST2.TEXT6)
                    pDb.setVal("@TEXT7", cliLORRIRIA_ASST2.TEXT7)
                    pDb.setVal("@TEXT8", cliLORRIRIA_ASST2.TEXT8)
                    pDb.setVal("@TEXT9", cliLORRIRIA_ASST2.TEXT9)
                    pDb.setVal("@TEXT10", cliLORRIRIA_ASST2.TEXT10)
                    pDb.setVal("@TEXT11", cliLORRIRIA_ASST2.TEXT11)
                    ' The bindings run in the same block order as the declarations and the INSERT
                    ' columns: TEXT, NUMBER, DATE and COMBO, then the second TEXT, NUMBER and
                    ' COMBO blocks. Each setVal names a parameter already declared above, so the
                    ' two lists can be compared run against run.
                    pDb.setVal("@TEXT12", cliLORRIRIA_ASST2.TEXT12)
                    ' The SQL casts NUMBER1-6 and NUMBER13-21 to int, and NUMBER7-12 and
                    ' NUMBER22-30 to float. For example "42" stores 42 in either kind. "42.5"
                    ' stores 42.5 in a float slot but fails in an int slot, since SQL Server does
                    ' not convert decimal text straight to int. Float slots hold binary floating
                    ' point, so a decimal such as "0.1" may not read back digit for digit.
                    pDb.setVal("@NUMBER1", cliLORRIRIA_ASST2.NUMBER1)
                    ' NUMBER1-6 are int slots, and int holds -2147483648 through 2147483647. Text
                    ' "2147483647" is stored as is, while "2147483648" is out of range and fails
                    ' the whole statement. Text "-2147483648" is the lowest value these slots
                    ' accept.
                    pDb.setVal("@NUMBER2", cliLORRIRIA_ASST2.NUMBER2)
                    pDb.setVal("@NUMBER3", cliLORRIRIA_ASST2.NUMBER3)
                    pDb.setVal("@NUMBER4", cliLORRIRIA_ASST2.NUMBER4)
                    pDb.setVal("@NUMBER5", cliLORRIRIA_ASST2.NUMBER5)
                    pDb.setVal("@NUMBER6", cliLORRIRIA_ASST2.NUMBER6)
                    ' NUMBER7-12 land in float slots. Text such as "abc", or a number beyond
                    ' float's range, fails the CAST. The CAST runs on the server when execNonQuery
                    ' sends the statement, so the failure surfaces there as a database error, not
                    ' at this binding.
                    pDb.setVal("@NUMBER7", cliLORRIRIA_ASST2.NUMBER7)
                    pDb.setVal("@NUMBER8", cliLORRIRIA_ASST2.NUMBER8)
                    pDb.setVal("@NUMBER9", cliLORRIRIA_ASST2.NUMBER9)
                    pDb.setVal("@NUMBER10", cliLORRIRIA_ASST2.NUMBER10)
                    pDb.setVal("@NUMBER11", cliLORRIRIA_ASST2.NUMBER11)
                    ' The sentinel test compares raw text before any conversion. A number field
                    ' sent as "7" and one sent as "07" are different strings to that test, yet
                    ' both store 7 after the CAST. Only a text match with the sentinel, under the
                    ' comparison rules of the collation, counts as not entered.
                    pDb.setVal("@NUMBER12", cliLORRIRIA_ASST2.NUMBER12)
                    ' DATE values become datetime only through the CAST in the SQL, so the text
                    ' must be in a form SQL Server's CAST to datetime accepts. How it reads an
                    ' ambiguous day and month order depends on the session's language and date
                    ' format settings, not on this code.
                    pDb.setVal("@DATE1", cliLORRIRIA_ASST2.DATE1)
                    ' DATE text that CAST cannot read, or that falls outside the datetime type's
                    ' range, fails the statement. A valid date with no time part is stored at
                    ' midnight of that day.
                    pDb.setVal("@DATE2", cliLORRIRIA_ASST2.DATE2)
                    pDb.setVal("@DATE3", cliLORRIRIA_ASST2.DATE3)
                    pDb.setVal("@DATE4", cliLORRIRIA_ASST2.DATE4)
                    pDb.setVal("@DATE5", cliLORRIRIA_ASST2.DATE5)
                    pDb.setVal("@DATE6", cliLORRIRIA_ASST2.DATE6)
                    pDb.setVal("@DATE7", cliLORRIRIA_ASST2.DATE7)
                    pDb.setVal("@DATE8", cliLORRIRIA_ASST2.DATE8)
                    pDb.setVal("@DATE9", cliLORRIRIA_ASST2.DATE9)
                    pDb.setVal("@DATE10", cliLORRIRIA_ASST2.DATE10)
                    pDb.setVal("@DATE11", cliLORRIRIA_ASST2.DATE11)
                    ' DATE12 is the last date binding. Two texts naming the same moment in
                    ' different forms, such as one with a time of midnight and one with no time
                    ' part, store the same datetime value. Only the CAST result reaches the
                    ' column.
                    pDb.setVal("@DATE12", cliLORRIRIA_ASST2.DATE12)
                    ' COMBO1-12 are bound after the dates. As with TEXT, a COMBO value needs no
                    ' particular format because no CAST is applied. The only value with special
                    ' meaning is one equal to the sentinel.
                    pDb.setVal("@COMBO1", cliLORRIRIA_ASST2.COMBO1)
                    pDb.setVal("@COMBO2", cliLORRIRIA_ASST2.COMBO2)
                    pDb.setVal("@COMBO3", cliLORRIRIA_ASST2.COMBO3)
                    pDb.setVal("@COMBO4", cliLORRIRIA_ASST2.COMBO4)
                    pDb.setVal("@COMBO5", cliLORRIRIA_ASST2.COMBO5)
                    pDb.setVal("@COMBO6", cliLORRIRIA_ASST2.COMBO6)
                    pDb.setVal("@COMBO7", cliLORRIRIA_ASST2.COMBO7)
                    pDb.setVal("@COMBO8", cliLORRIRIA_ASST2.COMBO8)
                    pDb.setVal("@COMBO9", cliLORRIRIA_ASST2.COMBO9)
                    pDb.setVal("@COMBO10", cliLORRIRIA_ASST2.COMBO10)
                    pDb.setVal("@COMBO11", cliLORRIRIA_ASST2.COMBO11)
                    pDb.setVal("@COMBO12", cliLORRIRIA_ASST2.COMBO12)
                    ' From here the second set of blocks is bound: TEXT13-30, NUMBER13-30 and
                    ' COMBO13-36. There is no second DATE block.
                    pDb.setVal("@TEXT13", cliLORRIRIA_ASST2.TEXT13)
                    pDb.setVal("@TEXT14", cliLORRIRIA_ASST2.TEXT14)
                    pDb.setVal("@TEXT15", cliLORRIRIA_ASST2.TEXT15)
                    pDb.setVal("@TEXT16", cliLORRIRIA_ASST2.TEXT16)
                    pDb.setVal("@TEXT17", cliLORRIRIA_ASST2.TEXT17)
                    pDb.setVal("@TEXT18", cliLORRIRIA_ASST2.TEXT18)
                    pDb.setVal("@TEXT19", cliLORRIRIA_ASST2.TEXT19)
                    pDb.setVal("@TEXT20", cliLORRIRIA_ASST2.TEXT20)
                    pDb.setVal("@TEXT21", cliLORRIRIA_ASST2.TEXT21)
                    pDb.setVal("@TEXT22", cliLORRIRIA_ASST2.TEXT22)
                    pDb.setVal("@TEXT23", cliLORRIRIA_ASST2.TEXT23)
                    pDb.setVal("@TEXT24", cliLORRIRIA_ASST2.TEXT24)
                    pDb.setVal("@TEXT25", cliLORRIRIA_ASST2.TEXT25)
                    pDb.setVal("@TEXT26", cliLORRIRIA_ASST2.TEXT26)
                    pDb.setVal("@TEXT27", cliLORRIRIA_ASST2.TEXT27)
                    pDb.setVal("@TEXT28", cliLORRIRIA_ASST2.TEXT28)
                    pDb.setVal("@TEXT29", cliLORRIRIA_ASST2.TEXT29)
                    ' The UPDATE writes every one of its 110 assignments on each call, including
                    ' the ones that copy a column onto itself for a sentinel field. Every field
                    ' column of the matched row is therefore assigned, even when most fields were
                    ' sent as the sentinel.
                    pDb.setVal("@TEXT30", cliLORRIRIA_ASST2.TEXT30)
                    ' NUMBER13-21 are int slots, so the same limits apply as for NUMBER1-6.
                    ' Decimal text such as "3.0" fails here rather than storing 3, because SQL
                    ' Server will not convert that text straight to int.
                    pDb.setVal("@NUMBER13", cliLORRIRIA_ASST2.NUMBER13)
                    pDb.setVal("@NUMBER14", cliLORRIRIA_ASST2.NUMBER14)
                    pDb.setVal("@NUMBER15", cliLORRIRIA_ASST2.NUMBER15)
                    pDb.setVal("@NUMBER16", cliLORRIRIA_ASST2.NUMBER16)
                    pDb.setVal("@NUMBER17", cliLORRIRIA_ASST2.NUMBER17)
                    pDb.setVal("@NUMBER18", cliLORRIRIA_ASST2.NUMBER18)
                    pDb.setVal("@NUMBER19", cliLORRIRIA_ASST2.NUMBER19)
                    pDb.setVal("@NUMBER20", cliLORRIRIA_ASST2.NUMBER20)
                    pDb.setVal("@NUMBER21", cliLORRIRIA_ASST2.NUMBER21)
                    ' NUMBER22-30 are float slots, so "3.0" stores 3 here. A whole number in float
                    ' keeps its exact value only up to 2 to the 53rd power, about nine
                    ' quadrillion. Larger integer text may be stored rounded.
                    pDb.setVal("@NUMBER22", cliLORRIRIA_ASST2.NUMBER22)
                    pDb.setVal("@NUMBER23", cliLORRIRIA_ASST2.NUMBER23)
                    pDb.setVal("@NUMBER24", cliLORRIRIA_ASST2.NUMBER24)
                    pDb.setVal("@NUMBER25", cliLORRIRIA_ASST2.NUMBER25)
                    pDb.setVal("@NUMBER26", cliLORRIRIA_ASST2.NUMBER26)
                    pDb.setVal("@NUMBER27", cliLORRIRIA_ASST2.NUMBER27)
                    pDb.setVal("@NUMBER28", cliLORRIRIA_ASST2.NUMBER28)
                    pDb.setVal("@NUMBER29", cliLORRIRIA_ASST2.NUMBER29)
                    pDb.setVal("@NUMBER30", cliLORRIRIA_ASST2.NUMBER30)
                    ' COMBO13-36 are the last field bindings: twenty-four values, each tested
                    ' against the sentinel in both statements and stored without conversion.
                    pDb.setVal("@COMBO13", cliLORRIRIA_ASST2.COMBO13)
                    pDb.setVal("@COMBO14", cliLORRIRIA_ASST2.COMBO14)
                    pDb.setVal("@COMBO15", cliLORRIRIA_ASST2.COMBO15)
                    pDb.setVal("@COMBO16", cliLORRIRIA_ASST2.COMBO16)
                    pDb.setVal("@COMBO17", cliLORRIRIA_ASST2.COMBO17)
                    pDb.setVal("@COMBO18", cliLORRIRIA_ASST2.COMBO18)
                    pDb.setVal("@COMBO19", cliLORRIRIA_ASST2.COMBO19)
                    pDb.setVal("@COMBO20", cliLORRIRIA_ASST2.COMBO20)
                    pDb.setVal("@COMBO21", cliLORRIRIA_ASST2.COMBO21)
                    pDb.setVal("@COMBO22", cliLORRIRIA_ASST2.COMBO22)
                    pDb.setVal("@COMBO23", cliLORRIRIA_ASST2.COMBO23)
                    pDb.setVal("@COMBO24", cliLORRIRIA_ASST2.COMBO24)
                    pDb.setVal("@COMBO25", cliLORRIRIA_ASST2.COMBO25)
                    pDb.setVal("@COMBO26", cliLORRIRIA_ASST2.COMBO26)
                    pDb.setVal("@COMBO27", cliLORRIRIA_ASST2.COMBO27)
                    pDb.setVal("@COMBO28", cliLORRIRIA_ASST2.COMBO28)
                    pDb.setVal("@COMBO29", cliLORRIRIA_ASST2.COMBO29)
                    pDb.setVal("@COMBO30", cliLORRIRIA_ASST2.COMBO30)
                    pDb.setVal("@COMBO31", cliLORRIRIA_ASST2.COMBO31)
                    pDb.setVal("@COMBO32", cliLORRIRIA_ASST2.COMBO32)
                    pDb.setVal("@COMBO33", cliLORRIRIA_ASST2.COMBO33)
                    pDb.setVal("@COMBO34", cliLORRIRIA_ASST2.COMBO34)
                    pDb.setVal("@COMBO35", cliLORRIRIA_ASST2.COMBO35)
                    ' COMBO36 is the last value taken from cliLORRIRIA_ASST2. The user code and
                    ' timestamp come from outside the argument, and the sentinel comes from
                    ' ASST2_NONINPUT. The argument therefore supplies 111 of the 114 bound values:
                    ' 3 keys and 108 fields.
                    pDb.setVal("@COMBO36", cliLORRIRIA_ASST2.COMBO36)

                    ' The last-update user is read from cliRALMEVO010F010._userID at call time, not
                    ' from cliLORRIRIA_ASST2, so whatever that member holds when the method runs is
                    ' what gets stamped.
                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                    ' The timestamp comes from the clock of the machine running this code, not
                    ' from the database server, and is written on both insert and update. The
                    ' UPDATE sets LASTUPDUSER_CD and LASTUPD_DT with no sentinel test. A call
                    ' where every field is the sentinel still moves both stamps even though no
                    ' data changes.
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)
                    ' This must be bound on every call, because both statements compare every
                    ' field with @ASST2NotUpdVal. One named parameter referenced many times in a
                    ' statement is allowed by SQL Server, so it is bound once.
                    pDb.setVal("@ASST2NotUpdVal", ASST2_NONINPUT)

                ' Any sqlIdx other than eIns or eUpd lands here. For such a value this method sets
                ' no SQL text and declares or binds no parameter, and control still continues past
                ' End Select to the execNonQuery call.
                Case Else

            End Select

            ' Runs the statement built above for this one row. tran is passed through so the
            ' caller can have it run inside a transaction it already holds open. This method does
            ' no commit or rollback of its own.
            pDb.execNonQuery(tran)

        Catch ae As Exception
            ' Throw with no argument rethrows the same exception and keeps its stack trace. A
            ' failed CAST or any other database error reaches the caller unchanged, and nothing is
            ' logged or undone here.
            Throw
        End Try
    End Sub
#End Region


End Class

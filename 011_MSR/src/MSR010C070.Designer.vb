Partial Public Class MSR010C070
    Inherits MSR000C030

    Public Sub New()
        MyBase.New()

        Dim iSearchIP(9) As clsMSRSearchInp
        Dim iLinkControl1() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl2() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl3() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl4() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl5() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl6() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl7() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl8() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl9() As clsMSRSearchInp.clsLinkControls
        Dim iLinkControl10() As clsMSRSearchInp.clsLinkControls

        With iSearchIP
            Dim ix As Integer = 0

            Dim iJoinCD As String = "chk002MSR010C070"

            ReDim iLinkControl1(2)

            iLinkControl1(0) = New clsMSRSearchInp.clsLinkControls("cmb003MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl1(1) = New clsMSRSearchInp.clsLinkControls("txt004MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl1(2) = New clsMSRSearchInp.clsLinkControls("lik005MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl1)

            ix += 1

            Dim iJoinCD1 As String = "chk006MSR010C070"

            ReDim iLinkControl2(2)

            iLinkControl2(0) = New clsMSRSearchInp.clsLinkControls("cmb007MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl2(1) = New clsMSRSearchInp.clsLinkControls("txt008MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl2(2) = New clsMSRSearchInp.clsLinkControls("lik009MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD1, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl2)

            ix += 1

            Dim iJoinCD2 As String = "chk010MSR010C070"

            ReDim iLinkControl3(2)

            iLinkControl3(0) = New clsMSRSearchInp.clsLinkControls("cmb011MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl3(1) = New clsMSRSearchInp.clsLinkControls("txt012MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl3(2) = New clsMSRSearchInp.clsLinkControls("lik013MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD2, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl3)

            ix += 1

            Dim iJoinCD3 As String = "chk014MSR010C070"

            ReDim iLinkControl4(2)

            iLinkControl4(0) = New clsMSRSearchInp.clsLinkControls("cmb015MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl4(1) = New clsMSRSearchInp.clsLinkControls("txt016MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl4(2) = New clsMSRSearchInp.clsLinkControls("lik017MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD3, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl4)

            ix += 1

            Dim iJoinCD4 As String = "chk018MSR010C070"

            ReDim iLinkControl5(2)

            iLinkControl5(0) = New clsMSRSearchInp.clsLinkControls("cmb019MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl5(1) = New clsMSRSearchInp.clsLinkControls("txt020MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl5(2) = New clsMSRSearchInp.clsLinkControls("lik021MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD4, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl5)

            ix += 1

            Dim iJoinCD5 As String = "chk022MSR010C070"

            ReDim iLinkControl6(2)

            iLinkControl6(0) = New clsMSRSearchInp.clsLinkControls("cmb023MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl6(1) = New clsMSRSearchInp.clsLinkControls("txt024MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl6(2) = New clsMSRSearchInp.clsLinkControls("lik025MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD5, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl6)

            ix += 1

            Dim iJoinCD6 As String = "chk026MSR010C070"

            ReDim iLinkControl7(2)

            iLinkControl7(0) = New clsMSRSearchInp.clsLinkControls("cmb027MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl7(1) = New clsMSRSearchInp.clsLinkControls("txt028MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl7(2) = New clsMSRSearchInp.clsLinkControls("lik029MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD6, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl7)

            ix += 1

            Dim iJoinCD7 As String = "chk030MSR010C070"

            ReDim iLinkControl8(2)

            iLinkControl8(0) = New clsMSRSearchInp.clsLinkControls("cmb031MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl8(1) = New clsMSRSearchInp.clsLinkControls("txt032MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl8(2) = New clsMSRSearchInp.clsLinkControls("lik033MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD7, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl8)

            ix += 1

            Dim iJoinCD8 As String = "chk034MSR010C070"

            ReDim iLinkControl9(2)

            iLinkControl9(0) = New clsMSRSearchInp.clsLinkControls("cmb035MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl9(1) = New clsMSRSearchInp.clsLinkControls("txt036MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl9(2) = New clsMSRSearchInp.clsLinkControls("lik037MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD8, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl9)

            ix += 1

            Dim iJoinCD9 As String = "chk038MSR010C070"

            ReDim iLinkControl10(2)

            iLinkControl10(0) = New clsMSRSearchInp.clsLinkControls("cmb039MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl10(1) = New clsMSRSearchInp.clsLinkControls("txt040MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl10(2) = New clsMSRSearchInp.clsLinkControls("lik041MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD9, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Like", iLinkControl10)
        End With

        CONTROLS_001 = iSearchIP

        ReDim iSearchIP(9)

        With iSearchIP
            Dim ix As Integer = 0

            Dim iJoinCD As String = "chk043MSR010C070"

            ReDim iLinkControl1(2)

            iLinkControl1(0) = New clsMSRSearchInp.clsLinkControls("cmb044MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl1(1) = New clsMSRSearchInp.clsLinkControls("num045MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl1(2) = New clsMSRSearchInp.clsLinkControls("num047MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl1)

            ix += 1

            Dim iJoinCD1 As String = "chk048MSR010C070"

            ReDim iLinkControl2(2)

            iLinkControl2(0) = New clsMSRSearchInp.clsLinkControls("cmb049MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl2(1) = New clsMSRSearchInp.clsLinkControls("num050MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl2(2) = New clsMSRSearchInp.clsLinkControls("num052MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD1, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl2)

            ix += 1

            Dim iJoinCD2 As String = "chk053MSR010C070"

            ReDim iLinkControl3(2)

            iLinkControl3(0) = New clsMSRSearchInp.clsLinkControls("cmb054MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl3(1) = New clsMSRSearchInp.clsLinkControls("num055MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl3(2) = New clsMSRSearchInp.clsLinkControls("num057MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD2, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl3)

            ix += 1

            Dim iJoinCD3 As String = "chk058MSR010C070"

            ReDim iLinkControl4(2)

            iLinkControl4(0) = New clsMSRSearchInp.clsLinkControls("cmb059MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl4(1) = New clsMSRSearchInp.clsLinkControls("num060MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl4(2) = New clsMSRSearchInp.clsLinkControls("num062MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD3, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl4)

            ix += 1

            Dim iJoinCD4 As String = "chk063MSR010C070"

            ReDim iLinkControl5(2)

            iLinkControl5(0) = New clsMSRSearchInp.clsLinkControls("cmb064MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl5(1) = New clsMSRSearchInp.clsLinkControls("num065MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl5(2) = New clsMSRSearchInp.clsLinkControls("num067MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD4, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl5)

            ix += 1

            Dim iJoinCD5 As String = "chk068MSR010C070"

            ReDim iLinkControl6(2)

            iLinkControl6(0) = New clsMSRSearchInp.clsLinkControls("cmb069MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl6(1) = New clsMSRSearchInp.clsLinkControls("num070MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl6(2) = New clsMSRSearchInp.clsLinkControls("num072MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD5, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl6)

            ix += 1

            Dim iJoinCD6 As String = "chk073MSR010C070"

            ReDim iLinkControl7(2)

            iLinkControl7(0) = New clsMSRSearchInp.clsLinkControls("cmb074MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl7(1) = New clsMSRSearchInp.clsLinkControls("num075MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl7(2) = New clsMSRSearchInp.clsLinkControls("num077MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD6, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl7)

            ix += 1

            Dim iJoinCD7 As String = "chk078MSR010C070"

            ReDim iLinkControl8(2)

            iLinkControl8(0) = New clsMSRSearchInp.clsLinkControls("cmb079MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl8(1) = New clsMSRSearchInp.clsLinkControls("num080MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl8(2) = New clsMSRSearchInp.clsLinkControls("num082MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD7, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl8)

            ix += 1

            Dim iJoinCD8 As String = "chk083MSR010C070"

            ReDim iLinkControl9(2)

            iLinkControl9(0) = New clsMSRSearchInp.clsLinkControls("cmb084MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl9(1) = New clsMSRSearchInp.clsLinkControls("num085MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl9(2) = New clsMSRSearchInp.clsLinkControls("num087MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD8, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl9)

            ix += 1

            Dim iJoinCD9 As String = "chk088MSR010C070"

            ReDim iLinkControl10(2)

            iLinkControl10(0) = New clsMSRSearchInp.clsLinkControls("cmb089MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl10(1) = New clsMSRSearchInp.clsLinkControls("num090MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric)
            iLinkControl10(2) = New clsMSRSearchInp.clsLinkControls("num092MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD9, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl10)

        End With

        CONTROLS_002 = iSearchIP

        ReDim iSearchIP(9)

        With iSearchIP
            Dim ix As Integer = 0

            Dim iJoinCD As String = "chk094MSR010C070"

            ReDim iLinkControl1(2)

            iLinkControl1(0) = New clsMSRSearchInp.clsLinkControls("cmb095MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl1(1) = New clsMSRSearchInp.clsLinkControls("dte096MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl1(2) = New clsMSRSearchInp.clsLinkControls("dte098MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl1)

            ix += 1

            Dim iJoinCD1 As String = "chk099MSR010C070"

            ReDim iLinkControl2(2)

            iLinkControl2(0) = New clsMSRSearchInp.clsLinkControls("cmb100MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl2(1) = New clsMSRSearchInp.clsLinkControls("dte101MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl2(2) = New clsMSRSearchInp.clsLinkControls("dte103MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD1, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl2)

            ix += 1

            Dim iJoinCD2 As String = "chk104MSR010C070"

            ReDim iLinkControl3(2)

            iLinkControl3(0) = New clsMSRSearchInp.clsLinkControls("cmb105MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl3(1) = New clsMSRSearchInp.clsLinkControls("dte106MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl3(2) = New clsMSRSearchInp.clsLinkControls("dte108MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD2, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl3)

            ix += 1

            Dim iJoinCD3 As String = "chk109MSR010C070"

            ReDim iLinkControl4(2)

            iLinkControl4(0) = New clsMSRSearchInp.clsLinkControls("cmb110MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl4(1) = New clsMSRSearchInp.clsLinkControls("dte111MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl4(2) = New clsMSRSearchInp.clsLinkControls("dte113MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD3, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl4)

            ix += 1

            Dim iJoinCD4 As String = "chk114MSR010C070"

            ReDim iLinkControl5(2)

            iLinkControl5(0) = New clsMSRSearchInp.clsLinkControls("cmb115MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl5(1) = New clsMSRSearchInp.clsLinkControls("dte116MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl5(2) = New clsMSRSearchInp.clsLinkControls("dte118MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD4, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl5)

            ix += 1

            Dim iJoinCD5 As String = "chk119MSR010C070"

            ReDim iLinkControl6(2)

            iLinkControl6(0) = New clsMSRSearchInp.clsLinkControls("cmb120MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl6(1) = New clsMSRSearchInp.clsLinkControls("dte121MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl6(2) = New clsMSRSearchInp.clsLinkControls("dte123MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD5, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl6)

            ix += 1

            Dim iJoinCD6 As String = "chk124MSR010C070"

            ReDim iLinkControl7(2)

            iLinkControl7(0) = New clsMSRSearchInp.clsLinkControls("cmb125MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl7(1) = New clsMSRSearchInp.clsLinkControls("dte126MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl7(2) = New clsMSRSearchInp.clsLinkControls("dte128MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD6, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl7)

            ix += 1

            Dim iJoinCD7 As String = "chk129MSR010C070"

            ReDim iLinkControl8(2)

            iLinkControl8(0) = New clsMSRSearchInp.clsLinkControls("cmb130MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl8(1) = New clsMSRSearchInp.clsLinkControls("dte131MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl8(2) = New clsMSRSearchInp.clsLinkControls("dte133MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD7, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl8)

            ix += 1


            Dim iJoinCD8 As String = "chk134MSR010C070"

            ReDim iLinkControl9(2)

            iLinkControl9(0) = New clsMSRSearchInp.clsLinkControls("cmb135MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl9(1) = New clsMSRSearchInp.clsLinkControls("dte136MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl9(2) = New clsMSRSearchInp.clsLinkControls("dte138MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD8, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl9)

            ix += 1

            Dim iJoinCD9 As String = "chk139MSR010C070"

            ReDim iLinkControl10(2)

            iLinkControl10(0) = New clsMSRSearchInp.clsLinkControls("cmb140MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl10(1) = New clsMSRSearchInp.clsLinkControls("dte141MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl10(2) = New clsMSRSearchInp.clsLinkControls("dte143MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD9, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Range", iLinkControl10)

        End With

        CONTROLS_003 = iSearchIP

        ReDim iSearchIP(10)

        With iSearchIP
            Dim ix As Integer = 0

            Dim iJoinCD As String = "chk145MSR010C070"

            ReDim iLinkControl1(1)

            iLinkControl1(0) = New clsMSRSearchInp.clsLinkControls("cmb146MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl1(1) = New clsMSRSearchInp.clsLinkControls("cmb147MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl1)

            ix += 1

            Dim iJoinCD1 As String = "chk148MSR010C070"

            ReDim iLinkControl2(1)

            iLinkControl2(0) = New clsMSRSearchInp.clsLinkControls("cmb149MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl2(1) = New clsMSRSearchInp.clsLinkControls("cmb150MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD1, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl2)

            ix += 1

            Dim iJoinCD2 As String = "chk151MSR010C070"

            ReDim iLinkControl3(1)

            iLinkControl3(0) = New clsMSRSearchInp.clsLinkControls("cmb152MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl3(1) = New clsMSRSearchInp.clsLinkControls("cmb153MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD2, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl3)

            ix += 1

            Dim iJoinCD3 As String = "chk154MSR010C070"

            ReDim iLinkControl4(1)

            iLinkControl4(0) = New clsMSRSearchInp.clsLinkControls("cmb155MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl4(1) = New clsMSRSearchInp.clsLinkControls("cmb156MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD3, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl4)

            ix += 1

            Dim iJoinCD4 As String = "chk157MSR010C070"

            ReDim iLinkControl5(1)

            iLinkControl5(0) = New clsMSRSearchInp.clsLinkControls("cmb158MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl5(1) = New clsMSRSearchInp.clsLinkControls("cmb159MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD4, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl5)

            ix += 1

            Dim iJoinCD5 As String = "chk160MSR010C070"

            ReDim iLinkControl6(1)

            iLinkControl6(0) = New clsMSRSearchInp.clsLinkControls("cmb161MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl6(1) = New clsMSRSearchInp.clsLinkControls("cmb162MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD5, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl6)

            ix += 1

            Dim iJoinCD6 As String = "chk163MSR010C070"

            ReDim iLinkControl7(1)

            iLinkControl7(0) = New clsMSRSearchInp.clsLinkControls("cmb164MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl7(1) = New clsMSRSearchInp.clsLinkControls("cmb165MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD6, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl7)

            ix += 1

            Dim iJoinCD7 As String = "chk166MSR010C070"

            ReDim iLinkControl8(1)

            iLinkControl8(0) = New clsMSRSearchInp.clsLinkControls("cmb167MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl8(1) = New clsMSRSearchInp.clsLinkControls("cmb168MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD7, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl8)

            ix += 1

            Dim iJoinCD8 As String = "chk169MSR010C070"

            ReDim iLinkControl9(1)

            iLinkControl9(0) = New clsMSRSearchInp.clsLinkControls("cmb170MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl9(1) = New clsMSRSearchInp.clsLinkControls("cmb171MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD8, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl9)

            ix += 1

            Dim iJoinCD9 As String = "chk172MSR010C070"

            ReDim iLinkControl10(1)

            iLinkControl10(0) = New clsMSRSearchInp.clsLinkControls("cmb173MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            iLinkControl10(1) = New clsMSRSearchInp.clsLinkControls("cmb174MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD9, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.{0}", "Search_Normal", iLinkControl10)

            ix += 1

            Dim iJoinCD10 As String = "chk175MSR010C070"

            ReDim iLinkControl7(1)

            iLinkControl7(0) = New clsMSRSearchInp.clsLinkControls("dte176MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime)
            iLinkControl7(1) = New clsMSRSearchInp.clsLinkControls("dte178MSR010C070", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)

            iSearchIP(ix) = New clsMSRSearchInp(iJoinCD10, clsMSRCommon.Enum_Tbl_CD.LORRIRIA_ASST2, Nothing, "LORRIRIA_ASST2.LASTUPD_DT", "Search_Range", iLinkControl7)
        End With

        CONTROLS_004 = iSearchIP

        InitializeComponent()

    End Sub
End Class

Partial Public Class LORRIRIA_ASST2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_ASST2DataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_ASST2Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPATIENT_NO = New Global.System.Data.DataColumn("PATIENT_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATIENT_NO)
            Me.columnHSP_HISTORY_NO = New Global.System.Data.DataColumn("HSP_HISTORY_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_HISTORY_NO)
            Me.columnCH_NO = New Global.System.Data.DataColumn("CH_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCH_NO)
            Me.columnTEXT1 = New Global.System.Data.DataColumn("TEXT1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT1)
            Me.columnTEXT2 = New Global.System.Data.DataColumn("TEXT2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT2)
            Me.columnTEXT3 = New Global.System.Data.DataColumn("TEXT3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT3)
            Me.columnTEXT4 = New Global.System.Data.DataColumn("TEXT4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT4)
            Me.columnTEXT5 = New Global.System.Data.DataColumn("TEXT5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT5)
            Me.columnTEXT6 = New Global.System.Data.DataColumn("TEXT6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT6)
            Me.columnTEXT7 = New Global.System.Data.DataColumn("TEXT7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT7)
            Me.columnTEXT8 = New Global.System.Data.DataColumn("TEXT8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT8)
            Me.columnTEXT9 = New Global.System.Data.DataColumn("TEXT9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT9)
            Me.columnTEXT10 = New Global.System.Data.DataColumn("TEXT10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT10)
            Me.columnTEXT11 = New Global.System.Data.DataColumn("TEXT11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT11)
            Me.columnTEXT12 = New Global.System.Data.DataColumn("TEXT12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT12)
            Me.columnNUMBER1 = New Global.System.Data.DataColumn("NUMBER1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER1)
            Me.columnNUMBER2 = New Global.System.Data.DataColumn("NUMBER2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER2)
            Me.columnNUMBER3 = New Global.System.Data.DataColumn("NUMBER3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER3)
            Me.columnNUMBER4 = New Global.System.Data.DataColumn("NUMBER4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER4)
            Me.columnNUMBER5 = New Global.System.Data.DataColumn("NUMBER5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER5)
            Me.columnNUMBER6 = New Global.System.Data.DataColumn("NUMBER6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER6)
            Me.columnNUMBER7 = New Global.System.Data.DataColumn("NUMBER7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER7)
            Me.columnNUMBER8 = New Global.System.Data.DataColumn("NUMBER8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER8)
            Me.columnNUMBER9 = New Global.System.Data.DataColumn("NUMBER9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER9)
            Me.columnNUMBER10 = New Global.System.Data.DataColumn("NUMBER10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER10)
            Me.columnNUMBER11 = New Global.System.Data.DataColumn("NUMBER11", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER11)
            Me.columnNUMBER12 = New Global.System.Data.DataColumn("NUMBER12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER12)
            Me.columnDATE1 = New Global.System.Data.DataColumn("DATE1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE1)
            Me.columnDATE2 = New Global.System.Data.DataColumn("DATE2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE2)
            Me.columnDATE3 = New Global.System.Data.DataColumn("DATE3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE3)
            Me.columnDATE4 = New Global.System.Data.DataColumn("DATE4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE4)
            Me.columnDATE5 = New Global.System.Data.DataColumn("DATE5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE5)
            Me.columnDATE6 = New Global.System.Data.DataColumn("DATE6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE6)
            Me.columnDATE7 = New Global.System.Data.DataColumn("DATE7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE7)
            Me.columnDATE8 = New Global.System.Data.DataColumn("DATE8", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE8)
            Me.columnDATE9 = New Global.System.Data.DataColumn("DATE9", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE9)
            Me.columnDATE10 = New Global.System.Data.DataColumn("DATE10", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE10)
            Me.columnDATE11 = New Global.System.Data.DataColumn("DATE11", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE11)
            Me.columnDATE12 = New Global.System.Data.DataColumn("DATE12", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE12)
            Me.columnCOMBO1 = New Global.System.Data.DataColumn("COMBO1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO1)
            Me.columnCOMBO2 = New Global.System.Data.DataColumn("COMBO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO2)
            Me.columnCOMBO3 = New Global.System.Data.DataColumn("COMBO3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO3)
            Me.columnCOMBO4 = New Global.System.Data.DataColumn("COMBO4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO4)
            Me.columnCOMBO5 = New Global.System.Data.DataColumn("COMBO5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO5)
            Me.columnCOMBO6 = New Global.System.Data.DataColumn("COMBO6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO6)
            Me.columnCOMBO7 = New Global.System.Data.DataColumn("COMBO7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO7)
            Me.columnCOMBO8 = New Global.System.Data.DataColumn("COMBO8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO8)
            Me.columnCOMBO9 = New Global.System.Data.DataColumn("COMBO9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO9)
            Me.columnCOMBO10 = New Global.System.Data.DataColumn("COMBO10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO10)
            Me.columnCOMBO11 = New Global.System.Data.DataColumn("COMBO11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO11)
            Me.columnCOMBO12 = New Global.System.Data.DataColumn("COMBO12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO12)
            Me.columnTEXT13 = New Global.System.Data.DataColumn("TEXT13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT13)
            Me.columnTEXT14 = New Global.System.Data.DataColumn("TEXT14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT14)
            Me.columnTEXT15 = New Global.System.Data.DataColumn("TEXT15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT15)
            Me.columnTEXT16 = New Global.System.Data.DataColumn("TEXT16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT16)
            Me.columnTEXT17 = New Global.System.Data.DataColumn("TEXT17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT17)
            Me.columnTEXT18 = New Global.System.Data.DataColumn("TEXT18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT18)
            Me.columnTEXT19 = New Global.System.Data.DataColumn("TEXT19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT19)
            Me.columnTEXT20 = New Global.System.Data.DataColumn("TEXT20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT20)
            Me.columnTEXT21 = New Global.System.Data.DataColumn("TEXT21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT21)
            Me.columnTEXT22 = New Global.System.Data.DataColumn("TEXT22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT22)
            Me.columnTEXT23 = New Global.System.Data.DataColumn("TEXT23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT23)
            Me.columnTEXT24 = New Global.System.Data.DataColumn("TEXT24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT24)
            Me.columnTEXT25 = New Global.System.Data.DataColumn("TEXT25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT25)
            Me.columnTEXT26 = New Global.System.Data.DataColumn("TEXT26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT26)
            Me.columnTEXT27 = New Global.System.Data.DataColumn("TEXT27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT27)
            Me.columnTEXT28 = New Global.System.Data.DataColumn("TEXT28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT28)
            Me.columnTEXT29 = New Global.System.Data.DataColumn("TEXT29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT29)
            Me.columnTEXT30 = New Global.System.Data.DataColumn("TEXT30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT30)
            Me.columnNUMBER13 = New Global.System.Data.DataColumn("NUMBER13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER13)
            Me.columnNUMBER14 = New Global.System.Data.DataColumn("NUMBER14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER14)
            Me.columnNUMBER15 = New Global.System.Data.DataColumn("NUMBER15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER15)
            Me.columnNUMBER16 = New Global.System.Data.DataColumn("NUMBER16", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER16)
            Me.columnNUMBER17 = New Global.System.Data.DataColumn("NUMBER17", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER17)
            Me.columnNUMBER18 = New Global.System.Data.DataColumn("NUMBER18", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER18)
            Me.columnNUMBER19 = New Global.System.Data.DataColumn("NUMBER19", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER19)
            Me.columnNUMBER20 = New Global.System.Data.DataColumn("NUMBER20", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER20)
            Me.columnNUMBER21 = New Global.System.Data.DataColumn("NUMBER21", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER21)
            Me.columnNUMBER22 = New Global.System.Data.DataColumn("NUMBER22", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER22)
            Me.columnNUMBER23 = New Global.System.Data.DataColumn("NUMBER23", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER23)
            Me.columnNUMBER24 = New Global.System.Data.DataColumn("NUMBER24", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER24)
            Me.columnNUMBER25 = New Global.System.Data.DataColumn("NUMBER25", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER25)
            Me.columnNUMBER26 = New Global.System.Data.DataColumn("NUMBER26", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER26)
            Me.columnNUMBER27 = New Global.System.Data.DataColumn("NUMBER27", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER27)
            Me.columnNUMBER28 = New Global.System.Data.DataColumn("NUMBER28", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER28)
            Me.columnNUMBER29 = New Global.System.Data.DataColumn("NUMBER29", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER29)
            Me.columnNUMBER30 = New Global.System.Data.DataColumn("NUMBER30", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMBER30)
            Me.columnCOMBO13 = New Global.System.Data.DataColumn("COMBO13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO13)
            Me.columnCOMBO14 = New Global.System.Data.DataColumn("COMBO14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO14)
            Me.columnCOMBO15 = New Global.System.Data.DataColumn("COMBO15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO15)
            Me.columnCOMBO16 = New Global.System.Data.DataColumn("COMBO16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO16)
            Me.columnCOMBO17 = New Global.System.Data.DataColumn("COMBO17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO17)
            Me.columnCOMBO18 = New Global.System.Data.DataColumn("COMBO18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO18)
            Me.columnCOMBO19 = New Global.System.Data.DataColumn("COMBO19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO19)
            Me.columnCOMBO20 = New Global.System.Data.DataColumn("COMBO20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO20)
            Me.columnCOMBO21 = New Global.System.Data.DataColumn("COMBO21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO21)
            Me.columnCOMBO22 = New Global.System.Data.DataColumn("COMBO22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO22)
            Me.columnCOMBO23 = New Global.System.Data.DataColumn("COMBO23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO23)
            Me.columnCOMBO24 = New Global.System.Data.DataColumn("COMBO24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO24)
            Me.columnCOMBO25 = New Global.System.Data.DataColumn("COMBO25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO25)
            Me.columnCOMBO26 = New Global.System.Data.DataColumn("COMBO26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO26)
            Me.columnCOMBO27 = New Global.System.Data.DataColumn("COMBO27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO27)
            Me.columnCOMBO28 = New Global.System.Data.DataColumn("COMBO28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO28)
            Me.columnCOMBO29 = New Global.System.Data.DataColumn("COMBO29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO29)
            Me.columnCOMBO30 = New Global.System.Data.DataColumn("COMBO30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO30)
            Me.columnCOMBO31 = New Global.System.Data.DataColumn("COMBO31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO31)
            Me.columnCOMBO32 = New Global.System.Data.DataColumn("COMBO32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO32)
            Me.columnCOMBO33 = New Global.System.Data.DataColumn("COMBO33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO33)
            Me.columnCOMBO34 = New Global.System.Data.DataColumn("COMBO34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO34)
            Me.columnCOMBO35 = New Global.System.Data.DataColumn("COMBO35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO35)
            Me.columnCOMBO36 = New Global.System.Data.DataColumn("COMBO36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBO36)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPATIENT_NO, Me.columnHSP_HISTORY_NO, Me.columnCH_NO}, true))
            Me.columnPATIENT_NO.AllowDBNull = false
            Me.columnPATIENT_NO.MaxLength = 10
            Me.columnHSP_HISTORY_NO.AllowDBNull = false
            Me.columnCH_NO.AllowDBNull = false
            Me.columnTEXT1.MaxLength = 30
            Me.columnTEXT2.MaxLength = 30
            Me.columnTEXT3.MaxLength = 30
            Me.columnTEXT4.MaxLength = 30
            Me.columnTEXT5.MaxLength = 30
            Me.columnTEXT6.MaxLength = 30
            Me.columnTEXT7.MaxLength = 30
            Me.columnTEXT8.MaxLength = 30
            Me.columnTEXT9.MaxLength = 30
            Me.columnTEXT10.MaxLength = 30
            Me.columnTEXT11.MaxLength = 30
            Me.columnTEXT12.MaxLength = 30
            Me.columnCOMBO1.MaxLength = 5
            Me.columnCOMBO2.MaxLength = 5
            Me.columnCOMBO3.MaxLength = 5
            Me.columnCOMBO4.MaxLength = 5
            Me.columnCOMBO5.MaxLength = 5
            Me.columnCOMBO6.MaxLength = 5
            Me.columnCOMBO7.MaxLength = 5
            Me.columnCOMBO8.MaxLength = 5
            Me.columnCOMBO9.MaxLength = 5
            Me.columnCOMBO10.MaxLength = 5
            Me.columnCOMBO11.MaxLength = 5
            Me.columnCOMBO12.MaxLength = 5
            Me.columnTEXT13.MaxLength = 30
            Me.columnTEXT14.MaxLength = 30
            Me.columnTEXT15.MaxLength = 30
            Me.columnTEXT16.MaxLength = 30
            Me.columnTEXT17.MaxLength = 30
            Me.columnTEXT18.MaxLength = 30
            Me.columnTEXT19.MaxLength = 30
            Me.columnTEXT20.MaxLength = 30
            Me.columnTEXT21.MaxLength = 30
            Me.columnTEXT22.MaxLength = 30
            Me.columnTEXT23.MaxLength = 30
            Me.columnTEXT24.MaxLength = 30
            Me.columnTEXT25.MaxLength = 30
            Me.columnTEXT26.MaxLength = 30
            Me.columnTEXT27.MaxLength = 30
            Me.columnTEXT28.MaxLength = 30
            Me.columnTEXT29.MaxLength = 30
            Me.columnTEXT30.MaxLength = 30
            Me.columnCOMBO13.MaxLength = 5
            Me.columnCOMBO14.MaxLength = 5
            Me.columnCOMBO15.MaxLength = 5
            Me.columnCOMBO16.MaxLength = 5
            Me.columnCOMBO17.MaxLength = 5
            Me.columnCOMBO18.MaxLength = 5
            Me.columnCOMBO19.MaxLength = 5
            Me.columnCOMBO20.MaxLength = 5
            Me.columnCOMBO21.MaxLength = 5
            Me.columnCOMBO22.MaxLength = 5
            Me.columnCOMBO23.MaxLength = 5
            Me.columnCOMBO24.MaxLength = 5
            Me.columnCOMBO25.MaxLength = 5
            Me.columnCOMBO26.MaxLength = 5
            Me.columnCOMBO27.MaxLength = 5
            Me.columnCOMBO28.MaxLength = 5
            Me.columnCOMBO29.MaxLength = 5
            Me.columnCOMBO30.MaxLength = 5
            Me.columnCOMBO31.MaxLength = 5
            Me.columnCOMBO32.MaxLength = 5
            Me.columnCOMBO33.MaxLength = 5
            Me.columnCOMBO34.MaxLength = 5
            Me.columnCOMBO35.MaxLength = 5
            Me.columnCOMBO36.MaxLength = 5
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLORRIRIA_ASST2Row() As LORRIRIA_ASST2Row
            Return CType(Me.NewRow,LORRIRIA_ASST2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LORRIRIA_ASST2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LORRIRIA_ASST2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LORRIRIA_ASST2RowChangedEvent) Is Nothing) Then
                RaiseEvent LORRIRIA_ASST2RowChanged(Me, New LORRIRIA_ASST2RowChangeEvent(CType(e.Row,LORRIRIA_ASST2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LORRIRIA_ASST2RowChangingEvent) Is Nothing) Then
                RaiseEvent LORRIRIA_ASST2RowChanging(Me, New LORRIRIA_ASST2RowChangeEvent(CType(e.Row,LORRIRIA_ASST2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LORRIRIA_ASST2RowDeletedEvent) Is Nothing) Then
                RaiseEvent LORRIRIA_ASST2RowDeleted(Me, New LORRIRIA_ASST2RowChangeEvent(CType(e.Row,LORRIRIA_ASST2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LORRIRIA_ASST2RowDeletingEvent) Is Nothing) Then
                RaiseEvent LORRIRIA_ASST2RowDeleting(Me, New LORRIRIA_ASST2RowChangeEvent(CType(e.Row,LORRIRIA_ASST2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLORRIRIA_ASST2Row(ByVal row As LORRIRIA_ASST2Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class

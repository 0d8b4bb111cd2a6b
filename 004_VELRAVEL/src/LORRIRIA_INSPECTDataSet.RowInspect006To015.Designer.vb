Option Strict Off
Option Explicit On

Partial Public Class LORRIRIA_INSPECTDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_INSPECTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT006_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT006_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT006_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT006_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT006_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT006_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT006_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT006_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR006_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR006_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR006_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR006_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT007_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT007_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT007_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT007_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT007_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT007_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT007_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT007_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT007_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT007_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT007_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT007_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR007_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR007_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR007_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR007_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT008_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT008_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT008_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT008_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT008_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT008_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT008_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT008_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT008_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT008_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT008_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT008_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR008_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR008_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR008_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR008_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT009_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT009_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT009_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT009_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT009_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT009_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT009_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT009_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT009_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT009_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT009_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT009_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR009_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR009_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR009_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR009_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT010_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT010_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT010_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT010_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT010_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT010_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT010_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT010_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT010_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT010_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT010_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT010_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR010_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR010_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR010_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR010_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT011_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT011_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT011_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT011_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT011_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT011_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT011_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT011_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT011_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT011_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT011_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT011_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR011_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR011_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR011_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR011_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT012_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT012_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT012_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT012_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT012_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT012_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT012_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT012_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT012_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT012_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT012_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT012_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR012_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR012_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR012_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR012_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT013_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT013_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT013_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT013_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT013_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT013_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT013_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT013_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT013_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT013_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR013_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR013_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR013_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR013_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT014_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT014_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT014_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT014_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT014_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT014_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT014_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT014_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT014_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT014_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR014_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR014_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR014_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR014_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT015_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT015_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT015_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT015_1Column) = value
            End Set
        End Property
        
    End Class
    
End Class

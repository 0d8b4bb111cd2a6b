Option Strict Off
Option Explicit On

Partial Public Class LORRIRIA_ASST2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_ASST2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER16() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER16Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER17() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER17Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER18() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER18Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER18' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER19() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER19Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER19' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER20() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER20Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER20' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER21() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER22() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER22Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER23() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER23Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER24() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER24Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER25() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER25Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER26() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER26Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER26' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER27() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER27Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER27' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER28() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER28Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER28' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER29() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER29Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER29' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMBER30() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.NUMBER30Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'NUMBER30' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.NUMBER30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO13() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO14() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO15() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO16() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO17() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO18() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO18' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO19() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO19' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO20() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO20' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO21() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO22() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO23() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO24() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO25() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO26() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO26' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO27() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO27' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO28() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO28' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO29() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO29' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO30() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO30' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO31() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO32() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMBO33() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST2.COMBO33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST2' にある列 'COMBO33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST2.COMBO33Column) = value
            End Set
        End Property
        
    End Class
    
End Class

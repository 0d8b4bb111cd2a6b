Partial Public Class LORRIRIA_INSPECTDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_INSPECTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT015_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT015_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT015_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT015_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT015_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT015_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT015_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR015_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR015_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR015_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR015_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT016_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT016_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT016_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT016_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT016_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT016_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT016_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT016_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT016_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT016_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR016_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR016_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR016_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR016_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT017_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT017_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT017_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT017_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT017_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT017_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT017_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT017_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT017_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT017_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR017_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR017_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR017_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR017_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT018_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT018_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT018_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT018_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT018_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT018_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT018_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT018_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT018_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT018_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR018_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR018_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR018_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR018_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT019_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT019_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT019_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT019_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT019_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT019_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR019_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR019_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR019_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR019_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT020_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT020_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT020_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT020_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT020_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT020_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT020_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT020_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT020_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT020_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT020_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT020_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR020_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR020_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR020_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR020_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT021_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT021_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT021_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT021_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT021_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT021_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT021_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT021_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT021_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT021_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT021_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT021_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR021_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR021_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR021_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR021_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT022_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT022_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT022_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT022_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT022_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT022_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT022_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT022_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT022_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT022_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT022_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT022_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR022_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR022_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR022_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR022_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT023_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT023_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT023_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT023_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT023_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT023_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT023_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT023_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT023_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT023_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT023_3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT023_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCTOR023_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.DOCTOR023_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'DOCTOR023_CD' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.DOCTOR023_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSPECT024_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_INSPECT.INSPECT024_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_INSPECT' にある列 'INSPECT024_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_INSPECT.INSPECT024_1Column) = value
            End Set
        End Property
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class LORRIRIA_ASST1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_ASST1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM102() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM102Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM102' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM102Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM103() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM103Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM103' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM103Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM104() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM104Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM104' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM104Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM105() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM105Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM105' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM105Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM106() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM106Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM106' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM106Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM107() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM107Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM107' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM107Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM108() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM108Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM108' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM108Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM109() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM109Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM109' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM109Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM110() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM110Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM110' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM110Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM111() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM111Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM111' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM111Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM112() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM112Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM112' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM112Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM113() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM113Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM113' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM113Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM114() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM114Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM114' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM114Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM115() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM115Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM115' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM115Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM116() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM116Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM116' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM116Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM117() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM117Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM117' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM117Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM118() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM118Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM118' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM118Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM119() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM119Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM119' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM119Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM120() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM120Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM120' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM120Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM121() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM121Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM121' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM121Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM122() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM122Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM122' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM122Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM123() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM123Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM123' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM123Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM124() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM124Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM124' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM124Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM125() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM125Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM125' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM125Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM126() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM126Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM126' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM126Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM127() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM127Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM127' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM127Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM128() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM128Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM128' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM128Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM129() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM129Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM129' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM129Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM130() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM130Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM130' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM130Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM131() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM131Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM131' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM131Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM132() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM132Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM132' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM132Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPDUSER_CD() As String
            Get
                Return CType(Me(Me.tableLORRIRIA_ASST1.LASTUPDUSER_CDColumn),String)
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.LASTUPDUSER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LASTUPD_DT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.LASTUPD_DTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'LASTUPD_DT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.LASTUPD_DTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsASST_ITM001Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_ASST1.ASST_ITM001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetASST_ITM001Null()
            Me(Me.tableLORRIRIA_ASST1.ASST_ITM001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsASST_ITM002Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_ASST1.ASST_ITM002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetASST_ITM002Null()
            Me(Me.tableLORRIRIA_ASST1.ASST_ITM002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsASST_ITM003Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_ASST1.ASST_ITM003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetASST_ITM003Null()
            Me(Me.tableLORRIRIA_ASST1.ASST_ITM003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsASST_ITM004Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_ASST1.ASST_ITM004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetASST_ITM004Null()
            Me(Me.tableLORRIRIA_ASST1.ASST_ITM004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsASST_ITM005Null() As Boolean
            Return Me.IsNull(Me.tableLORRIRIA_ASST1.ASST_ITM005Column)
        End Function
        
    End Class
    
End Class

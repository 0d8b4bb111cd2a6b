Option Strict Off
Option Explicit On

Partial Public Class LORRIRIA_ASST1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_ASST1Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this accessor. With Just My Code
        ''' enabled, exceptions thrown here are reported at the calling line. GeneratedCode marks
        ''' the member as output of the typed DataSet generator, and code analysis tools commonly
        ''' leave such members out of their checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM030() As Integer
            Get
                ' There is no null test before the read, so an empty field is reported only by an
                ' exception. Callers that treat empty as an ordinary case should first call the
                ' row's IsNull with ASST_ITM030Column. Catching StrongTypingException instead
                ' costs one thrown exception for every empty field read.
                Try 
                    ' The indexer reads the row's default version. That is the proposed value
                    ' while an edit opened with BeginEdit is pending, and the current value
                    ' otherwise. A deleted row throws DeletedRowInaccessibleException instead. If
                    ' the column holds a wider type, an out-of-range value throws
                    ' OverflowException. Neither is an InvalidCastException, so both pass out of
                    ' this getter unchanged.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM030Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Reading an empty field ends up here. The Visual Basic conversion of
                    ' DBNull.Value to Integer throws InvalidCastException, and this line turns it
                    ' into a StrongTypingException that keeps the original as the inner exception.
                    ' Every InvalidCastException is rewritten this way, so a stored value of a
                    ' type the conversion rejects is also reported with this DBNull message.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The value is boxed and stored through the DataRow indexer. The indexer raises
                ' ColumnChanging and ColumnChanged, checks the column's constraints and read-only
                ' flag, and throws DeletedRowInaccessibleException on a deleted row. An Unchanged
                ' row becomes Modified once the change is committed. Because the property is typed
                ' Integer, this setter can never store DBNull. Clearing the field has to go
                ' through the row's indexer with DBNull.Value. Every value that gets here already
                ' lies in the Integer range, -2,147,483,648 through 2,147,483,647.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM030Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ASST_ITM031 through ASST_ITM065 repeat the ASST_ITM030 pattern, giving 36 properties in
        ''' all (65 - 30 + 1). In each one, three places must carry the same number: the column read
        ''' in the getter, the column written in the setter, and the column named in the error
        ''' message. A copy that changes only some of them reads or writes another field, or names
        ''' the wrong field when the value is empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM031() As Integer
            Get
                ' The Try encloses both the indexer read and the conversion, so the catch cannot
                ' tell which of the two raised the InvalidCastException. Only the inner
                ' exception's message and stack trace show where it came from.
                Try 
                    ' Only InvalidCastException is translated. Any other failure during the read
                    ' reaches the caller as it was raised, so code that catches only
                    ' StrongTypingException will not see it.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM031Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Example: on a row where ASST_ITM031 holds DBNull, reading row.ASST_ITM031
                    ' throws StrongTypingException naming ASST_ITM031, with an
                    ' InvalidCastException inside. After row.ASST_ITM031 = 5, the same read
                    ' returns 5.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM031' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Outside BeginEdit, each assignment commits at once and raises RowChanged by
                ' itself. Handlers can then see a row where only some of several related fields
                ' have been updated. Between BeginEdit and EndEdit, ColumnChanged still fires for
                ' each field, but RowChanging and RowChanged wait until EndEdit. CancelEdit
                ' discards the pending values.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM031Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property has no version parameter, so it always reads the default version. To
        ''' compare against the value from before the latest edits, read the row's indexer with this
        ''' column and DataRowVersion.Original. HasVersion with DataRowVersion.Proposed tells
        ''' whether a BeginEdit is still pending.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM032() As Integer
            Get
                Try 
                    ' CType from Object here goes through the Visual Basic runtime conversion, not
                    ' a plain unboxing. A boxed Integer passes straight through, but other stored
                    ' types are converted. A Double 2.5 gives 2 and 3.5 gives 4, because halves
                    ' round to the even neighbour. A String "12" gives 12, and a Boolean True
                    ' gives -1.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM032Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message is a fixed Japanese literal stating that column ASST_ITM032 of
                    ' table LORRIRIA_ASST1 holds DBNull. It is the same under every system
                    ' culture, so code or logs that match on the message text must match it
                    ' exactly.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM032' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The write is checked against the column's DataType. A column whose type cannot
                ' hold an Integer value makes this assignment throw an ArgumentException rather
                ' than store the value.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM032Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A row made by the table's NewRow starts with each column's DefaultValue. If that default
        ''' is DBNull, this getter throws on the new row until the field has been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM033() As Integer
            Get
                ' When a DataAdapter's Fill loads a database NULL into this field, the row holds
                ' DBNull.Value, and reading it takes the catch path below.
                Try 
                    ' The read does not change the row's state or raise any events, so it can be
                    ' repeated freely. Each call converts again and never caches a value.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM033Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The inner exception keeps the runtime's own message, which names the source
                    ' type, such as DBNull. That is what separates a truly empty field from some
                    ' other value the conversion refused.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM033' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A ColumnChanging handler may replace the event's ProposedValue, and the row then
                ' stores the replacement. For example, if a handler turns negative values into 0,
                ' row.ASST_ITM033 = -4 reads back as 0.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM033Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Code that would rather get Nothing than an exception for an empty field can read it with
        ''' Field(Of Integer?) from System.Data.DataSetExtensions, passing this same column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM034() As Integer
            Get
                Try 
                    ' After RejectChanges this read returns the row's original value again. After
                    ' AcceptChanges, the current value becomes the original one.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM034Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM034' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' An assignment on a row in the Added state leaves it Added. Only an Unchanged row
                ' moves to Modified.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM034Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataTable supports concurrent reads. Writes through setters like the one below need the
        ''' caller to synchronize them, because the indexer updates shared indexes and raises
        ''' events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM035() As Integer
            Get
                Try 
                    ' A fractional Decimal or Double is rounded, not truncated, so a stored 7.6
                    ' reads as 8. Code that needs truncation has to convert the raw indexer value
                    ' itself.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM035Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM035' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' After the assignment, DataViews over the table apply their RowFilter and Sort
                ' again. The row can move, or drop out of a view that is bound to a grid.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM035Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' On a row from NewRow that has not been added yet, both accessors work and no RowChanged
        ''' is raised. The row stays Detached until it is added to the table's Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM036() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM036Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' StrongTypingException derives from DataException, so a handler that catches
                    ' DataException also receives it. A handler that catches only
                    ' InvalidCastException does not.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM036' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' If this column takes part in a unique constraint and another row already holds
                ' 7, assigning 7 outside an edit throws ConstraintException at once. Inside
                ' BeginEdit, the check waits until EndEdit.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM036Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' While the DataSet's EnforceConstraints is False, assignments are not checked against
        ''' constraints. Setting it back to True checks every row and throws ConstraintException if
        ''' any row violates one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM037() As Integer
            Get
                Try 
                    ' A deleted row's value can still be read through the indexer with
                    ' DataRowVersion.Original. This getter cannot reach it, since it only reads
                    ' the default version.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM037Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM037' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Nothing here checks a range narrower than Integer. A value such as -1 is stored
                ' as readily as 1 unless a ColumnChanging handler or a table constraint rejects
                ' it.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM037Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The typed property and the row's untyped indexer, used with the same DataColumn, share
        ''' one storage. A write through either one is visible through the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM038() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM038Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Throw creates a new exception, so its stack trace starts at this getter. The
                    ' conversion's original trace survives only in the inner exception.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM038' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Assigning to the row from inside its own RowChanging handler raises
                ' InRowChangingEventException, and the value is not stored.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM038Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM039() As Integer
            Get
                Try 
                    ' The indexer checks that the column object belongs to this row's table and
                    ' throws ArgumentException if it does not.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM039Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM039' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' If a ColumnChanging handler throws, the value is not stored and the exception
                ' passes out of this setter, leaving the field unchanged.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM039Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM040() As Integer
            Get
                Try 
                    ' WriteXml leaves out fields that hold DBNull. A document read back with
                    ' ReadXml therefore leaves those fields empty, and this read throws for them.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM040Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM040' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Merging in a row whose field is DBNull stores DBNull here as well, and from then
                ' on the getter throws until a new value is assigned.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM040Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM041() As Integer
            Get
                Try 
                    ' With a String column, a stored "abc" fails the conversion with
                    ' InvalidCastException. It is reported by the catch below as if the field were
                    ' DBNull.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM041Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM041' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A bound control that clears a cell writes DBNull through the indexer, not
                ' through this setter. The getter then throws for that field.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM041Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM042() As Integer
            Get
                Try 
                    ' Select, Compute and DataView filters read the stored field directly and
                    ' never call this getter. They see DBNull as a null value instead of raising
                    ' StrongTypingException.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM042Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM042' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Once the change is committed, the row appears in the table's GetChanges, and a
                ' DataAdapter's Update sends it through its UpdateCommand.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM042Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM043() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM043Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM043' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM043Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM044() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM044Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM044' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Between BeginLoadData and EndLoadData, an assignment skips notifications, index
                ' maintenance and constraint checks. EndLoadData applies them again.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM044Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM045() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM045Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM045' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' For example, if the column is typed Byte, writing 300 cannot be stored and
                ' raises ArgumentException.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM045Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM046() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM046Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM046' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' With a String column, the number is stored as text, so 42 is stored as "42" and
                ' reads back as 42 through the getter's conversion.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM046Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM047() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM047Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM047' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The setter cannot violate AllowDBNull False. A new row added while this field
                ' still holds a DBNull default throws NoNullAllowedException when it is added.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM047Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM048() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM048Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM048' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' If the column is AutoIncrement, an assignment here replaces the number the table
                ' generated for this row.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM048Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM049() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM049Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM049' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM049Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM050() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM050Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM050' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing the original number back does not return a Modified row to Unchanged.
                ' Only AcceptChanges or RejectChanges does that.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM050Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM051() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM051Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM051' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM051Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM052() As Integer
            Get
                Try 
                    ' The row's ItemArray returns DBNull.Value for empty fields instead of
                    ' throwing, which suits code that scans many fields.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM052Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM052' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM052Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM053() As Integer
            Get
                Try 
                    ' Negative halves also round to the even neighbour, so -2.5 gives -2 and -3.5
                    ' gives -4.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM053Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM053' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM053Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM054() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM054Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM054' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM054Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM055() As Integer
            Get
                Try 
                    ' A row taken out with the table's Rows.Remove is Detached with no data.
                    ' Reading it throws RowNotInTableException, which passes out unchanged.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM055Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM055' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM055Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM056() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM056Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM056' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM056Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM057() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM057Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM057' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Under Option Strict Off, assigning an empty Integer? fails at the call site with
                ' InvalidOperationException. A Long beyond the Integer range fails there with
                ' OverflowException. In both cases the setter never runs.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM057Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM058() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM058Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM058' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A String assigned here is converted at the call site, so "12" stores 12. A
                ' string such as "x" throws InvalidCastException at the caller, not
                ' StrongTypingException.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM058Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM059() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM059Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM059' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM059Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM060() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM060Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM060' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM060Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM061() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM061Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM061' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM061Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM062() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM062Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM062' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM062Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM063() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM063Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM063' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM063Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM064() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM064Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM064' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM064Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASST_ITM065() As Integer
            Get
                Try 
                    ' Every fetch repeats the indexer lookup and the conversion. Loops that read
                    ' this field many times on one row can keep the result in a local variable.
                    Return CType(Me(Me.tableLORRIRIA_ASST1.ASST_ITM065Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'LORRIRIA_ASST1' にある列 'ASST_ITM065' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A committed assignment raises RowChanged with Action DataRowAction.Change and
                ' this row as e.Row. Handlers can tell from that which row changed, but not which
                ' field.
                Me(Me.tableLORRIRIA_ASST1.ASST_ITM065Column) = value
            End Set
        End Property
        
    End Class
    
End Class

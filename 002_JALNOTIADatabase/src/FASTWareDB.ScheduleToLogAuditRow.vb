' Strongly typed row classes for the Schedule, Shift, ShiftBreak, DatabaseInfo and LogAudit tables
' of the FASTWareDB dataset. Each property reads or writes one cell of its row through the owning
' typed table's column objects, casting the boxed cell value to the property's .NET type. Each row
' class reaches those columns through a field holding its typed table; the classes whose
' constructor is shown fill that field from Me.Table. Getters that wrap the cast in Try/Catch turn
' a DBNull cell into a StrongTypingException, so callers should test the matching Is...Null
' function before reading and call Set...Null to clear a cell.
Imports System.Data.SqlTypes

Imports System.ComponentModel

Partial Public Class FASTWareDB
    Inherits System.Data.DataSet

    Partial Public Class ScheduleRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' FinishWed maps the FinishWed column to a Boolean. The getter succeeds only while the
        ''' cell holds a value, so check IsFinishWedNull first whenever the cell may be empty.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FinishWed() As Boolean
            Get
                ' CType on DBNull.Value raises InvalidCastException. The Catch rethrows it as
                ' StrongTypingException, naming the column and table and keeping the original as
                ' the inner exception, so callers can catch one exception type for every wrapped
                ' column.
                Try
                    Return CType(Me(Me.tableSchedule.FinishWedColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FinishWed' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning through the DataRow indexer goes through the table's column validation
                ' and change events. On an Unchanged row it also moves RowState to Modified, so
                ' the new value is picked up by a later data adapter update.
                Me(Me.tableSchedule.FinishWedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FinishThu uses the same cast-and-wrap pattern against FinishThuColumn. Example: a row
        ''' loaded with DBNull gives IsFinishThuNull() = True and makes this getter throw. After
        ''' FinishThu = False is set, the getter returns False and IsFinishThuNull() returns False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FinishThu() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSchedule.FinishThuColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FinishThu' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing any Boolean here replaces a DBNull, so this setter is the way to undo
                ' SetFinishThuNull.
                Me(Me.tableSchedule.FinishThuColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FinishFri exposes the FinishFri column as a Boolean. A DBNull cell is not read as False;
        ''' it throws, so an empty cell and an explicit False stay distinguishable.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FinishFri() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSchedule.FinishFriColumn),Boolean)
                Catch e As InvalidCastException
                    ' The message always says DBNull, although any InvalidCastException from the
                    ' cast lands here.
                    Throw New StrongTypingException("The value for column 'FinishFri' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSchedule.FinishFriColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FinishSat is a Boolean view of the FinishSat column, with the same null rule: call
        ''' IsFinishSatNull before reading.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FinishSat() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSchedule.FinishSatColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FinishSat' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSchedule.FinishSatColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FinishSun is a Boolean view of the FinishSun column. Its DBNull state can only be tested
        ''' or set through IsFinishSunNull and SetFinishSunNull, because a Boolean property cannot
        ''' hold a null.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FinishSun() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSchedule.FinishSunColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FinishSun' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSchedule.FinishSunColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataRow.IsNull compares the current cell to DBNull and does not throw on an empty cell,
        ''' which makes it the guard to call before touching ScheduleName.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsScheduleNameNull() As Boolean
            Return Me.IsNull(Me.tableSchedule.ScheduleNameColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetScheduleNameNull()
            ' Convert.DBNull is the same object as DBNull.Value, so this marks the cell empty. If
            ' the column does not allow nulls, the DataRow setter rejects the write with
            ' NoNullAllowedException.
            Me(Me.tableSchedule.ScheduleNameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Workdays holds DBNull. An empty cell is reported here rather than through an
        ''' exception.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWorkdaysNull() As Boolean
            Return Me.IsNull(Me.tableSchedule.WorkdaysColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWorkdaysNull()
            ' Clears Workdays to DBNull. Like any cell write, this counts as a modification of the
            ' row.
            Me(Me.tableSchedule.WorkdaysColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for FinishMon: returns True for an empty cell, so a caller can choose a default
        ''' before reading the Boolean.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFinishMonNull() As Boolean
            Return Me.IsNull(Me.tableSchedule.FinishMonColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFinishMonNull()
            ' Writing DBNull is the only way to return FinishMon to an empty state, because the
            ' Boolean setter can store only True or False.
            Me(Me.tableSchedule.FinishMonColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reports whether FinishTue is DBNull, without casting the value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFinishTueNull() As Boolean
            Return Me.IsNull(Me.tableSchedule.FinishTueColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFinishTueNull()
            ' Stores DBNull in FinishTue. After this call IsFinishTueNull returns True until a
            ' Boolean is written again.
            Me(Me.tableSchedule.FinishTueColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFinishWedNull() As Boolean
            ' Guard for the FinishWed getter above. When it returns True, reading FinishWed throws
            ' StrongTypingException.
            Return Me.IsNull(Me.tableSchedule.FinishWedColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFinishWedNull()
            ' Empties FinishWed. A following read of FinishWed throws instead of returning False.
            Me(Me.tableSchedule.FinishWedColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFinishThuNull() As Boolean
            ' True when FinishThu is DBNull, checked on the current version of the row.
            Return Me.IsNull(Me.tableSchedule.FinishThuColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFinishThuNull()
            Me(Me.tableSchedule.FinishThuColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFinishFriNull() As Boolean
            ' True when FinishFri holds DBNull; any stored Boolean, True or False, gives False
            ' here.
            Return Me.IsNull(Me.tableSchedule.FinishFriColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFinishFriNull()
            Me(Me.tableSchedule.FinishFriColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFinishSatNull() As Boolean
            ' Tests FinishSat for DBNull before a caller reads the Boolean property.
            Return Me.IsNull(Me.tableSchedule.FinishSatColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFinishSatNull()
            ' Resets FinishSat to DBNull, distinct from writing False.
            Me(Me.tableSchedule.FinishSatColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFinishSunNull() As Boolean
            ' Null test for FinishSun; pairs with SetFinishSunNull below.
            Return Me.IsNull(Me.tableSchedule.FinishSunColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFinishSunNull()
            ' Puts DBNull into FinishSun. The same null-setting pattern is used for every nullable
            ' column in these classes.
            Me(Me.tableSchedule.FinishSunColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ShiftRow
        Inherits System.Data.DataRow
        ''' <summary>
        ''' Typed table that owns this row. It is cached so each accessor can reach its strongly
        ''' typed column objects without recasting Me.Table on every call.
        ''' </summary>
        Private tableShift As ShiftDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Cast once, here. If the row belonged to a table of another type, CType would throw
            ' InvalidCastException and the row would not be built.
            Me.tableShift = CType(Me.Table,ShiftDataTable)
        End Sub

        ''' <summary>
        ''' ShiftID has no Try/Catch and no Is/Set...Null pair. A DBNull here surfaces as a plain
        ''' InvalidCastException, so the getter relies on the cell always holding an Integer.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShiftID() As Integer
            Get
                Return CType(Me(Me.tableShift.ShiftIDColumn),Integer)
            End Get
            Set
                Me(Me.tableShift.ShiftIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ScheduleID is an Integer column that can be empty. Writing 0 stores an ordinary value,
        ''' so an absent ScheduleID must be expressed with SetScheduleIDNull and tested with
        ''' IsScheduleIDNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ScheduleID() As Integer
            Get
                Try
                    ' Unboxing the cell to Integer; only a DBNull or another non-convertible value
                    ' reaches the Catch.
                    Return CType(Me(Me.tableShift.ScheduleIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ScheduleID' in table 'Shift' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShift.ScheduleIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ShiftNum is an Integer that can be empty; it follows the same wrapped-cast rule as
        ''' ScheduleID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShiftNum() As Integer
            Get
                Try
                    Return CType(Me(Me.tableShift.ShiftNumColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ShiftNum' in table 'Shift' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShift.ShiftNumColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date is Visual Basic's name for System.DateTime, so casting the cell to DateTime yields
        ''' the property type directly.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShiftStart() As Date
            Get
                Try
                    Return CType(Me(Me.tableShift.ShiftStartColumn),DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ShiftStart' in table 'Shift' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShift.ShiftStartColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ShiftEnd is written independently of ShiftStart. Nothing in these accessors checks that
        ''' one lies after the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShiftEnd() As Date
            Get
                Try
                    Return CType(Me(Me.tableShift.ShiftEndColumn),DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ShiftEnd' in table 'Shift' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShift.ShiftEndColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsScheduleIDNull() As Boolean
            ' Null guard for ScheduleID; returns True for an empty cell and never throws for it.
            Return Me.IsNull(Me.tableShift.ScheduleIDColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetScheduleIDNull()
            ' Clears ScheduleID to DBNull instead of a sentinel number.
            Me(Me.tableShift.ScheduleIDColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShiftNumNull() As Boolean
            ' True when ShiftNum is DBNull.
            Return Me.IsNull(Me.tableShift.ShiftNumColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShiftNumNull()
            ' Empties ShiftNum; reading ShiftNum afterwards throws StrongTypingException.
            Me(Me.tableShift.ShiftNumColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShiftStartNull() As Boolean
            ' Tests ShiftStart for DBNull before the Date cast is attempted.
            Return Me.IsNull(Me.tableShift.ShiftStartColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShiftStartNull()
            ' Writes DBNull into ShiftStart, the only way to leave the time unset since Date has
            ' no null value.
            Me(Me.tableShift.ShiftStartColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShiftEndNull() As Boolean
            ' Null guard for ShiftEnd.
            Return Me.IsNull(Me.tableShift.ShiftEndColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShiftEndNull()
            ' Resets ShiftEnd to DBNull.
            Me(Me.tableShift.ShiftEndColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ShiftBreakRow
        Inherits System.Data.DataRow
        ''' <summary>
        ''' Owning ShiftBreakDataTable, kept so each accessor can use its column properties such as
        ''' BreakStartColumn.
        ''' </summary>
        Private tableShiftBreak As ShiftBreakDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Stores the typed table once. Every property below dereferences this field, so it
            ' must be set before any of them run.
            Me.tableShiftBreak = CType(Me.Table,ShiftBreakDataTable)
        End Sub

        ''' <summary>
        ''' BreakID is read with a bare cast. A DBNull cell gives InvalidCastException rather than
        ''' StrongTypingException, and no null helpers exist for it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BreakID() As Integer
            Get
                Return CType(Me(Me.tableShiftBreak.BreakIDColumn),Integer)
            End Get
            Set
                Me(Me.tableShiftBreak.BreakIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ShiftID on a break row holds an Integer that may be empty. Test IsShiftIDNull before
        ''' reading it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShiftID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableShiftBreak.ShiftIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ShiftID' in table 'ShiftBreak' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShiftBreak.ShiftIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BreakStart is the cell cast to DateTime; an empty cell throws through the wrapper below.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BreakStart() As Date
            Get
                Try
                    Return CType(Me(Me.tableShiftBreak.BreakStartColumn),DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BreakStart' in table 'ShiftBreak' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShiftBreak.BreakStartColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BreakEnd is a separate Date column. These accessors do not order it against BreakStart
        ''' or against the shift times.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BreakEnd() As Date
            Get
                Try
                    Return CType(Me(Me.tableShiftBreak.BreakEndColumn),DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BreakEnd' in table 'ShiftBreak' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShiftBreak.BreakEndColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BreakCharge is a Boolean flag that may also be DBNull. Such a row has three states:
        ''' True, False or empty, and only the Is/Set...Null pair reaches the third.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BreakCharge() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableShiftBreak.BreakChargeColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BreakCharge' in table 'ShiftBreak' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShiftBreak.BreakChargeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BreakFinish is a Boolean flag with the same three-state behavior as BreakCharge.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BreakFinish() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableShiftBreak.BreakFinishColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BreakFinish' in table 'ShiftBreak' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShiftBreak.BreakFinishColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShiftIDNull() As Boolean
            ' Returns True when the break row's ShiftID is DBNull.
            Return Me.IsNull(Me.tableShiftBreak.ShiftIDColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShiftIDNull()
            ' Stores DBNull in ShiftID; reading ShiftID afterwards raises StrongTypingException.
            Me(Me.tableShiftBreak.ShiftIDColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBreakStartNull() As Boolean
            ' Null test for BreakStart.
            Return Me.IsNull(Me.tableShiftBreak.BreakStartColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBreakStartNull()
            ' Empties BreakStart.
            Me(Me.tableShiftBreak.BreakStartColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBreakEndNull() As Boolean
            ' Null test for BreakEnd, to call before reading the Date.
            Return Me.IsNull(Me.tableShiftBreak.BreakEndColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBreakEndNull()
            ' Empties BreakEnd.
            Me(Me.tableShiftBreak.BreakEndColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBreakChargeNull() As Boolean
            ' True when BreakCharge is DBNull, as opposed to False.
            Return Me.IsNull(Me.tableShiftBreak.BreakChargeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBreakChargeNull()
            ' Sets BreakCharge to its empty third state.
            Me(Me.tableShiftBreak.BreakChargeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBreakFinishNull() As Boolean
            ' True when BreakFinish is DBNull.
            Return Me.IsNull(Me.tableShiftBreak.BreakFinishColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBreakFinishNull()
            ' Sets BreakFinish to DBNull.
            Me(Me.tableShiftBreak.BreakFinishColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class DatabaseInfoRow
        Inherits System.Data.DataRow
        ''' <summary>
        ''' Owning DatabaseInfoDataTable, cached for column lookups.
        ''' </summary>
        Private tableDatabaseInfo As DatabaseInfoDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' A failed cast here stops construction, so no DatabaseInfoRow exists with an unset
            ' table field.
            Me.tableDatabaseInfo = CType(Me.Table,DatabaseInfoDataTable)
        End Sub

        ''' <summary>
        ''' InfoID is unboxed without a wrapper; an empty cell surfaces as InvalidCastException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property InfoID() As Integer
            Get
                Return CType(Me(Me.tableDatabaseInfo.InfoIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDatabaseInfo.InfoIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Customer is a String column. An empty string "" is a stored value, so IsCustomerNull
        ''' returns False for it, while a DBNull cell makes this getter throw.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer() As String
            Get
                Try
                    Return CType(Me(Me.tableDatabaseInfo.CustomerColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Customer' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.CustomerColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Description reads as String with the same wrapped-cast rule. Check IsDescriptionNull
        ''' when the cell may be empty.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Description() As String
            Get
                Try
                    Return CType(Me(Me.tableDatabaseInfo.DescriptionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Description' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.DescriptionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DateCreated is a Date column. Setting it does not touch LastUpdate; each column changes
        ''' only when written.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DateCreated() As Date
            Get
                Try
                    Return CType(Me(Me.tableDatabaseInfo.DateCreatedColumn),DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DateCreated' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.DateCreatedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' LastUpdate holds a Date that a caller must write explicitly; nothing here refreshes it
        ''' when other columns change.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LastUpdate() As Date
            Get
                Try
                    Return CType(Me(Me.tableDatabaseInfo.LastUpdateColumn),DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LastUpdate' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.LastUpdateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Version is stored as a String, so any comparison between two versions is textual unless
        ''' a caller parses it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Version() As String
            Get
                Try
                    Return CType(Me(Me.tableDatabaseInfo.VersionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Version' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.VersionColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomerNull() As Boolean
            ' True when Customer is DBNull; "" is not treated as null.
            Return Me.IsNull(Me.tableDatabaseInfo.CustomerColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomerNull()
            ' Clears Customer to DBNull.
            Me(Me.tableDatabaseInfo.CustomerColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDescriptionNull() As Boolean
            ' Null test for Description.
            Return Me.IsNull(Me.tableDatabaseInfo.DescriptionColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDescriptionNull()
            ' Empties Description.
            Me(Me.tableDatabaseInfo.DescriptionColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDateCreatedNull() As Boolean
            ' Null test for DateCreated.
            Return Me.IsNull(Me.tableDatabaseInfo.DateCreatedColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDateCreatedNull()
            ' Empties DateCreated.
            Me(Me.tableDatabaseInfo.DateCreatedColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLastUpdateNull() As Boolean
            ' Null test for LastUpdate.
            Return Me.IsNull(Me.tableDatabaseInfo.LastUpdateColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLastUpdateNull()
            ' Empties LastUpdate.
            Me(Me.tableDatabaseInfo.LastUpdateColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVersionNull() As Boolean
            ' Null test for Version.
            Return Me.IsNull(Me.tableDatabaseInfo.VersionColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVersionNull()
            ' Empties Version.
            Me(Me.tableDatabaseInfo.VersionColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class LogAuditRow
        Inherits System.Data.DataRow

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning LogAuditDataTable so the accessors below can reach columns such as
            ' RecordsColumn.
            Me.tableLogAudit = CType(Me.Table,LogAuditDataTable)
        End Sub

        ''' <summary>
        ''' LogID is an Integer whose DBNull state is wrapped, unlike the bare-cast ID getters of
        ''' the other row classes. IsLogIDNull below is its guard.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LogID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableLogAudit.LogIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LogID' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.LogIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FileName is a String; a DBNull cell throws StrongTypingException rather than returning
        ''' Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FileName() As String
            Get
                Try
                    Return CType(Me(Me.tableLogAudit.FileNameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FileName' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.FileNameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DateMerged is a Date read with the wrapped cast; it is set independently of
        ''' DateUploaded.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DateMerged() As Date
            Get
                Try
                    Return CType(Me(Me.tableLogAudit.DateMergedColumn),DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DateMerged' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.DateMergedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ChargerID is stored as a String, not as a number, so values are kept and compared as
        ''' text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ChargerID() As String
            Get
                Try
                    Return CType(Me(Me.tableLogAudit.ChargerIDColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ChargerID' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.ChargerIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FirmwareVersion is a String column that can be empty.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FirmwareVersion() As String
            Get
                Try
                    Return CType(Me(Me.tableLogAudit.FirmwareVersionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FirmwareVersion' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.FirmwareVersionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DateUploaded is a Date column; an empty cell throws on read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DateUploaded() As Date
            Get
                Try
                    Return CType(Me(Me.tableLogAudit.DateUploadedColumn),DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DateUploaded' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.DateUploadedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Records is an Integer; a DBNull cell throws rather than reading as 0.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Records() As Integer
            Get
                Try
                    Return CType(Me(Me.tableLogAudit.RecordsColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Records' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.RecordsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' RecordsAdded is a separate Integer. Nothing here keeps it at or below Records; each
        ''' count is written on its own. Example: after Records = 120 and RecordsAdded = 45, both
        ''' values read back exactly as stored.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RecordsAdded() As Integer
            Get
                Try
                    Return CType(Me(Me.tableLogAudit.RecordsAddedColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RecordsAdded' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.RecordsAddedColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLogIDNull() As Boolean
            ' Only IsLogIDNull is available among the null helpers here. It returns True for a
            ' DBNull LogID, which lets a caller avoid the StrongTypingException from the LogID
            ' getter.
            Return Me.IsNull(Me.tableLogAudit.LogIDColumn)
        End Function

    End Class

End Class

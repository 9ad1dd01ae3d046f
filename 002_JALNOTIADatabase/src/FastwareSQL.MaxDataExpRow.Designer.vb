Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaxDataExpRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bvmin() As Double
            Get
                Return CType(Me(Me.tableMaxDataExp.bvminColumn),Double)
            End Get
            Set
                Me(Me.tableMaxDataExp.bvminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bvmind() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.bvmindColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmind' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.bvmindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bvmint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.bvmintColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmint' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.bvmintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bellow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.bellowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bellow' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.bellowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eellow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.eellowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eellow' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.eellowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property btb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.btbColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btb' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.btbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bte() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.bteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bte' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.bteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property btmax() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.btmaxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmax' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.btmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property btmaxd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.btmaxdColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmaxd' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.btmaxdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property btmaxt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.btmaxtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmaxt' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.btmaxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property btmin() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.btminColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmin' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.btminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property btmind() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.btmindColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmind' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.btmindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property btmint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.btmintColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmint' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.btmintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bsc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.bscColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bsc' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.bscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property esc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.escColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'esc' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.escColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mca() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.mcaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mca' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.mcaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ahr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.ahrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ahr' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.ahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timetk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.timetkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timetk' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.timetkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timecc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.timeccColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timecc' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.timeccColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timecv() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.timecvColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timecv' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.timecvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timefin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.timefinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timefin' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.timefinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timeeq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.timeeqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timeeq' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.timeeqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rct() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.rctColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rct' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.rctColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mixtime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.mixtimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mixtime' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.mixtimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property appday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.appdayColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'appday' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.appdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_maxcurrent() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_maxcurrentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_maxcurrent' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_maxcurrentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_maxcurrentd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_maxcurrentdColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_maxcurrentd' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_maxcurrentdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_min2secvolts() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_min2secvoltsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_min2secvolts' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_min2secvoltsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_min10secvolts() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_min10secvoltsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_min10secvolts' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_min10secvoltsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_diagnostic() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_diagnosticColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_diagnostic' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_diagnosticColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_finish() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_finishColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_finish' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_finishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_equalize() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_equalizeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_equalize' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_equalizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_ahrsfloat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_ahrsfloatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_ahrsfloat' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_ahrsfloatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_truckID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_truckIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_truckID' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_truckIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_totalFinishSecs() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_totalFinishSecsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_totalFinishSecs' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_totalFinishSecsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_continuousFinishSecs() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaxDataExp.pl_continuousFinishSecsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_continuousFinishSecs' in table 'MaxDataExp' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaxDataExp.pl_continuousFinishSecsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstransidNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.transidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettransidNull()
            Me(Me.tableMaxDataExp.transidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tableMaxDataExp.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscidNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.cidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcidNull()
            Me(Me.tableMaxDataExp.cidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbccnNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bccnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbccnNull()
            Me(Me.tableMaxDataExp.bccnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscdNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.cdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcdNull()
            Me(Me.tableMaxDataExp.cdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscstNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.cstColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcstNull()
            Me(Me.tableMaxDataExp.cstColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstctNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.tctColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettctNull()
            Me(Me.tableMaxDataExp.tctColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspcvNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pcvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpcvNull()
            Me(Me.tableMaxDataExp.pcvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsecvNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.ecvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetecvNull()
            Me(Me.tableMaxDataExp.ecvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmcvNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.mcvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmcvNull()
            Me(Me.tableMaxDataExp.mcvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmaxNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bvmaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmaxNull()
            Me(Me.tableMaxDataExp.bvmaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmaxdNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bvmaxdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmaxdNull()
            Me(Me.tableMaxDataExp.bvmaxdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmaxtNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bvmaxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmaxtNull()
            Me(Me.tableMaxDataExp.bvmaxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmindNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bvmindColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmindNull()
            Me(Me.tableMaxDataExp.bvmindColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmintNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bvmintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmintNull()
            Me(Me.tableMaxDataExp.bvmintColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbellowNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bellowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbellowNull()
            Me(Me.tableMaxDataExp.bellowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseellowNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.eellowColumn)
        End Function
        
    End Class
    
End Class

Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet

    Partial Public Class ChargerRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property longname() As String
            Get
                Try
                    Return CType(Me(Me.tableCharger.longnameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'longname' in table 'Charger' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCharger.longnameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscfvNull() As Boolean
            Return Me.IsNull(Me.tableCharger.cfvColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcfvNull()
            Me(Me.tableCharger.cfvColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscmnNull() As Boolean
            Return Me.IsNull(Me.tableCharger.cmnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcmnNull()
            Me(Me.tableCharger.cmnColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IslookupgrpNull() As Boolean
            Return Me.IsNull(Me.tableCharger.lookupgrpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetlookupgrpNull()
            Me(Me.tableCharger.lookupgrpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsreportlvlNull() As Boolean
            Return Me.IsNull(Me.tableCharger.reportlvlColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetreportlvlNull()
            Me(Me.tableCharger.reportlvlColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IstagnameNull() As Boolean
            Return Me.IsNull(Me.tableCharger.tagnameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SettagnameNull()
            Me(Me.tableCharger.tagnameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IslongnameNull() As Boolean
            Return Me.IsNull(Me.tableCharger.longnameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetlongnameNull()
            Me(Me.tableCharger.longnameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class MaxDataRow
        Inherits Global.System.Data.DataRow

        Private tableMaxData As MaxDataDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMaxData = CType(Me.Table, MaxDataDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property idx() As String
            Get
                Return CType(Me(Me.tableMaxData.idxColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableMaxData.idxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property rectype() As String
            Get
                Try
                    Return CType(Me(Me.tableMaxData.rectypeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rectype' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMaxData.rectypeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cdata() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableMaxData.cdataColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cdata' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableMaxData.cdataColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bdata() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bdataColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdata' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableMaxData.bdataColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property transid() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.transidColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'transid' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.transidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bin() As String
            Get
                Try
                    Return CType(Me(Me.tableMaxData.binColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMaxData.binColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cid() As String
            Get
                Try
                    Return CType(Me(Me.tableMaxData.cidColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cid' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMaxData.cidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bccn() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bccnColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bccn' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.bccnColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cd() As Date
            Get
                Try
                    Return CType(Me(Me.tableMaxData.cdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableMaxData.cdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cst() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.cstColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cst' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.cstColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tct() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.tctColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tct' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.tctColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property pcv() As Single
            Get
                Try
                    Return CType(Me(Me.tableMaxData.pcvColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pcv' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableMaxData.pcvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ecv() As Single
            Get
                Try
                    Return CType(Me(Me.tableMaxData.ecvColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ecv' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableMaxData.ecvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property mcv() As Single
            Get
                Try
                    Return CType(Me(Me.tableMaxData.mcvColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mcv' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableMaxData.mcvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmax() As Single
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bvmaxColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmax' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableMaxData.bvmaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmaxd() As Date
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bvmaxdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmaxd' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableMaxData.bvmaxdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmaxt() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bvmaxtColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmaxt' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.bvmaxtColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmin() As Single
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bvminColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmin' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableMaxData.bvminColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmind() As Date
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bvmindColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmind' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableMaxData.bvmindColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmint() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bvmintColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmint' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.bvmintColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property belhigh() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableMaxData.belhighColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'belhigh' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableMaxData.belhighColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bellow() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bellowColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bellow' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableMaxData.bellowColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property eelhigh() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableMaxData.eelhighColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eelhigh' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableMaxData.eelhighColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property eellow() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableMaxData.eellowColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eellow' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableMaxData.eellowColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property btb() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.btbColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btb' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.btbColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bte() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bteColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bte' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.bteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property btmax() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.btmaxColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmax' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.btmaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property btmaxd() As Date
            Get
                Try
                    Return CType(Me(Me.tableMaxData.btmaxdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmaxd' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableMaxData.btmaxdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property btmaxt() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.btmaxtColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmaxt' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.btmaxtColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property btmin() As Single
            Get
                Try
                    Return CType(Me(Me.tableMaxData.btminColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmin' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableMaxData.btminColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property btmind() As Date
            Get
                Try
                    Return CType(Me(Me.tableMaxData.btmindColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmind' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableMaxData.btmindColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property btmint() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.btmintColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'btmint' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.btmintColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bsc() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.bscColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bsc' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.bscColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property esc() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.escColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'esc' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.escColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property mca() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.mcaColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mca' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.mcaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ahr() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.ahrColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ahr' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.ahrColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property timetk() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.timetkColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timetk' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.timetkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property timecc() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.timeccColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timecc' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.timeccColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property timecv() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.timecvColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timecv' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.timecvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property timefin() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.timefinColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timefin' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.timefinColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property timeeq() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.timeeqColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timeeq' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.timeeqColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property rct() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxData.rctColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rct' in table 'MaxData' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMaxData.rctColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsrectypeNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.rectypeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetrectypeNull()
            Me(Me.tableMaxData.rectypeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscdataNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.cdataColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcdataNull()
            Me(Me.tableMaxData.cdataColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class

Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaxDataExpDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btmindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtmind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btmintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtmint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbsc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property escColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timetkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimetk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timeccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimecc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timecvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimecv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timefinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimefin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timeeqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimeeq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mixtimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmixtime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property appdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnappday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_maxcurrentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_maxcurrent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_maxcurrentdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_maxcurrentd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_min2secvoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_min2secvolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_min10secvoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_min10secvolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_diagnosticColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_diagnostic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_finishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_finish
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_equalizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_equalize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_ahrsfloatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_ahrsfloat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_truckIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_truckID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_totalFinishSecsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_totalFinishSecs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pl_continuousFinishSecsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl_continuousFinishSecs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MaxDataExpRow
            Get
                Return CType(Me.Rows(index),MaxDataExpRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMaxDataExpRow(ByVal row As MaxDataExpRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMaxDataExpRow( _
                    ByVal idx As String,  _
                    ByVal rectype As String,  _
                    ByVal cdata As Boolean,  _
                    ByVal bdata As Boolean,  _
                    ByVal transid As Integer,  _
                    ByVal bin As String,  _
                    ByVal cid As String,  _
                    ByVal bccn As Integer,  _
                    ByVal cd As Date,  _
                    ByVal cst As Integer,  _
                    ByVal tct As Integer,  _
                    ByVal pcv As Double,  _
                    ByVal ecv As Double,  _
                    ByVal mcv As Double,  _
                    ByVal bvmax As Double,  _
                    ByVal bvmaxd As Date,  _
                    ByVal bvmaxt As Integer,  _
                    ByVal bvmin As Double,  _
                    ByVal bvmind As Date,  _
                    ByVal bvmint As Integer,  _
                    ByVal bellow As Boolean,  _
                    ByVal eellow As Boolean,  _
                    ByVal btb As Integer,  _
                    ByVal bte As Integer,  _
                    ByVal btmax As Integer,  _
                    ByVal btmaxd As Date,  _
                    ByVal btmaxt As Integer,  _
                    ByVal btmin As Double,  _
                    ByVal btmind As Date,  _
                    ByVal btmint As Integer,  _
                    ByVal bsc As Integer,  _
                    ByVal esc As Integer,  _
                    ByVal mca As Integer,  _
                    ByVal ahr As Integer,  _
                    ByVal timetk As Integer,  _
                    ByVal timecc As Integer,  _
                    ByVal timecv As Integer,  _
                    ByVal timefin As Integer,  _
                    ByVal timeeq As Integer,  _
                    ByVal rct As Integer,  _
                    ByVal mixtime As Integer,  _
                    ByVal appday As Date,  _
                    ByVal pl_maxcurrent As Double,  _
                    ByVal pl_maxcurrentd As Date,  _
                    ByVal pl_min2secvolts As Double,  _
                    ByVal pl_min10secvolts As Double,  _
                    ByVal pl_diagnostic As Integer,  _
                    ByVal pl_finish As Boolean,  _
                    ByVal pl_equalize As Boolean,  _
                    ByVal pl_ahrsfloat As Double,  _
                    ByVal pl_truckID As String,  _
                    ByVal pl_totalFinishSecs As Integer,  _
                    ByVal pl_continuousFinishSecs As Integer) As MaxDataExpRow
            Dim rowMaxDataExpRow As MaxDataExpRow = CType(Me.NewRow,MaxDataExpRow)
            Dim columnValuesArray() As Object = New Object() {idx, rectype, cdata, bdata, transid, bin, cid, bccn, cd, cst, tct, pcv, ecv, mcv, bvmax, bvmaxd, bvmaxt, bvmin, bvmind, bvmint, bellow, eellow, btb, bte, btmax, btmaxd, btmaxt, btmin, btmind, btmint, bsc, esc, mca, ahr, timetk, timecc, timecv, timefin, timeeq, rct, mixtime, appday, pl_maxcurrent, pl_maxcurrentd, pl_min2secvolts, pl_min10secvolts, pl_diagnostic, pl_finish, pl_equalize, pl_ahrsfloat, pl_truckID, pl_totalFinishSecs, pl_continuousFinishSecs}
            rowMaxDataExpRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMaxDataExpRow)
            Return rowMaxDataExpRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByidx(ByVal idx As String) As MaxDataExpRow
            Return CType(Me.Rows.Find(New Object() {idx}),MaxDataExpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MaxDataExpDataTable = CType(MyBase.Clone,MaxDataExpDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MaxDataExpDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnidx = MyBase.Columns("idx")
            Me.columnrectype = MyBase.Columns("rectype")
            Me.columncdata = MyBase.Columns("cdata")
            Me.columnbdata = MyBase.Columns("bdata")
            Me.columntransid = MyBase.Columns("transid")
            Me.columnbin = MyBase.Columns("bin")
            Me.columncid = MyBase.Columns("cid")
            Me.columnbccn = MyBase.Columns("bccn")
            Me.columncd = MyBase.Columns("cd")
            Me.columncst = MyBase.Columns("cst")
            Me.columntct = MyBase.Columns("tct")
            Me.columnpcv = MyBase.Columns("pcv")
            Me.columnecv = MyBase.Columns("ecv")
            Me.columnmcv = MyBase.Columns("mcv")
            Me.columnbvmax = MyBase.Columns("bvmax")
            Me.columnbvmaxd = MyBase.Columns("bvmaxd")
            Me.columnbvmaxt = MyBase.Columns("bvmaxt")
            Me.columnbvmin = MyBase.Columns("bvmin")
            Me.columnbvmind = MyBase.Columns("bvmind")
            Me.columnbvmint = MyBase.Columns("bvmint")
            Me.columnbellow = MyBase.Columns("bellow")
            Me.columneellow = MyBase.Columns("eellow")
            Me.columnbtb = MyBase.Columns("btb")
            Me.columnbte = MyBase.Columns("bte")
            Me.columnbtmax = MyBase.Columns("btmax")
            Me.columnbtmaxd = MyBase.Columns("btmaxd")
            Me.columnbtmaxt = MyBase.Columns("btmaxt")
            Me.columnbtmin = MyBase.Columns("btmin")
            Me.columnbtmind = MyBase.Columns("btmind")
            Me.columnbtmint = MyBase.Columns("btmint")
            Me.columnbsc = MyBase.Columns("bsc")
            Me.columnesc = MyBase.Columns("esc")
            Me.columnmca = MyBase.Columns("mca")
            Me.columnahr = MyBase.Columns("ahr")
            Me.columntimetk = MyBase.Columns("timetk")
            Me.columntimecc = MyBase.Columns("timecc")
            Me.columntimecv = MyBase.Columns("timecv")
            Me.columntimefin = MyBase.Columns("timefin")
            Me.columntimeeq = MyBase.Columns("timeeq")
            Me.columnrct = MyBase.Columns("rct")
            Me.columnmixtime = MyBase.Columns("mixtime")
            Me.columnappday = MyBase.Columns("appday")
            Me.columnpl_maxcurrent = MyBase.Columns("pl_maxcurrent")
            Me.columnpl_maxcurrentd = MyBase.Columns("pl_maxcurrentd")
            Me.columnpl_min2secvolts = MyBase.Columns("pl_min2secvolts")
            Me.columnpl_min10secvolts = MyBase.Columns("pl_min10secvolts")
            Me.columnpl_diagnostic = MyBase.Columns("pl_diagnostic")
            Me.columnpl_finish = MyBase.Columns("pl_finish")
            Me.columnpl_equalize = MyBase.Columns("pl_equalize")
            Me.columnpl_ahrsfloat = MyBase.Columns("pl_ahrsfloat")
            Me.columnpl_truckID = MyBase.Columns("pl_truckID")
            Me.columnpl_totalFinishSecs = MyBase.Columns("pl_totalFinishSecs")
            Me.columnpl_continuousFinishSecs = MyBase.Columns("pl_continuousFinishSecs")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnidx = New Global.System.Data.DataColumn("idx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidx)
            Me.columnrectype = New Global.System.Data.DataColumn("rectype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrectype)
            Me.columncdata = New Global.System.Data.DataColumn("cdata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncdata)
            Me.columnbdata = New Global.System.Data.DataColumn("bdata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdata)
            Me.columntransid = New Global.System.Data.DataColumn("transid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntransid)
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columncid = New Global.System.Data.DataColumn("cid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncid)
            Me.columnbccn = New Global.System.Data.DataColumn("bccn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbccn)
            Me.columncd = New Global.System.Data.DataColumn("cd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncd)
            Me.columncst = New Global.System.Data.DataColumn("cst", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncst)
            Me.columntct = New Global.System.Data.DataColumn("tct", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntct)
            Me.columnpcv = New Global.System.Data.DataColumn("pcv", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpcv)
            Me.columnecv = New Global.System.Data.DataColumn("ecv", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnecv)
            Me.columnmcv = New Global.System.Data.DataColumn("mcv", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmcv)
            Me.columnbvmax = New Global.System.Data.DataColumn("bvmax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmax)
            Me.columnbvmaxd = New Global.System.Data.DataColumn("bvmaxd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmaxd)
            Me.columnbvmaxt = New Global.System.Data.DataColumn("bvmaxt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmaxt)
            Me.columnbvmin = New Global.System.Data.DataColumn("bvmin", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmin)
            Me.columnbvmind = New Global.System.Data.DataColumn("bvmind", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmind)
            Me.columnbvmint = New Global.System.Data.DataColumn("bvmint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmint)
            Me.columnbellow = New Global.System.Data.DataColumn("bellow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbellow)
            Me.columneellow = New Global.System.Data.DataColumn("eellow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneellow)
            Me.columnbtb = New Global.System.Data.DataColumn("btb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtb)
            Me.columnbte = New Global.System.Data.DataColumn("bte", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbte)
            Me.columnbtmax = New Global.System.Data.DataColumn("btmax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmax)
            Me.columnbtmaxd = New Global.System.Data.DataColumn("btmaxd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmaxd)
            Me.columnbtmaxt = New Global.System.Data.DataColumn("btmaxt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmaxt)
            Me.columnbtmin = New Global.System.Data.DataColumn("btmin", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmin)
            Me.columnbtmind = New Global.System.Data.DataColumn("btmind", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmind)
            Me.columnbtmint = New Global.System.Data.DataColumn("btmint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmint)
            Me.columnbsc = New Global.System.Data.DataColumn("bsc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbsc)
            Me.columnesc = New Global.System.Data.DataColumn("esc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnesc)
            Me.columnmca = New Global.System.Data.DataColumn("mca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmca)
            Me.columnahr = New Global.System.Data.DataColumn("ahr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnahr)
            Me.columntimetk = New Global.System.Data.DataColumn("timetk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimetk)
            Me.columntimecc = New Global.System.Data.DataColumn("timecc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimecc)
            Me.columntimecv = New Global.System.Data.DataColumn("timecv", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimecv)
            Me.columntimefin = New Global.System.Data.DataColumn("timefin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimefin)
            Me.columntimeeq = New Global.System.Data.DataColumn("timeeq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimeeq)
            Me.columnrct = New Global.System.Data.DataColumn("rct", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrct)
            Me.columnmixtime = New Global.System.Data.DataColumn("mixtime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmixtime)
            Me.columnappday = New Global.System.Data.DataColumn("appday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnappday)
            Me.columnpl_maxcurrent = New Global.System.Data.DataColumn("pl_maxcurrent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_maxcurrent)
            Me.columnpl_maxcurrentd = New Global.System.Data.DataColumn("pl_maxcurrentd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_maxcurrentd)
            Me.columnpl_min2secvolts = New Global.System.Data.DataColumn("pl_min2secvolts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_min2secvolts)
            Me.columnpl_min10secvolts = New Global.System.Data.DataColumn("pl_min10secvolts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_min10secvolts)
            Me.columnpl_diagnostic = New Global.System.Data.DataColumn("pl_diagnostic", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_diagnostic)
            Me.columnpl_finish = New Global.System.Data.DataColumn("pl_finish", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_finish)
            Me.columnpl_equalize = New Global.System.Data.DataColumn("pl_equalize", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_equalize)
            Me.columnpl_ahrsfloat = New Global.System.Data.DataColumn("pl_ahrsfloat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_ahrsfloat)
            Me.columnpl_truckID = New Global.System.Data.DataColumn("pl_truckID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_truckID)
            Me.columnpl_totalFinishSecs = New Global.System.Data.DataColumn("pl_totalFinishSecs", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_totalFinishSecs)
            Me.columnpl_continuousFinishSecs = New Global.System.Data.DataColumn("pl_continuousFinishSecs", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl_continuousFinishSecs)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidx}, true))
            Me.columnidx.AllowDBNull = false
            Me.columnidx.Unique = true
            Me.columnidx.MaxLength = 22
            Me.columnrectype.AllowDBNull = false
            Me.columnrectype.MaxLength = 1
            Me.columncdata.AllowDBNull = false
            Me.columnbdata.AllowDBNull = false
            Me.columnbin.MaxLength = 10
            Me.columncid.MaxLength = 10
            Me.columnbvmin.AllowDBNull = false
            Me.columnpl_truckID.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMaxDataExpRow() As MaxDataExpRow
            Return CType(Me.NewRow,MaxDataExpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MaxDataExpRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MaxDataExpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MaxDataExpRowChangedEvent) Is Nothing) Then
                RaiseEvent MaxDataExpRowChanged(Me, New MaxDataExpRowChangeEvent(CType(e.Row,MaxDataExpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MaxDataExpRowChangingEvent) Is Nothing) Then
                RaiseEvent MaxDataExpRowChanging(Me, New MaxDataExpRowChangeEvent(CType(e.Row,MaxDataExpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MaxDataExpRowDeletedEvent) Is Nothing) Then
                RaiseEvent MaxDataExpRowDeleted(Me, New MaxDataExpRowChangeEvent(CType(e.Row,MaxDataExpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MaxDataExpRowDeletingEvent) Is Nothing) Then
                RaiseEvent MaxDataExpRowDeleting(Me, New MaxDataExpRowChangeEvent(CType(e.Row,MaxDataExpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMaxDataExpRow(ByVal row As MaxDataExpRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FastwareSQL = New FastwareSQL
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MaxDataExpDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class

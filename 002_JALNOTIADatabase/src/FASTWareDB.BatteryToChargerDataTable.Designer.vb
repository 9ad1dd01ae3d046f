Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As FASTWareDB = New FASTWareDB
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

#Region "Typed DataTable"
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class BatteryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnbin As Global.System.Data.DataColumn

        Private columnbsn As Global.System.Data.DataColumn

        Private columnbmn As Global.System.Data.DataColumn

        Private columnbv As Global.System.Data.DataColumn

        Private columnbah As Global.System.Data.DataColumn

        Private columnbm As Global.System.Data.DataColumn

        Private columnbsed As Global.System.Data.DataColumn

        Private columnlookupgrp As Global.System.Data.DataColumn

        Private columnreportlvl As Global.System.Data.DataColumn

        Private columntagname As Global.System.Data.DataColumn

        Private columnlongname As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Battery"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property binColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbin
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property bsnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbsn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property bmnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbmn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property bvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property bahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbah
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property bmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property bsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbsed
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property lookupgrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlookupgrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property reportlvlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreportlvl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tagnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntagname
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property longnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlongname
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BatteryRow
            Get
                Return CType(Me.Rows(index), BatteryRow)
            End Get
        End Property

        Public Event BatteryRowChanging As BatteryRowChangeEventHandler

        Public Event BatteryRowChanged As BatteryRowChangeEventHandler

        Public Event BatteryRowDeleting As BatteryRowChangeEventHandler

        Public Event BatteryRowDeleted As BatteryRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddBatteryRow(ByVal row As BatteryRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddBatteryRow( _
                    ByVal bin As String, _
                    ByVal bsn As String, _
                    ByVal bmn As String, _
                    ByVal bv As Integer, _
                    ByVal bah As Integer, _
                    ByVal bm As Integer, _
                    ByVal bsed As String, _
                    ByVal lookupgrp As Integer, _
                    ByVal reportlvl As Integer, _
                    ByVal tagname As String, _
                    ByVal longname As String) As BatteryRow
            Dim rowBatteryRow As BatteryRow = CType(Me.NewRow, BatteryRow)
            Dim columnValuesArray() As Object = New Object() {bin, bsn, bmn, bv, bah, bm, bsed, lookupgrp, reportlvl, tagname, longname}
            rowBatteryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBatteryRow)
            Return rowBatteryRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BatteryDataTable = CType(MyBase.Clone, BatteryDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BatteryDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnbin = MyBase.Columns("bin")
            Me.columnbsn = MyBase.Columns("bsn")
            Me.columnbmn = MyBase.Columns("bmn")
            Me.columnbv = MyBase.Columns("bv")
            Me.columnbah = MyBase.Columns("bah")
            Me.columnbm = MyBase.Columns("bm")
            Me.columnbsed = MyBase.Columns("bsed")
            Me.columnlookupgrp = MyBase.Columns("lookupgrp")
            Me.columnreportlvl = MyBase.Columns("reportlvl")
            Me.columntagname = MyBase.Columns("tagname")
            Me.columnlongname = MyBase.Columns("longname")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columnbsn = New Global.System.Data.DataColumn("bsn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbsn)
            Me.columnbmn = New Global.System.Data.DataColumn("bmn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbmn)
            Me.columnbv = New Global.System.Data.DataColumn("bv", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbv)
            Me.columnbah = New Global.System.Data.DataColumn("bah", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbah)
            Me.columnbm = New Global.System.Data.DataColumn("bm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbm)
            Me.columnbsed = New Global.System.Data.DataColumn("bsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbsed)
            Me.columnlookupgrp = New Global.System.Data.DataColumn("lookupgrp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlookupgrp)
            Me.columnreportlvl = New Global.System.Data.DataColumn("reportlvl", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreportlvl)
            Me.columntagname = New Global.System.Data.DataColumn("tagname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntagname)
            Me.columnlongname = New Global.System.Data.DataColumn("longname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlongname)
            Me.columnbin.MaxLength = 10
            Me.columnbsn.MaxLength = 10
            Me.columnbmn.MaxLength = 8
            Me.columnbsed.MaxLength = 6
            Me.columntagname.MaxLength = 20
            Me.columnlongname.MaxLength = 80
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewBatteryRow() As BatteryRow
            Return CType(Me.NewRow, BatteryRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BatteryRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BatteryRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BatteryRowChangedEvent) Is Nothing) Then
                RaiseEvent BatteryRowChanged(Me, New BatteryRowChangeEvent(CType(e.Row, BatteryRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BatteryRowChangingEvent) Is Nothing) Then
                RaiseEvent BatteryRowChanging(Me, New BatteryRowChangeEvent(CType(e.Row, BatteryRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BatteryRowDeletedEvent) Is Nothing) Then
                RaiseEvent BatteryRowDeleted(Me, New BatteryRowChangeEvent(CType(e.Row, BatteryRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BatteryRowDeletingEvent) Is Nothing) Then
                RaiseEvent BatteryRowDeleting(Me, New BatteryRowChangeEvent(CType(e.Row, BatteryRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveBatteryRow(ByVal row As BatteryRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FASTWareDB = New FASTWareDB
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
            attribute2.FixedValue = "BatteryDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ChargerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columncid As Global.System.Data.DataColumn

        Private columncfv As Global.System.Data.DataColumn

        Private columncmn As Global.System.Data.DataColumn

        Private columnlookupgrp As Global.System.Data.DataColumn

        Private columnreportlvl As Global.System.Data.DataColumn

        Private columntagname As Global.System.Data.DataColumn

        Private columnlongname As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Charger"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property cidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncid
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property cfvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncfv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property cmnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncmn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property lookupgrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlookupgrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property reportlvlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreportlvl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tagnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntagname
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property longnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlongname
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ChargerRow
            Get
                Return CType(Me.Rows(index), ChargerRow)
            End Get
        End Property

        Public Event ChargerRowChanging As ChargerRowChangeEventHandler

        Public Event ChargerRowChanged As ChargerRowChangeEventHandler

        Public Event ChargerRowDeleting As ChargerRowChangeEventHandler

        Public Event ChargerRowDeleted As ChargerRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddChargerRow(ByVal row As ChargerRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddChargerRow( _
                    ByVal cid As String, _
                    ByVal cfv As String, _
                    ByVal cmn As Integer, _
                    ByVal lookupgrp As Integer, _
                    ByVal reportlvl As Integer, _
                    ByVal tagname As String, _
                    ByVal longname As String) As ChargerRow
            Dim rowChargerRow As ChargerRow = CType(Me.NewRow, ChargerRow)
            Dim columnValuesArray() As Object = New Object() {cid, cfv, cmn, lookupgrp, reportlvl, tagname, longname}
            rowChargerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChargerRow)
            Return rowChargerRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindBycid(ByVal cid As String) As ChargerRow
            Return CType(Me.Rows.Find(New Object() {cid}), ChargerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChargerDataTable = CType(MyBase.Clone, ChargerDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChargerDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columncid = MyBase.Columns("cid")
            Me.columncfv = MyBase.Columns("cfv")
            Me.columncmn = MyBase.Columns("cmn")
            Me.columnlookupgrp = MyBase.Columns("lookupgrp")
            Me.columnreportlvl = MyBase.Columns("reportlvl")
            Me.columntagname = MyBase.Columns("tagname")
            Me.columnlongname = MyBase.Columns("longname")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columncid = New Global.System.Data.DataColumn("cid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncid)
            Me.columncfv = New Global.System.Data.DataColumn("cfv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfv)
            Me.columncmn = New Global.System.Data.DataColumn("cmn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncmn)
            Me.columnlookupgrp = New Global.System.Data.DataColumn("lookupgrp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlookupgrp)
            Me.columnreportlvl = New Global.System.Data.DataColumn("reportlvl", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreportlvl)
            Me.columntagname = New Global.System.Data.DataColumn("tagname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntagname)
            Me.columnlongname = New Global.System.Data.DataColumn("longname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlongname)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncid}, True))
            Me.columncid.AllowDBNull = False
            Me.columncid.Unique = True
            Me.columncid.MaxLength = 10
            Me.columncfv.MaxLength = 10
            Me.columntagname.MaxLength = 20
            Me.columnlongname.MaxLength = 80
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewChargerRow() As ChargerRow
            Return CType(Me.NewRow, ChargerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChargerRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChargerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ChargerRowChangedEvent) Is Nothing) Then
                RaiseEvent ChargerRowChanged(Me, New ChargerRowChangeEvent(CType(e.Row, ChargerRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ChargerRowChangingEvent) Is Nothing) Then
                RaiseEvent ChargerRowChanging(Me, New ChargerRowChangeEvent(CType(e.Row, ChargerRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ChargerRowDeletedEvent) Is Nothing) Then
                RaiseEvent ChargerRowDeleted(Me, New ChargerRowChangeEvent(CType(e.Row, ChargerRow), e.Action))
            End If
        End Sub

    End Class

#End Region

End Class

Option Strict Off
Option Explicit On

Namespace FastwareSQLTableAdapters

Partial Public Class MaxDataExpTableAdapter
    Inherits Global.System.ComponentModel.Component

    <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overloads Overridable Function Insert(ByVal idx As String, ByVal rectype As String, ByVal cdata As Boolean, ByVal bdata As Boolean, ByVal transid As Global.System.Nullable(Of Integer), ByVal bin As String, ByVal cid As String, ByVal bccn As Global.System.Nullable(Of Integer), ByVal cd As Global.System.Nullable(Of Date), ByVal cst As Global.System.Nullable(Of Integer), ByVal tct As Global.System.Nullable(Of Integer), ByVal pcv As Global.System.Nullable(Of Double), ByVal ecv As Global.System.Nullable(Of Double), ByVal mcv As Global.System.Nullable(Of Double), ByVal bvmax As Global.System.Nullable(Of Double), ByVal bvmaxd As Global.System.Nullable(Of Date), ByVal bvmaxt As Global.System.Nullable(Of Integer), ByVal bvmin As Double, ByVal bvmind As Global.System.Nullable(Of Date), ByVal bvmint As Global.System.Nullable(Of Integer), ByVal bellow As Global.System.Nullable(Of Boolean), ByVal eellow As Global.System.Nullable(Of Boolean), ByVal btb As Global.System.Nullable(Of Integer), ByVal bte As Global.System.Nullable(Of Integer), ByVal btmax As Global.System.Nullable(Of Integer), ByVal btmaxd As Global.System.Nullable(Of Date), ByVal btmaxt As Global.System.Nullable(Of Integer), ByVal btmin As Global.System.Nullable(Of Double), ByVal btmind As Global.System.Nullable(Of Date), ByVal btmint As Global.System.Nullable(Of Integer), ByVal bsc As Global.System.Nullable(Of Integer), ByVal esc As Global.System.Nullable(Of Integer), ByVal mca As Global.System.Nullable(Of Integer), ByVal ahr As Global.System.Nullable(Of Integer), ByVal timetk As Global.System.Nullable(Of Integer), ByVal timecc As Global.System.Nullable(Of Integer), ByVal timecv As Global.System.Nullable(Of Integer), ByVal timefin As Global.System.Nullable(Of Integer), ByVal timeeq As Global.System.Nullable(Of Integer), ByVal rct As Global.System.Nullable(Of Integer), ByVal mixtime As Global.System.Nullable(Of Integer), ByVal appday As Global.System.Nullable(Of Date), ByVal pl_maxcurrent As Global.System.Nullable(Of Double), ByVal pl_maxcurrentd As Global.System.Nullable(Of Date), ByVal pl_min2secvolts As Global.System.Nullable(Of Double), ByVal pl_min10secvolts As Global.System.Nullable(Of Double), ByVal pl_diagnostic As Global.System.Nullable(Of Integer), ByVal pl_finish As Global.System.Nullable(Of Boolean), ByVal pl_equalize As Global.System.Nullable(Of Boolean), ByVal pl_ahrsfloat As Global.System.Nullable(Of Double), ByVal pl_truckID As String, ByVal pl_totalFinishSecs As Global.System.Nullable(Of Integer), ByVal pl_continuousFinishSecs As Global.System.Nullable(Of Integer)) As Integer
        If (idx Is Nothing) Then
            Throw New Global.System.ArgumentNullException("idx")
        Else
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(idx, String)
        End If
        If (rectype Is Nothing) Then
            Throw New Global.System.ArgumentNullException("rectype")
        Else
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(rectype, String)
        End If
        Me.Adapter.InsertCommand.Parameters(2).Value = CType(cdata, Boolean)
        Me.Adapter.InsertCommand.Parameters(3).Value = CType(bdata, Boolean)
        If (transid.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(transid.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
        End If
        If (bin Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(bin, String)
        End If
        If (cid Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(cid, String)
        End If
        If (bccn.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(bccn.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
        End If
        If (cd.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(cd.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
        End If
        If (cst.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(cst.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        If (tct.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(tct.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
        End If
        If (pcv.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(pcv.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
        End If
        If (ecv.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(ecv.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
        End If
        If (mcv.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(mcv.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
        End If
        If (bvmax.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(bvmax.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
        End If
        If (bvmaxd.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(bvmaxd.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
        End If
        If (bvmaxt.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(bvmaxt.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
        End If
        Me.Adapter.InsertCommand.Parameters(17).Value = CType(bvmin, Double)
        If (bvmind.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(bvmind.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
        End If
        If (bvmint.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(bvmint.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
        End If
        If (bellow.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(bellow.Value, Boolean)
        Else
            Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
        End If
        If (eellow.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(eellow.Value, Boolean)
        Else
            Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
        End If
        If (btb.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(btb.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
        End If
        If (bte.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(bte.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
        End If
        If (btmax.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(btmax.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
        End If
        If (btmaxd.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(btmaxd.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
        End If
        If (btmaxt.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(btmaxt.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
        End If
        If (btmin.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(btmin.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
        End If
        If (btmind.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(btmind.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
        End If
        If (btmint.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(29).Value = CType(btmint.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
        End If
        If (bsc.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(bsc.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
        End If
        If (esc.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(31).Value = CType(esc.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
        End If
        If (mca.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(mca.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
        End If
        If (ahr.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(ahr.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
        End If
        If (timetk.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(timetk.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
        End If
        If (timecc.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(35).Value = CType(timecc.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
        End If
        If (timecv.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(36).Value = CType(timecv.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
        End If
        If (timefin.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(timefin.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
        End If
        If (timeeq.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(38).Value = CType(timeeq.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
        End If
        If (rct.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(39).Value = CType(rct.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
        End If
        If (mixtime.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(40).Value = CType(mixtime.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
        End If
        If (appday.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(41).Value = CType(appday.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
        End If
        If (pl_maxcurrent.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(42).Value = CType(pl_maxcurrent.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
        End If
        If (pl_maxcurrentd.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(43).Value = CType(pl_maxcurrentd.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
        End If
        If (pl_min2secvolts.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(44).Value = CType(pl_min2secvolts.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
        End If
        If (pl_min10secvolts.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(45).Value = CType(pl_min10secvolts.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
        End If
        If (pl_diagnostic.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(46).Value = CType(pl_diagnostic.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
        End If
        If (pl_finish.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(47).Value = CType(pl_finish.Value, Boolean)
        Else
            Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
        End If
        If (pl_equalize.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(48).Value = CType(pl_equalize.Value, Boolean)
        Else
            Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
        End If
        If (pl_ahrsfloat.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(49).Value = CType(pl_ahrsfloat.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
        End If
        If (pl_truckID Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(pl_truckID, String)
        End If
        If (pl_totalFinishSecs.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(pl_totalFinishSecs.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
        End If
        If (pl_continuousFinishSecs.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(pl_continuousFinishSecs.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
        If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.InsertCommand.Connection.Open()
        End If
        Try
            Dim returnValue As Integer = CType(Me.Adapter.InsertCommand.ExecuteNonQuery, Integer)
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.InsertCommand.Connection.Close()
            End If
        End Try
    End Function

End Class

End Namespace

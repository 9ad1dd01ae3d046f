Namespace FastwareSQLTableAdapters
    
    Partial Public Class MaxDataExpTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal rectype As String, ByVal cdata As Boolean, ByVal bdata As Boolean, ByVal transid As Global.System.Nullable(Of Integer), ByVal bin As String, ByVal cid As String, ByVal bccn As Global.System.Nullable(Of Integer), ByVal cd As Global.System.Nullable(Of Date), ByVal cst As Global.System.Nullable(Of Integer), ByVal tct As Global.System.Nullable(Of Integer), ByVal pcv As Global.System.Nullable(Of Double), ByVal ecv As Global.System.Nullable(Of Double), ByVal mcv As Global.System.Nullable(Of Double), ByVal bvmax As Global.System.Nullable(Of Double), ByVal bvmaxd As Global.System.Nullable(Of Date), ByVal bvmaxt As Global.System.Nullable(Of Integer), ByVal bvmin As Double, ByVal bvmind As Global.System.Nullable(Of Date), ByVal bvmint As Global.System.Nullable(Of Integer), ByVal bellow As Global.System.Nullable(Of Boolean), ByVal eellow As Global.System.Nullable(Of Boolean), ByVal btb As Global.System.Nullable(Of Integer), ByVal bte As Global.System.Nullable(Of Integer), ByVal btmax As Global.System.Nullable(Of Integer), ByVal btmaxd As Global.System.Nullable(Of Date), ByVal btmaxt As Global.System.Nullable(Of Integer), ByVal btmin As Global.System.Nullable(Of Double), ByVal btmind As Global.System.Nullable(Of Date), ByVal btmint As Global.System.Nullable(Of Integer), ByVal bsc As Global.System.Nullable(Of Integer), ByVal esc As Global.System.Nullable(Of Integer), ByVal mca As Global.System.Nullable(Of Integer), ByVal ahr As Global.System.Nullable(Of Integer), ByVal timetk As Global.System.Nullable(Of Integer), ByVal timecc As Global.System.Nullable(Of Integer), ByVal timecv As Global.System.Nullable(Of Integer), ByVal timefin As Global.System.Nullable(Of Integer), ByVal timeeq As Global.System.Nullable(Of Integer), ByVal rct As Global.System.Nullable(Of Integer), ByVal mixtime As Global.System.Nullable(Of Integer), ByVal appday As Global.System.Nullable(Of Date), ByVal pl_maxcurrent As Global.System.Nullable(Of Double), ByVal pl_maxcurrentd As Global.System.Nullable(Of Date), ByVal pl_min2secvolts As Global.System.Nullable(Of Double), ByVal pl_min10secvolts As Global.System.Nullable(Of Double), ByVal pl_diagnostic As Global.System.Nullable(Of Integer), ByVal pl_finish As Global.System.Nullable(Of Boolean), ByVal pl_equalize As Global.System.Nullable(Of Boolean), ByVal pl_ahrsfloat As Global.System.Nullable(Of Double), ByVal pl_truckID As String, ByVal pl_totalFinishSecs As Global.System.Nullable(Of Integer), ByVal pl_continuousFinishSecs As Global.System.Nullable(Of Integer), ByVal Original_idx As String, ByVal Original_rectype As String, ByVal Original_cdata As Boolean, ByVal Original_bdata As Boolean, ByVal Original_transid As Global.System.Nullable(Of Integer), ByVal Original_bin As String, ByVal Original_cid As String, ByVal Original_bccn As Global.System.Nullable(Of Integer), ByVal Original_cd As Global.System.Nullable(Of Date), ByVal Original_cst As Global.System.Nullable(Of Integer), ByVal Original_tct As Global.System.Nullable(Of Integer), ByVal Original_pcv As Global.System.Nullable(Of Double), ByVal Original_ecv As Global.System.Nullable(Of Double), ByVal Original_mcv As Global.System.Nullable(Of Double), ByVal Original_bvmax As Global.System.Nullable(Of Double), ByVal Original_bvmaxd As Global.System.Nullable(Of Date), ByVal Original_bvmaxt As Global.System.Nullable(Of Integer), ByVal Original_bvmin As Double, ByVal Original_bvmind As Global.System.Nullable(Of Date), ByVal Original_bvmint As Global.System.Nullable(Of Integer), ByVal Original_bellow As Global.System.Nullable(Of Boolean), ByVal Original_eellow As Global.System.Nullable(Of Boolean), ByVal Original_btb As Global.System.Nullable(Of Integer), ByVal Original_bte As Global.System.Nullable(Of Integer), ByVal Original_btmax As Global.System.Nullable(Of Integer), ByVal Original_btmaxd As Global.System.Nullable(Of Date), ByVal Original_btmaxt As Global.System.Nullable(Of Integer), ByVal Original_btmin As Global.System.Nullable(Of Double), ByVal Original_btmind As Global.System.Nullable(Of Date), ByVal Original_btmint As Global.System.Nullable(Of Integer), ByVal Original_bsc As Global.System.Nullable(Of Integer), ByVal Original_esc As Global.System.Nullable(Of Integer), ByVal Original_mca As Global.System.Nullable(Of Integer), ByVal Original_ahr As Global.System.Nullable(Of Integer), ByVal Original_timetk As Global.System.Nullable(Of Integer), ByVal Original_timecc As Global.System.Nullable(Of Integer), ByVal Original_timecv As Global.System.Nullable(Of Integer), ByVal Original_timefin As Global.System.Nullable(Of Integer), ByVal Original_timeeq As Global.System.Nullable(Of Integer), ByVal Original_rct As Global.System.Nullable(Of Integer), ByVal Original_mixtime As Global.System.Nullable(Of Integer), ByVal Original_appday As Global.System.Nullable(Of Date), ByVal Original_pl_maxcurrent As Global.System.Nullable(Of Double), ByVal Original_pl_maxcurrentd As Global.System.Nullable(Of Date), ByVal Original_pl_min2secvolts As Global.System.Nullable(Of Double), ByVal Original_pl_min10secvolts As Global.System.Nullable(Of Double), ByVal Original_pl_diagnostic As Global.System.Nullable(Of Integer), ByVal Original_pl_finish As Global.System.Nullable(Of Boolean), ByVal Original_pl_equalize As Global.System.Nullable(Of Boolean), ByVal Original_pl_ahrsfloat As Global.System.Nullable(Of Double), ByVal Original_pl_truckID As String, ByVal Original_pl_totalFinishSecs As Global.System.Nullable(Of Integer), ByVal Original_pl_continuousFinishSecs As Global.System.Nullable(Of Integer)) As Integer
            Return Me.Update(Original_idx, rectype, cdata, bdata, transid, bin, cid, bccn, cd, cst, tct, pcv, ecv, mcv, bvmax, bvmaxd, bvmaxt, bvmin, bvmind, bvmint, bellow, eellow, btb, bte, btmax, btmaxd, btmaxt, btmin, btmind, btmint, bsc, esc, mca, ahr, timetk, timecc, timecv, timefin, timeeq, rct, mixtime, appday, pl_maxcurrent, pl_maxcurrentd, pl_min2secvolts, pl_min10secvolts, pl_diagnostic, pl_finish, pl_equalize, pl_ahrsfloat, pl_truckID, pl_totalFinishSecs, pl_continuousFinishSecs, Original_idx, Original_rectype, Original_cdata, Original_bdata, Original_transid, Original_bin, Original_cid, Original_bccn, Original_cd, Original_cst, Original_tct, Original_pcv, Original_ecv, Original_mcv, Original_bvmax, Original_bvmaxd, Original_bvmaxt, Original_bvmin, Original_bvmind, Original_bvmint, Original_bellow, Original_eellow, Original_btb, Original_bte, Original_btmax, Original_btmaxd, Original_btmaxt, Original_btmin, Original_btmind, Original_btmint, Original_bsc, Original_esc, Original_mca, Original_ahr, Original_timetk, Original_timecc, Original_timecv, Original_timefin, Original_timeeq, Original_rct, Original_mixtime, Original_appday, Original_pl_maxcurrent, Original_pl_maxcurrentd, Original_pl_min2secvolts, Original_pl_min10secvolts, Original_pl_diagnostic, Original_pl_finish, Original_pl_equalize, Original_pl_ahrsfloat, Original_pl_truckID, Original_pl_totalFinishSecs, Original_pl_continuousFinishSecs)
        End Function
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Overridable Function GetFirstRecordDate_BIN_Charger(ByVal BatteryID As String) As Global.System.Nullable(Of Date)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(4)
            If (BatteryID Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(BatteryID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Date)()
            Else
                Return New Global.System.Nullable(Of Date)(CType(returnValue,Date))
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetFirstRecordDate_BIN_PowerLogger(ByVal BatteryID As String) As Global.System.Nullable(Of Date)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(5)
            If (BatteryID Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(BatteryID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Date)()
            Else
                Return New Global.System.Nullable(Of Date)(CType(returnValue,Date))
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetFirstRecordDate_CID(ByVal ChargerID As String) As Global.System.Nullable(Of Date)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(6)
            If (ChargerID Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(ChargerID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Date)()
            Else
                Return New Global.System.Nullable(Of Date)(CType(returnValue,Date))
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetLastRecordDate_BIN(ByVal BatteryID As String) As Global.System.Nullable(Of Date)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(7)
            If (BatteryID Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(BatteryID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Date)()
            Else
                Return New Global.System.Nullable(Of Date)(CType(returnValue,Date))
            End If
        End Function
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Overridable Function GetLastRecordDate_CID(ByVal ChargerID As String) As Global.System.Nullable(Of Date)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(8)
            If (ChargerID Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(ChargerID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Date)()
            Else
                Return New Global.System.Nullable(Of Date)(CType(returnValue,Date))
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function RecordCount() As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(9)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Integer)()
            Else
                Return New Global.System.Nullable(Of Integer)(CType(returnValue,Integer))
            End If
        End Function
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Overridable Function ScalarQuery(ByVal ChargerID As String) As Global.System.Nullable(Of Date)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(10)
            If (ChargerID Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(ChargerID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Date)()
            Else
                Return New Global.System.Nullable(Of Date)(CType(returnValue,Date))
            End If
        End Function
    End Class
    
End Namespace

' The host program's part for JALNOTIA.Settings and JALNOTIA.Database: settings from the arguments,
' the SQL Server database created when missing, each log file merged, then the database summary.
'   mono JALNOTIA.Example.exe SERVER DATABASE DATAFOLDER LOGFILE...
' A charger log (MakeName's .CLG, or .cex) goes through ChargerLogV1, a power-logger .FLG file
' through PowerLoggerMerge.
Module Program

    ' The new devices each merge may add: a host takes this count from its licence
    ' (DataManagerSettings.License), and the licence stand-in grants none.
    Private Const DEVICES_TO_ADD As Integer = 0

    Function Main(ByVal args As String()) As Integer
        If args.Length < 3 Then
            Console.WriteLine("usage: JALNOTIA.Example SERVER DATABASE DATAFOLDER LOGFILE...")
            Return 2
        End If
        Dim stgs As New DataManagerSettings
        stgs.SQLDBServer = args(0)
        stgs.SQLDBName = args(1)
        stgs.SQLFilePath = Directory.CreateDirectory(args(2)).FullName & "\"
        stgs.SQLUserName = DataManagerSettings.DEFAULT_SQLUSER
        stgs.SQLUserPassword = DataManagerSettings.DEFAULT_SQLPASSWORD

        If Not FPCDatabaseHelper.IsDBAttached(stgs.SQLDBName, stgs) Then
            FPCDatabaseHelper.CreateEmptyDatabase(stgs.SQLFilePath, stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
            Console.WriteLine("Created database " & stgs.SQLDBName)
        End If

        For i As Integer = 3 To args.Length - 1
            Dim fn As String = Path.GetFileName(args(i))
            Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(args(i))) & "\"
            Dim mr As MergeResults
            Try
                If DataManagerSettings.IsFastLinkFile(fn) Then
                    mr = New PowerLoggerMerge(stgs, fn, dir).Merge(DEVICES_TO_ADD)
                Else
                    mr = New ChargerLogV1(stgs, fn, dir).Merge(DEVICES_TO_ADD)
                End If
            Catch ex As Exception
                Console.WriteLine(fn & ": " & ex.Message)
                Continue For
            End Try
            Console.WriteLine(mr.DeviceType & " " & mr.DeviceName & " " & mr.FileName & ": " & mr.Status)
            For Each er As MergeResults.ErrorRecord In mr.Errors
                Console.WriteLine("  " & er.EvDate & " " & er.EvType & " " & er.ErrMessage)
            Next
        Next

        Dim sum As DBSummary = FPCDatabaseHelper.GetDatabaseSummary(stgs)
        For Each r As DBSummary.SummaryRow In sum.Summary.Rows
            Console.WriteLine("Database " & r.Name & " (version " & r.Version & ", created " & r.DateCreated & ", last update " & r.LastUpdate & "): " & r.BatteryCount & " batteries, " & r.ChargerCount & " chargers")
            For Each b As DBSummary.BatteryRow In sum.Battery.Rows
                If b.Name = r.Name Then Console.WriteLine("  Battery " & b.BatteryID & ": " & b.Records & " records")
            Next
            For Each c As DBSummary.ChargerRow In sum.Charger.Rows
                If c.Name = r.Name Then Console.WriteLine("  Charger " & c.ChargerID & ": " & c.Records & " records")
            Next
        Next
        Return 0
    End Function

End Module

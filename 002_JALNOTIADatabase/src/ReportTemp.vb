' Attaches an empty row-changing handler to the nested ELSummary table, so row changes proceed
' unaltered.
Partial Class ReportTemp
    Partial Class ELSummaryDataTable

        Private Sub ELSummaryDataTable_ELSummaryRowChanging(ByVal sender As System.Object, ByVal e As ELSummaryRowChangeEvent) Handles Me.ELSummaryRowChanging

        End Sub

    End Class
End Class

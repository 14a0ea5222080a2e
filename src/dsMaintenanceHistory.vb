Partial Public Class dsMaintenanceHistory
    Partial Class vwMaintenanceHistoryDataTable

    End Class

End Class

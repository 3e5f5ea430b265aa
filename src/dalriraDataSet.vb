Partial Class dalriraDataSet
    Partial Public Class ShipGroupsDataTable

    End Class

End Class

Partial Class D_ListView
    Partial Public Class T_ShootInfoDataTable

    End Class

End Class

Partial Class DSInitialization
    Partial Public Class spwm_FillCompanyParametersDataTable

    End Class

    Partial Public Class spwm_GeneralParametersDataTable

    End Class
End Class

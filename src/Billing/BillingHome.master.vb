''' <summary>
''' Master page whose public Alerts control lets content pages show messages.
''' </summary>
Public Class BillingHome
    Inherits MasterPage

    Public ucAlerts As Alerts
End Class

''' <summary>
''' Shows one alert message at a time, replacing the previous one.
''' </summary>
Public Class Alerts
    Inherits UserControl

    Protected divAlert As HtmlGenericControl

    Public Sub ShowMessage(ByVal message As String)
        divAlert.InnerText = message
    End Sub
End Class

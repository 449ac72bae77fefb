' Stand-in: Mono's System.Web.UI.UpdatePanel lacks IAttributeAccessor, which the compiled page casts both of its
' UpdatePanels to. This class (in Namespace ASP, so the page's "New UpdatePanel()" binds to it) is the real panel
' with that interface added: the attributes the page sets are kept and written on the panel's element.
' Mono's client script (MicrosoftAjaxWebForms) finds a panel's element by its UniqueID with "$" as "_", whatever
' the page's ClientIDMode, so the panel's element keeps that id.
Namespace ASP
    Public Class UpdatePanel
        Inherits System.Web.UI.UpdatePanel
        Implements IAttributeAccessor

        Private ReadOnly _attributes As New AttributeCollection(New StateBag(True))

        Public Function GetAttribute(ByVal key As String) As String Implements IAttributeAccessor.GetAttribute
            Return _attributes(key)
        End Function

        Public Sub SetAttribute(ByVal key As String, ByVal value As String) Implements IAttributeAccessor.SetAttribute
            _attributes(key) = value
        End Sub

        Public Overrides ReadOnly Property ClientID() As String
            Get
                Return UniqueID.Replace("$"c, "_"c)
            End Get
        End Property

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            _attributes.AddAttributes(writer)
            MyBase.Render(writer)
        End Sub
    End Class
End Namespace

''' <summary>
''' Empty code-behind; the control adds nothing to UserControl here.
''' </summary>
Public Class ToolBar
    Inherits UserControl
End Class

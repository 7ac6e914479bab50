''' <summary>
''' Transfer item grid panel; its grid and toolbars are built by InitializeComponent.
''' </summary>
Public Class ctlPolozkyVyroba

End Class

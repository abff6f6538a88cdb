Public Class ProjectInstaller

    ''' <summary>
    ''' The designer setup registers the service as GarteLix, running under LocalSystem.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

End Class

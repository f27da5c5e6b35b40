' Stand-in for ComponentFactory.Krypton.Docking (Krypton WinForms suite): only KryptonDockableNavigator.
Namespace ComponentFactory.Krypton.Docking
    Public Class KryptonDockableNavigator
        Inherits Navigator.KryptonNavigator
    End Class
End Namespace

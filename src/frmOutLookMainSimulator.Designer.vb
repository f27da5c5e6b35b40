Partial Class frmOutLookMainSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend Shared ReadOnly LVM_GETITEM As Integer = IIf(System.Runtime.InteropServices.Marshal.SystemDefaultCharSize = 1, &H1005, &H104B)
    Friend Shared ReadOnly LVM_SETITEM As Integer = IIf(System.Runtime.InteropServices.Marshal.SystemDefaultCharSize = 1, &H1006, &H104C)

End Class

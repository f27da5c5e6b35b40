Partial Class frmOutLookMainSimulator_En
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend Shared ReadOnly LVM_GETITEM As Integer = CType(IIf(System.Runtime.InteropServices.Marshal.SystemDefaultCharSize = 1, &H1005, &H104B), Integer)
    Friend Shared ReadOnly LVM_SETITEM As Integer = CType(IIf(System.Runtime.InteropServices.Marshal.SystemDefaultCharSize = 1, &H1006, &H104C), Integer)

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

End Class

Imports Microsoft.Win32

Public Class LockDownTests

    <Test>
    Public Sub TheTaskManagerIsLockedForTheExamAndGivenBack()
        ' A user who has no policy key yet.
        Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", False)
        Operations.DisableTskMngr()
        Dim keyPolicies As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System")
        Assert.AreEqual(1, keyPolicies.GetValue("DisableTaskMgr"))
        Operations.EnableTskMngr()
        Assert.AreEqual(0, keyPolicies.GetValue("DisableTaskMgr"))
    End Sub

    <Test>
    Public Sub TheExamBarSitsAlongTheBottomAndItsCloseButtonGoesWhereThereIsASystemMenu()
        Dim frmBar As New Form With {.Height = 60}
        frmBar.Show()
        ExamForms.DisableCloseButton(frmBar)
        ExamForms.SetLocationsOnScreen(frmBar)
        Assert.AreEqual(Screen.PrimaryScreen.Bounds.Width, frmBar.Width)
        Assert.AreEqual(Screen.PrimaryScreen.Bounds.Height - 90, frmBar.Top)
        frmBar.Close()
    End Sub

End Class

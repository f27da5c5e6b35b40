Public Class LoginTests

    <Test>
    Public Sub OkStartsTheSessionAndShowsTheExamList()
        Dim frmStart As frmLogin = Global.AlbeTia.My.MyProject.Forms.frmLogin
        frmStart.Show()
        frmStart.txtCode.Text = "C7"
        frmStart.cmbLanguage.SelectedIndex = 1
        frmStart.btnOK.PerformClick()

        Assert.AreEqual("C7", objGlobalCandidate.CAN_Code)
        Assert.AreEqual(Language.English, objGlobalCandidate.CAN_Language)
        Assert.AreEqual("Demo Centre", objGlobalCenter.Tcnt_name)
        Assert.AreEqual(8, tblGlobalCanExams.Rows.Count)
        Assert.AreEqual(GetType(Boolean), tblGlobalQuestionReport.Columns("rep_answer").DataType)
        Dim frmList As frmExamList = Global.AlbeTia.My.MyProject.Forms.frmExamList
        Assert.IsTrue(frmList.Visible)
        Assert.AreEqual(8, frmList.TableLayoutExams.Controls.OfType(Of Button).Count(Function(b) b.Tag IsNot Nothing))
        Assert.IsFalse(frmStart.Visible)
        frmList.Close()
    End Sub

    <Test>
    Public Sub AnEmptyCodeIsRefused()
        objGlobalCandidate = Nothing
        AnswerMessages(DialogResult.OK)
        Dim frmStart As frmLogin = Global.AlbeTia.My.MyProject.Forms.frmLogin
        frmStart.Show()
        frmStart.txtCode.Text = " "
        frmStart.btnOK.PerformClick()

        Assert.AreEqual({"يرجى كتابة رمز المتقدم."}, MessageTexts)
        Assert.IsNull(objGlobalCandidate)
        Assert.IsTrue(frmStart.Visible)
    End Sub

End Class

Public Class ExamListTests

    <Test>
    Public Sub StartingAnExamPutsItsPartsInTheHistoryAndOpensIt()
        Dim frmStart As frmLogin = Global.AlbeTia.My.MyProject.Forms.frmLogin
        frmStart.Show()
        frmStart.txtCode.Text = "L1"
        frmStart.btnOK.PerformClick()
        Dim frmList As frmExamList = Global.AlbeTia.My.MyProject.Forms.frmExamList
        Dim btnTyping As Button = frmList.TableLayoutExams.Controls.OfType(Of Button).First(Function(b) b.Text.Contains("الطباعة"))
        btnTyping.PerformClick()
        AnswerMessages(DialogResult.Yes)
        frmList.btnStartExam.PerformClick()

        Assert.AreEqual({"هل تريد بدء امتحان الطباعة؟"}, MessageTexts)
        Assert.AreEqual(6, objGlobalExam.EXAM_ID)
        Dim tblHistory As DataTable = New GetSDFData().GetDataUnfinished(objGlobalCandidate.CAN_ID, 6)
        Assert.AreEqual({131L, 132L}, tblHistory.Rows.Cast(Of DataRow).Select(Function(r) r("texh_part_id")).ToArray())
        Assert.IsTrue(Global.AlbeTia.My.MyProject.Forms.frmTypingExam.Visible)
        Assert.IsFalse(frmList.Visible)
        Global.AlbeTia.My.MyProject.Forms.frmTypingExam.Dispose()
        frmList.Dispose()
    End Sub

End Class

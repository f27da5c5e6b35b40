Imports System.Data.SqlServerCe

Public Class ExamDatabaseTests

    <Test>
    Public Sub ExamsSubQuestionsAndHistoryComeFromTheExamDatabase()
        Dim objData As New GetSDFData
        Assert.AreEqual(8, objData.GetEVVENIXExams().Rows.Count)
        Dim tblSubQuestions As DataTable = objData.GetExamSubQuestionsByQuestionID(1)
        Assert.AreEqual({1L, 2L, 3L, 4L, 5L, 6L, 7L, 8L}, tblSubQuestions.Rows.Cast(Of DataRow).Select(Function(r) r("tesq_id")).ToArray())

        objData.ClearHistory(901, 8)
        objData.InsertExamHistory(901, Now, 0, 45, 8, 1, False)
        Dim tblHistory As DataTable = objData.GetDataUnfinished(901, 8)
        Assert.AreEqual(1, tblHistory.Rows.Count)
        objData.UpdateExamHistory(901, Now, 12.5, 10, 8, 1, True, tblHistory.Rows(0)("texh_id"))
        Assert.AreEqual(0, objData.GetDataUnfinished(901, 8).Rows.Count)
        objData.InsertExamHistory(901, Now, 0, 45, 8, 4, False)
        objData.ClearHistory(901, 8)
        Assert.AreEqual(0, objData.GetDataUnfinished(901, 8).Rows.Count)
    End Sub

    <Test>
    Public Sub AMissingDatabaseSurfacesAsSqlCeException()
        AppDomain.CurrentDomain.SetData("DataDirectory", "/nonexistent")
        Try
            Dim objData As New GetSDFData
            Assert.Throws(Of SqlCeException)(Sub() objData.GetCenterData())
        Finally
            AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        End Try
    End Sub

End Class

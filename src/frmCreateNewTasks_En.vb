''' <summary>
''' The task form as the English Outlook window and its task lists open it: frmCreateNewTasks, whose texts follow the
''' candidate's language.
''' </summary>
Public Class frmCreateNewTasks_En
    Inherits frmCreateNewTasks

    Public Sub New(ByVal intTaskID As Integer)
        MyBase.New(intTaskID)
    End Sub

End Class

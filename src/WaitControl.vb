''' <summary>
''' Covers a form while the exam files are prepared and the part is graded.
''' </summary>
Public Class WaitControl

End Class

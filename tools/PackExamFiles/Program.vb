''' <summary>
''' Packs the exam files as the program unpacks them: PackExamFiles &lt;source folder&gt; &lt;destination folder&gt;
''' encrypts every file of the source folder with TextCompressor.CompressFile into &lt;destination&gt;\&lt;stem&gt;.dat
''' and its key into &lt;stem&gt;.jar, making the destination folder if needed. Exit code 1 on any failure.
''' </summary>
Module Program
    Const strKey As String = "AlbeTia-Exam-Files-2013"

    Function Main(args As String()) As Integer
        Try
            Dim strDest As String = IO.Path.GetFullPath(args(1))
            IO.Directory.CreateDirectory(strDest)
            Dim intFailed As Integer = 0
            For Each strFile In IO.Directory.GetFiles(args(0)).OrderBy(Function(s) s, StringComparer.Ordinal)
                ' TextCompressor takes the name after the last "\" (under Mono with MONO_IOMAP=all as well).
                strFile = IO.Path.GetDirectoryName(IO.Path.GetFullPath(strFile)) & "\" & IO.Path.GetFileName(strFile)
                If Not New AlbeTia.TextCompressor().CompressFile(strFile, strDest, strKey) Then
                    Console.Error.WriteLine("Not packed: " & strFile)
                    intFailed += 1
                End If
            Next
            Return If(intFailed = 0, 0, 1)
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
    End Function
End Module

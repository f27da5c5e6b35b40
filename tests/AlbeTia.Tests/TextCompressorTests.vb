Imports System.IO

Public Class TextCompressorTests

    <Test>
    Public Sub TextComesBackOnlyWithItsKey()
        Dim objCompressor As New TextCompressor
        Dim strHidden As String = objCompressor.CompressText("نص الامتحان - exam text", "key-1")
        Assert.AreNotEqual("نص الامتحان - exam text", strHidden)
        Assert.AreEqual("نص الامتحان - exam text", objCompressor.DecompressText(strHidden, "key-1"))
        Assert.AreEqual("", objCompressor.DecompressText(strHidden, "key-2"))
    End Sub

    <Test>
    Public Sub AFileIsPackedIntoTheExamFilesAndUnpackedWhereThePartWantsIt()
        Dim strFolder As String = Path.GetTempPath() & "tc" & Guid.NewGuid().ToString("N")
        Directory.CreateDirectory(strFolder)
        File.WriteAllText(strFolder & "/tc_part.txt", "ملف الجزء - part file")
        Dim strExamFiles As String = Application.StartupPath & "\EVVENIX Files"
        Directory.CreateDirectory(strExamFiles.Replace("\", "/"))
        Dim objCompressor As New TextCompressor
        Assert.IsTrue(objCompressor.CompressFile(strFolder & "\tc_part.txt", strExamFiles, "file-key"))
        Assert.AreNotEqual("ملف الجزء - part file", File.ReadAllText(strExamFiles.Replace("\", "/") & "/tc_part.dat"))

        Assert.IsTrue(objCompressor.DecompressFile(strFolder & "\out\tc_part.txt"))
        Assert.AreEqual("ملف الجزء - part file", File.ReadAllText(strFolder & "/out/tc_part.txt"))
    End Sub

End Class

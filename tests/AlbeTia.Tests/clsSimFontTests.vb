Public Class clsSimFontTests

    <Test>
    Public Sub IndentGrowsBy20AndNeverDropsBelow100()
        Dim objFont As New clsSimFont()
        objFont.IncreaseIndent()
        Assert.AreEqual(120, objFont.Indent)
        objFont.DecreaseIndent()
        objFont.DecreaseIndent()
        Assert.AreEqual(100, objFont.Indent)
    End Sub

    <Test>
    Public Sub TextRulesCountWordsToggleCaseAndBuildTables()
        Dim objFont As New clsSimFont()
        Assert.AreEqual(3, objFont.WordsCount("a , b"))
        Assert.AreEqual("aB1", objFont.ToToogle("Ab1"))
        Assert.That(objFont.BuildTableAtEnd(1, 3), Does.Contain("\cellx3000").And.Contain("\cellx9000"))
    End Sub

End Class

Public Class KeysTests

    <Test>
    Public Sub AKeyComesInTheLanguageAskedOrInTheCandidatesLanguage()
        Dim objKeys As New AGCAkeys
        Assert.AreEqual("Do you want to start the @@@@ exam?", objKeys.GetKey(5, EVVENIXLanguage.English))
        Assert.AreEqual("هل تريد بدء امتحان @@@@؟", objKeys.GetKey(5, EVVENIXLanguage.Arabic))

        objGlobalCandidate = New Candidate("K1", "", Language.English, Level.Beginner)
        Assert.AreEqual("The files of parts @@@ are missing. Please ask the supervisor.", objKeys.GetKey(8))
        objGlobalCandidate.CAN_Language = Language.Arabic
        Assert.AreEqual("جميع الحقوق محفوظة####الإصدار [version]", objKeys.GetKey("key_copyrights", EVVENIXLanguage.[Nothing]))
    End Sub

End Class

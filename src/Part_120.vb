''' <summary>
''' Grades a candidate's work in a mail-client simulator by reading the message and contact records
''' left in an unpacked data file. StartPart unpacks the part's files, builds the connection string
''' for that file and opens the simulator form. CorrectPart later runs five checks. Each check
''' either adds a sub-question mark to the shared part total or reports that sub-question as failed.
''' The total is reset before the checks and folded into the overall mark afterwards, so CorrectPart
''' must follow StartPart on the same data file.
''' </summary>
Public Class Part_120
    Inherits PartsBase

    Private intNewFolderID As Integer

    Public Sub New()

    End Sub

    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        UnpackPartFiles(intPartID)
        ' The data file sits in the system temp folder, and the connection string is the provider
        ' prefix followed directly by this path.
        strInternetFilePath = System.IO.Path.GetTempPath + "04000102.accdb"
        strGlobalOutlookDNS = strProvider & strInternetFilePath

        frmOutLookMainSimulator_En.Show()

    End Sub
    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        MyBase.CorrectPart(intPartID)
        ' Starting from zero keeps the part total limited to the marks earned by the five checks
        ' below.
        objGlobalCandidate.Can_Part_Mark = 0

        Call Question1()
        Call Question2()
        Call Question3()
        Call Question4()
        Call Question5()

        ' The part total is divided by the exam's part count before it is added; for example, a
        ' part total of 30 in a six-part exam adds 5 to the overall mark.
        objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
        frmAddressBook.Dispose()
        frmOutLookMainSimulator_En.Dispose()
    End Sub

    Private Sub Question1()

        Try

            Dim dtblTemp As DataTable
            dtblTemp = GetOneMessage(33)
            ' If message 33 is absent, the empty table makes Rows(0) throw, and the Catch reports
            ' the sub-question instead of awarding it.
            If dtblTemp.Rows(0).Item("msgRead") Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1503))
            Else
                ReportQuestion(1503)
            End If
        Catch ex As Exception
            ReportQuestion(1503)
        End Try
    End Sub

    Private Sub Question2()

        Try

            Dim dtblTemp As DataTable
            Dim strsub As String


            Const str3 As String = "Greetings, I received your message with gratitude. Enclosed therewith is the C.V. of Mr. Saeed. Thank you."

            dtblTemp = GetOneMessageByTo("info@academy.example")

            If dtblTemp.Rows.Count <> 0 Then

                ' The body is copied out before dtblTemp is reused for message 34. The
                ' empty-string prefix turns a null body into empty text, so InStr simply finds
                ' nothing.
                strsub = "" & dtblTemp.Rows(0).Item("msgBody")
                dtblTemp = GetOneMessage(34)

                ' Message 34 must be flagged as replied to, and the sent body must contain the
                ' expected sentence somewhere. VB's And evaluates both sides, so a missing message
                ' 34 throws into the Catch.
                If dtblTemp.Rows(0).Item("msgIsReplayed") And InStr(strsub, str3) <> 0 Then

                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1504))
                Else
                    ReportQuestion(1504)
                End If
            Else
                ReportQuestion(1504)
            End If

        Catch ex As Exception
            ReportQuestion(1504)

        End Try
    End Sub

    Private Sub Question3()

        Try
            Dim bIsForward As Boolean, dtblTemp As DataTable
            dtblTemp = GetOneMessage(34)
            bIsForward = dtblTemp.Rows(0).Item("msgIsForwarded")


            dtblTemp = GetOneMessageByTo("certificate@org.example")

            If dtblTemp.Rows.Count <> 0 Then

                ' InStr returning 1 means the recipient field begins with the expected address; a
                ' field that lists another recipient first gives a larger position and fails.
                If bIsForward And InStr("" & dtblTemp.Rows(0).Item("msgTo"), "certificate@org.example") = 1 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1505))
                Else
                    ReportQuestion(1505)
                End If
            Else
                ReportQuestion(1505)
            End If
        Catch ex As Exception
            ReportQuestion(1505)

        End Try
    End Sub

    Private Sub Question4()

        Try
            Dim dtblTemp As DataTable
            dtblTemp = GetOneMessage(35)

            ' Only a null table is handled here; a table with no rows still throws at Rows(0) and
            ' is reported by the Catch.
            If Not dtblTemp Is Nothing Then
                If dtblTemp.Rows(0).Item("msgRead") Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1506))
                Else
                    ReportQuestion(1506)
                End If
            Else
                ReportQuestion(1506)
            End If
        Catch ex As Exception
            ReportQuestion(1506)

        End Try
    End Sub

    ''' <summary>
    ''' Scores two sub-questions from the same sent message in separate Try blocks, so an exception
    ''' in the first check cannot skip the second.
    ''' </summary>
    Private Sub Question5()
        Dim objContact As OutlookContacts
        Dim strDefaultEmail As String, dtblTemp As DataTable, strMsg As String
        Try

            objContact = New OutlookContacts
            GetContact(33, objContact)
            If objContact Is Nothing Then
                ReportQuestion(1507)

            End If
            Dim strFirstName = objContact.FirstName


            strDefaultEmail = ""
            ' If several addresses are flagged as default, the last one wins; if none is,
            ' strDefaultEmail stays empty and the test below fails.
            For Each objemail As OutlookEmails In objContact.EmailAddress
                If objemail.default = True Then
                    strDefaultEmail = objemail.Email
                End If

            Next

            dtblTemp = GetOneMessageByTo("assistant@org.example")
            strMsg = "Good morning, please respond to Mr. Asem as soon as possible."
            If dtblTemp.Rows.Count <> 0 Then
                If Not (dtblTemp.Rows(0).Item("msgTo") Is DBNull.Value) And Not (dtblTemp.Rows(0).Item("msgbody") Is DBNull.Value) Then

                    If strDefaultEmail <> "" And InStr("" & dtblTemp.Rows(0).Item("msgTo"), strDefaultEmail) = 1 And InStr(dtblTemp.Rows(0).Item("msgbody"), strMsg) <> 0 Then
                        objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1507))
                    Else
                        ReportQuestion(1507)
                    End If
                Else
                    ReportQuestion(1507)
                End If
            Else
                ReportQuestion(1507)
            End If
        Catch ex As Exception
            ReportQuestion(1507)

        End Try

        Try

            dtblTemp = GetOneMessageByTo("assistant@org.example")
            Dim strAttachment As String = strEnglishFolderPath & "\Arab Society.docx"
            If dtblTemp.Rows.Count <> 0 Then
                ' Both paths are lowercased, so letter case does not matter in the attachment
                ' match; the message must also be stored in folder 6.
                If InStr("" & dtblTemp.Rows(0).Item("msgAttachment").ToString.ToLower, strAttachment.ToLower) > 0 And CInt(dtblTemp.Rows(0).Item("msgFolder")) = 6 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(1508))
                Else
                    ReportQuestion(1508)
                End If
            Else
                ReportQuestion(1508)

            End If

        Catch ex As Exception
            ReportQuestion(1508)

        End Try
    End Sub

End Class

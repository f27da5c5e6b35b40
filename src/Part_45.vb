''' <summary>
''' Scores a candidate's mail-client simulator session in which the expected texts and attachment
''' name are in Arabic. StartPart unpacks the part's files, points the shared connection string at
''' the data file in the temp folder and shows the simulator form. CorrectPart clears the part total
''' and runs five checks against the saved messages and contacts, each of which awards or reports
''' its sub-question. It then adds the total, divided by the exam's part count, to the overall mark
''' and closes the forms.
''' </summary>
Public Class Part_45
    Inherits PartsBase

    Private intNewFolderID As Integer

    Public Sub New()

    End Sub

    Public Overrides Sub StartPart(ByVal intPartID As Integer)
        UnpackPartFiles(intPartID)
        strInternetFilePath = System.IO.Path.GetTempPath + "04010105.accdb"
        ' The provider prefix and the temp-folder path together form the connection string, which
        ' is set before the form opens.
        strGlobalOutlookDNS = strProvider & strInternetFilePath
        frmOutLookMainSimulator.Show()
    End Sub

    Public Overrides Sub CorrectPart(ByVal intPartID As Integer)
        MyBase.CorrectPart(intPartID)
        objGlobalCandidate.Can_Part_Mark = 0

        Call Question1()
        Call Question2()
        Call Question3()
        Call Question4()
        Call Question5()


        ' For example, a part total of 24 in an exam of four parts adds 6 to the overall mark.
        objGlobalCandidate.Can_Mark += objGlobalCandidate.Can_Part_Mark / objGlobalExam.EXAM_PARTS_NO
        frmAddressBook.Close()
        frmOutLookMainSimulator.Close()
    End Sub

    Private Sub Question1()

        Try

            Dim dtblTemp As DataTable
            dtblTemp = GetOneMessage(33)
            ' Rows(0) throws when message 33 is missing, and the Catch then reports sub-question
            ' 544.
            If dtblTemp.Rows(0).Item("msgRead") Then
                objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(544))
            Else
                ReportQuestion(544)
            End If
        Catch ex As Exception
            ReportQuestion(544)
        End Try
    End Sub

    Private Sub Question2()

        Try

            Dim dtblTemp As DataTable
            Dim strsub As String

            Const str3 As String = "تحية وبعد، استلمت رسالتكم مع الشكر، مرفق طيه السيرة الذاتية للأستاذ سعيد وشكرا."

            dtblTemp = GetOneMessageByTo("info@academy.example")

            If dtblTemp.Rows.Count <> 0 Then

                ' The body is saved before dtblTemp is reassigned; prefixing an empty string turns
                ' a null body into empty text rather than an error.
                strsub = "" & dtblTemp.Rows(0).Item("msgBody")
                dtblTemp = GetOneMessage(34)

                ' The reply flag of message 34 and the presence of the Arabic sentence in the sent
                ' body must both be true; both sides are evaluated, so a missing message 34 throws
                ' into the Catch.
                If dtblTemp.Rows(0).Item("msgIsReplayed") And InStr(strsub, str3) <> 0 Then

                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(545))
                Else
                    ReportQuestion(545)
                End If
            Else
                ReportQuestion(545)
            End If

        Catch ex As Exception
            ReportQuestion(545)

        End Try
    End Sub

    Private Sub Question3()

        Try
            Dim bIsForward As Boolean, dtblTemp As DataTable
            dtblTemp = GetOneMessage(34)
            bIsForward = dtblTemp.Rows(0).Item("msgIsForwarded")


            dtblTemp = GetOneMessageByTo("certificate@org.example")

            If dtblTemp.Rows.Count <> 0 Then

                ' A position of 1 requires the recipient field to start with the address, not
                ' merely contain it.
                If bIsForward And InStr("" & dtblTemp.Rows(0).Item("msgTo"), "certificate@org.example") = 1 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(546))
                Else
                    ReportQuestion(546)
                End If
            Else
                ReportQuestion(546)
            End If
        Catch ex As Exception
            ReportQuestion(546)

        End Try
    End Sub

    Private Sub Question4()

        Try
            Dim dtblTemp As DataTable
            dtblTemp = GetOneMessage(35)

            ' A null table is reported here, while a table with no rows throws at Rows(0) and
            ' reaches the Catch.
            If Not dtblTemp Is Nothing Then
                If dtblTemp.Rows(0).Item("msgRead") Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(547))
                Else
                    ReportQuestion(547)
                End If
            Else
                ReportQuestion(547)
            End If
        Catch ex As Exception
            ReportQuestion(547)

        End Try
    End Sub

    ''' <summary>
    ''' Sub-questions 548 and 549 have their own Try blocks, so a failure while checking the
    ''' recipient and body still lets the attachment check run.
    ''' </summary>
    Private Sub Question5()
        Dim objContact As OutlookContacts
        Dim strDefaultEmail As String, dtblTemp As DataTable, strMsg As String
        Try

            objContact = New OutlookContacts
            GetContact(33, objContact)
            If objContact Is Nothing Then
                ReportQuestion(548)

            End If
            Dim strFirstName = objContact.FirstName


            strDefaultEmail = ""
            ' The last address flagged as default is kept; with no default, the empty string makes
            ' the recipient test fail.
            For Each objemail As OutlookEmails In objContact.EmailAddress
                If objemail.default = True Then
                    strDefaultEmail = objemail.Email
                End If

            Next

            dtblTemp = GetOneMessageByTo("assistant@org.example")
            strMsg = "صباح الخير، أرجو الرد على الأستاذ عاصم بالسرعة الممكنة."
            If dtblTemp.Rows.Count <> 0 Then
                If Not (dtblTemp.Rows(0).Item("msgTo") Is DBNull.Value) And Not (dtblTemp.Rows(0).Item("msgbody") Is DBNull.Value) Then

                    If strDefaultEmail <> "" And InStr("" & dtblTemp.Rows(0).Item("msgTo"), strDefaultEmail) = 1 And InStr(dtblTemp.Rows(0).Item("msgbody"), strMsg) <> 0 Then
                        objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(548))
                    Else
                        ReportQuestion(548)
                    End If
                Else
                    ReportQuestion(548)
                End If
            Else
                ReportQuestion(548)
            End If
        Catch ex As Exception
            ReportQuestion(548)

        End Try

        Try

            dtblTemp = GetOneMessageByTo("assistant@org.example")
            Dim strAttachment As String = strArabicFolderPath & "\المجمع العربي.docx"
            If dtblTemp.Rows.Count <> 0 Then
                ' The attachment field must contain the Arabic folder path and file name, compared
                ' in lowercase, and the message's folder value must be 6.
                If InStr("" & dtblTemp.Rows(0).Item("msgAttachment").ToString.ToLower, strAttachment.ToLower) > 0 And CInt(dtblTemp.Rows(0).Item("msgFolder")) = 6 Then
                    objGlobalCandidate.Can_Part_Mark += CInt(GetSubQuestionMark(549))
                Else
                    ReportQuestion(549)
                End If
            Else
                ReportQuestion(549)

            End If

        Catch ex As Exception
            ReportQuestion(549)

        End Try
    End Sub


End Class

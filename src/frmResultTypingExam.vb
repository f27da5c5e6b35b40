' Shows the end-of-exam result screen for a typing test and records the outcome locally. On load
' it may lift a near-pass mark to the pass mark, fills the labels from the shared candidate, exam,
' centre and word-count globals, and then writes two XML files: an encoded mark record and a
' word-count report. Arabic candidates get a right-to-left layout and Tahoma fonts before any
' values are shown. The mark adjustment must run before display and saving so that both use the
' adjusted value.
Imports System.IO
Imports AlbeTia.TORVATEC.DataAccessLayer
Imports System.Data.SqlClient

Public Class frmResultTypingExam

    ''' <summary>
    ''' A single encoder instance; SaveCandidateMark asks it for one key per save and encodes every
    ''' field with that key.
    ''' </summary>
    Private objAGCAencoding As New TextCompressor
    Private Sub frmResult_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString
        lblCopyrights.Text = objGlobalKeys.GetKey("key_copyrights", EVVENIXLanguage.[Nothing]).Replace("####", ControlChars.NewLine).Replace("[version]", My.Application.Info.Version.ToString)
        TransparencyKey = BackColor
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            Populate()
        End If
        ' This runs before the labels and saves, so the shown mark, the saved mark and the pass
        ' message all use the adjusted value.
        HelpCandidate()


        ' Only English uses the English centre name; any other language falls back to the Arabic
        ' name. The exam name below follows the same rule.
        lblCenterName.Text = IIf(objGlobalCandidate.CAN_Language = Language.English, objGlobalCenter.Tcnt_name, objGlobalCenter.Tcnt_NameAr)
        lblCandNameVal.Text = objGlobalCandidate.CAN_Name
        lblExamName.Text = IIf(objGlobalCandidate.CAN_Language = Language.English, objGlobalExam.EXAM_ENGLISH_NAME, objGlobalExam.EXAM_ARABIC_NAME)
        lblPassMarkAr.Text = objGlobalExam.EXAM_PASS_MARK
        ' CInt rounds to a whole number, and halves go to the even neighbour, so 72.5 is stored as
        ' 72.
        objGlobalCandidate.Can_Mark = CInt(objGlobalCandidate.Can_Mark)
        lblMarkAr.Text = objGlobalCandidate.Can_Mark
        lblNumberOfCorrectWordsAr.Text = intCorrectWordAr
        lblNumberOfWrongWordsAr.Text = intWrongWordAr
        lblNumberOfForgetWordsAr.Text = intForgetWordAr
        lblTypingSpeedAr.Text = intSpeedOfTypingAr

        lblNumberOfCorrectWordsEn.Text = intCorrectWord
        lblNumberOfWrongWordsEn.Text = intWrongWord
        lblNumberOfForgetWordsEn.Text = intForgetWord
        lblTypingSpeedEn.Text = intSpeedOfTyping

        SaveCandidateMark()
        SaveCandidateReport()

        ' The message is chosen by a mark of exactly 1: that value picks key 16, and any other
        ' mark picks key 17.
        If objGlobalCandidate.Can_Mark = 1 Then
            lblResultDesc.Text = objGlobalKeys.GetKey(16, EVVENIXLanguage.[Nothing]).Replace("####", ControlChars.NewLine)

        Else
            lblResultDesc.Text = objGlobalKeys.GetKey(17, EVVENIXLanguage.[Nothing]).Replace("####", ControlChars.NewLine)

        End If

    End Sub
    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        End
    End Sub
    Private Sub btnClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseHover


        btnClose.BackgroundImage = My.Resources.close1_hover
    End Sub
    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.BackgroundImage = My.Resources.close1
    End Sub
    Private Sub lblDragMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragMe.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Mouse capture is released first so the move message sent next can take over the
            ' drag.
            lblDragMe.Capture = False
            ' 0xA1 is the Win32 non-client left-button-down message, and hit-test 2 means the
            ' caption. Windows then drags the borderless form as if its title bar had been
            ' pressed.
            Dim msg As Message = Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub
    ''' <summary>
    ''' Puts the centre's IP in place of the "@@@@" placeholder in the configured connection string,
    ''' then inserts one Exams row. Each value is quote-escaped by SqlText and joined into the SQL
    ''' text. The result is whatever ExecuteNoneQuery reports.
    ''' </summary>
    Private Function UpdateMark(ByVal strCanName As String, ByVal strExamName As String, ByVal strMark As String, ByVal strDate As String, ByVal strValue As String) As Boolean
        Dim connStr As String = My.Settings.Torvatec_Server_con.Replace("@@@@", objGlobalCenter.Tcnt_IP)
        Return DBClass.ExecuteNoneQuery("Insert into Exams (exam_can_name,exam_exam_name,exam_mark,exam_date,exam_meta_data)" & _
                                        "Values ('" & SqlText(strCanName) & "','" & SqlText(strExamName) & "','" & SqlText(strMark) & "','" & SqlText(strDate) & "','" & SqlText(strValue) & "')", connStr)

    End Function
    ''' <summary>
    ''' Doubles each single quote so the value stays inside its SQL literal; for example, O'Hara
    ''' becomes O''Hara. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal strValue As String) As String
        If strValue Is Nothing Then
            Return ""
        End If
        Return strValue.Replace("'", "''")
    End Function
    Private Sub SaveCandidateMark()

        ' One generated key is used for all four fields and is stored as-is in exam_meta_data,
        ' beside the values encoded with it.
        Dim strMetaData As String = objAGCAencoding.GenerateDataKey
        Dim strCanName As String = objAGCAencoding.CompressText(objGlobalCandidate.CAN_Name, strMetaData)
        Dim strExamName As String = objAGCAencoding.CompressText(objGlobalExam.EXAM_ENGLISH_NAME, strMetaData)
        Dim strMark As String = objAGCAencoding.CompressText(CStr(objGlobalCandidate.Can_Mark), strMetaData)
        ' The date is fixed to month/day/year before encoding, so it does not depend on the
        ' machine's culture.
        Dim strDate As String = objAGCAencoding.CompressText(Format(Now, "MM/dd/yyyy"), strMetaData)

        Dim intErrorCount As Integer = 0
        Dim strPath As String = ""

        ' The folder is made if it is missing, as WriteXml needs it.
        strPath = Application.StartupPath & "\LocalData\Demo\Local Marks\"
        ' CreateDirectory does nothing if the folder already exists.
        My.Computer.FileSystem.CreateDirectory(strPath)

        If intErrorCount = 0 Then
            Dim dsData As New DataSet("TORVATEC-Demo")
            Dim tblMarks As New DataTable
            ' The table name becomes the XML element name, with spaces turned into hyphens; for
            ' example, "A B" becomes "A-B".
            tblMarks.TableName = objGlobalCandidate.CAN_Name.Replace(" ", "-")
            tblMarks.Columns.Add("exam_can_name", GetType(String))
            tblMarks.Columns.Add("exam_exam_name", GetType(String))
            tblMarks.Columns.Add("exam_mark", GetType(String))
            tblMarks.Columns.Add("exam_date", GetType(String))
            tblMarks.Columns.Add("exam_meta_data", GetType(String))

            Dim dr As DataRow = tblMarks.NewRow
            dr.Item("exam_can_name") = strCanName
            dr.Item("exam_exam_name") = strExamName
            dr.Item("exam_mark") = strMark
            dr.Item("exam_date") = strDate
            dr.Item("exam_meta_data") = strMetaData

            tblMarks.Rows.Add(dr)

            dsData.Tables.Add(tblMarks)

            ' WriteXml writes the single-row table under the TORVATEC-Demo root. It replaces any
            ' earlier file for the same candidate and exam name.
            dsData.WriteXml(strPath & "\LocalMark-" & objGlobalCandidate.CAN_Name & " - " & objGlobalExam.EXAM_ENGLISH_NAME & ".xml")


        End If

    End Sub
    ''' <summary>
    ''' Builds the report from the two global tables: one info row, plus four count rows that each
    ''' hold an Arabic and an English figure. The global tables must not already have these column
    ''' names, because Columns.Add throws on a duplicate name.
    ''' </summary>
    Private Sub SaveCandidateReport()
        Dim dsData As New DataSet("OnlineErrorReport")
        tblGlobalQuestionReportInfo.Columns.Add("rep_can_id", GetType(Long))
        tblGlobalQuestionReportInfo.Columns.Add("rep_can_code", GetType(String))
        tblGlobalQuestionReportInfo.Columns.Add("rep_can_name", GetType(String))
        tblGlobalQuestionReportInfo.Columns.Add("rep_computer_name", GetType(String))
        tblGlobalQuestionReportInfo.Columns.Add("rep_cct_id", GetType(String))
        tblGlobalQuestionReportInfo.Columns.Add("rep_exam", GetType(String))

        tblGlobalQuestionReport.Columns.Add("Description", GetType(String))
        tblGlobalQuestionReport.Columns.Add("CountAr", GetType(Integer))
        tblGlobalQuestionReport.Columns.Add("CountEn", GetType(Integer))


        ' This info row ties the report to the candidate, this computer, the global CCT id and the
        ' English exam name.
        Dim drInfo As DataRow = tblGlobalQuestionReportInfo.NewRow
        drInfo.Item("rep_can_id") = objGlobalCandidate.CAN_ID
        drInfo.Item("rep_can_code") = objGlobalCandidate.CAN_Code
        drInfo.Item("rep_can_name") = objGlobalCandidate.CAN_Name
        drInfo.Item("rep_computer_name") = My.Computer.Name
        drInfo.Item("rep_cct_id") = strGlobalCCTID
        drInfo.Item("rep_exam") = objGlobalExam.EXAM_ENGLISH_NAME
        tblGlobalQuestionReportInfo.Rows.Add(drInfo)

        ' Each count row pairs the Arabic-text count (CountAr) with the English-text count
        ' (CountEn) under one description.
        Dim drCorrect As DataRow = tblGlobalQuestionReport.NewRow
        drCorrect.Item("Description") = "CorrectWords"
        drCorrect.Item("CountAr") = intCorrectWordAr
        drCorrect.Item("CountEn") = intCorrectWord
        tblGlobalQuestionReport.Rows.Add(drCorrect)

        Dim drWrong As DataRow = tblGlobalQuestionReport.NewRow
        drWrong.Item("Description") = "WrongWords"
        drWrong.Item("CountAr") = intWrongWordAr
        drWrong.Item("CountEn") = intWrongWord
        tblGlobalQuestionReport.Rows.Add(drWrong)

        Dim drForget As DataRow = tblGlobalQuestionReport.NewRow
        drForget.Item("Description") = "ForgotWords"
        drForget.Item("CountAr") = intForgetWordAr
        drForget.Item("CountEn") = intForgetWord
        tblGlobalQuestionReport.Rows.Add(drForget)

        Dim drSpeedOfTyping As DataRow = tblGlobalQuestionReport.NewRow
        drSpeedOfTyping.Item("Description") = "TypingSpeed"
        drSpeedOfTyping.Item("CountAr") = intSpeedOfTypingAr
        drSpeedOfTyping.Item("CountEn") = intSpeedOfTyping
        tblGlobalQuestionReport.Rows.Add(drSpeedOfTyping)


        ' A DataTable can belong to only one DataSet at a time, so these global tables must not
        ' already be in another set.
        dsData.Tables.Add(tblGlobalQuestionReportInfo)
        dsData.Tables.Add(tblGlobalQuestionReport)
        WriteReportLocaly(dsData)

    End Sub
    ''' <summary>
    ''' The report file is named from the candidate and English exam name, so a second run for the
    ''' same pair overwrites it.
    ''' </summary>
    Private Sub WriteReportLocaly(ByVal dsData As DataSet)
        If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\LocalData\Demo\Exam Reports\") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\LocalData\Demo\Exam Reports\")
        End If
        dsData.WriteXml(Application.StartupPath & "\LocalData\Demo\Exam Reports\ErrorReport-" & objGlobalCandidate.CAN_Name & " - " & objGlobalExam.EXAM_ENGLISH_NAME & ".xml")
    End Sub
    ''' <summary>
    ''' Writes the same report to the "AGCAdata" share on the centre's IP, creating the folder on
    ''' that share if it is missing.
    ''' </summary>
    Private Sub WriteReportOnAdminPC(ByVal dsData As DataSet)
        If Not My.Computer.FileSystem.DirectoryExists("\\" & objGlobalCenter.Tcnt_IP & "\AGCAdata\Demo\Exam Reports") Then
            My.Computer.FileSystem.CreateDirectory("\\" & objGlobalCenter.Tcnt_IP & "\AGCAdata\Demo\Exam Reports")

        End If
        dsData.WriteXml("\\" & objGlobalCenter.Tcnt_IP & "\AGCAdata\Demo\Exam Reports\ErrorReport-" & objGlobalCandidate.CAN_Name & " - " & objGlobalExam.EXAM_ENGLISH_NAME & ".xml")
    End Sub
    ''' <summary>
    ''' Returns 2 below the pass mark and 3 at or above it; with a pass mark of 70, a 69 gives 2 and
    ''' a 70 gives 3.
    ''' </summary>
    Private Function GetPassStatus() As Integer
        If objGlobalCandidate.Can_Mark < objGlobalExam.EXAM_PASS_MARK Then
            Return 2
        Else
            Return 3
        End If
    End Function
    Private Sub HelpCandidate()
        ' Marks from five below the pass mark up to just under it are raised to the pass mark.
        ' With a pass mark of 70, a 66 becomes 70, a 64 stays 64, and a 70 is left unchanged.
        If objGlobalCandidate.Can_Mark >= objGlobalExam.EXAM_PASS_MARK - 5 And objGlobalCandidate.Can_Mark < objGlobalExam.EXAM_PASS_MARK Then
            objGlobalCandidate.Can_Mark = objGlobalExam.EXAM_PASS_MARK
        End If
    End Sub
#Region " Ar Populating "
    Private Sub Populate()
        BackgroundImage = My.Resources.result_ar
        lblCandName.Text = objGlobalKeys.GetKey("key_can_name", EVVENIXLanguage.[Nothing])
        lblExamNameH.Text = objGlobalKeys.GetKey("key_exam_name", EVVENIXLanguage.[Nothing])
        lblPassMarkH.Text = objGlobalKeys.GetKey("key_pass_mark", EVVENIXLanguage.[Nothing])
        lblYourMarkH.Text = objGlobalKeys.GetKey("key_mark", EVVENIXLanguage.[Nothing])
        lblNumberOfCorrectWordsH.Text = objGlobalKeys.GetKey("key_correct_words", EVVENIXLanguage.[Nothing])
        lblNumberOfWrongWordsH.Text = objGlobalKeys.GetKey("key_wrong_words", EVVENIXLanguage.[Nothing])
        lblNumberOfForgetWordsH.Text = objGlobalKeys.GetKey("key_forget_words", EVVENIXLanguage.[Nothing])
        lblTypingSpeedH.Text = objGlobalKeys.GetKey("key_typing_speed", EVVENIXLanguage.[Nothing])
        lblError.Text = objGlobalKeys.GetKey("key_network_error", EVVENIXLanguage.[Nothing])
        TableLayoutPanel1.RightToLeft = Windows.Forms.RightToLeft.Yes
        TableLayoutPanel2.RightToLeft = Windows.Forms.RightToLeft.Yes

        lblCopyrights.Text = objGlobalKeys.GetKey("key_copyrights", EVVENIXLanguage.Arabic).Replace("####", ControlChars.NewLine).Replace("[version]", My.Application.Info.Version.ToString)
        lblCopyrights.Font = New Font("Tahoma", 8, FontStyle.Regular)
        lblCopyrights.RightToLeft = Windows.Forms.RightToLeft.Yes
        lblResultDesc.RightToLeft = Windows.Forms.RightToLeft.Yes

        ' Top-level labels are forced to 8 pt Tahoma with their style kept. Any control with
        ' children is not restyled itself; its contents go to ChangeToArabicFont instead.
        For Each c As Control In Me.Controls
            If c.HasChildren Then
                ChangeToArabicFont(c)
            Else
                If TypeOf (c) Is Label Then
                    CType(c, Label).Font = New Font("Tahoma", 8, CType(c, Label).Font.Style)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first. Labels inside containers keep their own size and style
    ''' and only change to Tahoma, unlike top-level labels, which Populate sets to 8 pt.
    ''' </summary>
    Private Sub ChangeToArabicFont(ByVal subControl As Control)
        For Each c As Control In subControl.Controls
            If c.HasChildren Then
                ChangeToArabicFont(c)
            Else
                If TypeOf (c) Is Label Then
                    CType(c, Label).Font = New Font("Tahoma", (CType(c, Label).Font.Size), CType(c, Label).Font.Style)
                End If
            End If
        Next
    End Sub

#End Region

End Class

''' <summary>
''' Shows the signed-in candidate a list of up to eight exams as buttons built from a data table,
''' lets them pick one, and then launches the matching exam form. Each button's Tag carries an
''' ExamInfo copy; clicking a button stores it in CurrentExamInfo, which the start button later
''' reads. Starting a non-IT exam first runs PopulateParts, which loads the parts for the exam by
''' Windows version, checks their files and writes one history row per part before the exam form
''' opens. Arabic candidates get a right-to-left layout, applied by Populate after the buttons are
''' built.
''' </summary>
Public Class frmExamList

    ''' <summary>
    ''' Set to True once any exam button has been clicked.
    ''' </summary>
    Private boolselectExam As Boolean = False
    ''' <summary>
    ''' Holds a default ExamInfo (ExamID 0) until a button is clicked, so the start button does
    ''' nothing before a selection.
    ''' </summary>
    Dim CurrentExamInfo As ExamInfo
    Dim obj As New GetSDFData

    ''' <summary>
    ''' Kept so GetExamName and GetExamDuration can look rows up by texi_id after the list is built.
    ''' </summary>
    Dim tblExamsList As New DataTable

    Private Sub frmExamList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblCopyRight.Text = objGlobalKeys.GetKey("key_copyrights", EVVENIXLanguage.[Nothing]).Replace("####", vbCrLf).Replace("[version]", My.Application.Info.Version.ToString)
        Me.Text = My.Application.Info.Title + " " + My.Application.Info.Version.ToString
        Call PopulateCandidateExams()
        ' Populate runs after the buttons exist, so its right-to-left setting also covers the
        ' buttons already added to TableLayoutExams.
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            Call Populate()
        End If
        lblCamdNameVal.Text = objGlobalCandidate.CAN_Name
    End Sub

    Private Sub frmExamList_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Any area painted in the form's back color becomes see-through, leaving only the
        ' background image and the controls visible.
        Me.TransparencyKey = Me.BackColor
    End Sub

    Private Sub frmExamList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Returns to the login form and then releases this form, so a fresh list is built next
        ' time.
        frmLogin.Show()
        Me.Dispose()
    End Sub

    Private Sub btnClose_MouseHover(sender As Object, e As EventArgs) Handles btnClose.MouseHover
        btnClose.BackgroundImage = My.Resources.close1_hover
    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
        btnClose.BackgroundImage = My.Resources.close1
    End Sub

    Private Sub btnStartExam_MouseHover(sender As Object, e As EventArgs) Handles btnStartExam.MouseHover
        btnStartExam.BackgroundImage = My.Resources.button1_hover
    End Sub

    Private Sub btnStartExam_MouseLeave(sender As Object, e As EventArgs) Handles btnStartExam.MouseLeave
        btnStartExam.BackgroundImage = My.Resources.button1
    End Sub

    Private Sub btnStartExam_Click(sender As Object, e As EventArgs) Handles btnStartExam.Click
        Dim localVariable As String
        ' ExamID is an Integer, so comparing it with Nothing means comparing with 0, the value it
        ' has before any exam button is clicked.
        If Not CurrentExamInfo.ExamID = Nothing Then
            ' Message key 5 has its "@@@@" placeholder replaced by the upper-cased exam name, and
            ' the launch needs a Yes answer.
            localVariable = objGlobalKeys.GetKey(5, EVVENIXLanguage.[Nothing]).Replace("@@@@", CurrentExamInfo.ExamName.ToUpper())
            If EVVENIXMessage.Show(localVariable, MessageBoxButtons.YesNo, MessageBoxIcon.Question, FormStartPosition.CenterParent, False, "Message") = Windows.Forms.DialogResult.Yes Then
                strGlobalCCTID = CurrentExamInfo.CCTID
                objGlobalExam = New Exam()
                Dim objExam As New Exam(CurrentExamInfo.ExamID, strGlobalCCTID)
                If objGlobalExam Is Nothing Then Exit Sub
                objGlobalExam = objExam
                ' Must run before the branch below, which reads objGlobalCurrentExam as set from
                ' the exam just stored.
                Call GlobalSetCurrentExam()

                ' IT exams open directly; typing and all other exams first need PopulateParts to
                ' load and record their parts.
                If objGlobalCurrentExam = EVVENIXExams.IT Then
                    frmITExam.Show()
                    Me.Hide()

                ElseIf objGlobalCurrentExam = EVVENIXExams.Typing Then
                    Call PopulateParts()
                    frmTypingExam.Show()
                    Me.Hide()
                Else
                    Call PopulateParts()
                    frmExams.Show()
                    Me.Hide()
                End If
                ' Runs only after the confirmed exam form has been shown.
                Call Operations.DisableTskMngr()
            End If
        End If

    End Sub

    ''' <summary>
    ''' A value type, so each assignment or Tag read gives an independent copy, and changing one
    ''' copy does not change another.
    ''' </summary>
    Private Structure ExamInfo
        Private intExamID As Integer
        Public Property ExamID() As Integer
            Get
                Return intExamID
            End Get
            Set(ByVal value As Integer)
                intExamID = value
            End Set
        End Property

        Private strCCTID As String
        Public Property CCTID() As String
            Get
                Return strCCTID
            End Get
            Set(ByVal value As String)
                strCCTID = value
            End Set
        End Property

        Private imgSmallImage As Image
        Public Property SmallImage() As Image
            Get
                Return imgSmallImage
            End Get
            Set(ByVal value As Image)
                imgSmallImage = value
            End Set
        End Property

        Private imgLargeImage As Image
        Public Property LargeImage() As Image
            Get
                Return imgLargeImage
            End Get
            Set(ByVal value As Image)
                imgLargeImage = value
            End Set
        End Property

        Private strDurationTime As String
        Public Property DurationTime() As String
            Get
                Return strDurationTime
            End Get
            Set(ByVal value As String)
                strDurationTime = value
            End Set
        End Property

        Private strExamName As String
        Public Property ExamName() As String
            Get
                Return strExamName
            End Get
            Set(ByVal value As String)
                strExamName = value
            End Set
        End Property
    End Structure

    Private Sub btnSelectExam_Click(sender As Object, e As EventArgs)

        ' sender.tag is resolved at run time; the ExamInfo stored in the button's Tag is copied
        ' into CurrentExamInfo for the start button.
        CurrentExamInfo = sender.tag
        PictureBox1.Image = CType(sender.tag, ExamInfo).LargeImage
        lblExamDuration.Text = CType(sender.tag, ExamInfo).DurationTime

        DirectCast(sender, System.Windows.Forms.Button).Focus()
        ' Clearing every button's border first, then setting this one to 1, leaves only the
        ' selected exam outlined.
        ChangeBackColor()
        CType(sender, Button).FlatAppearance.BorderSize = 1
        boolselectExam = True
    End Sub

    Private Sub btnSelectExam_MouseLeave(sender As Object, e As EventArgs)
        ' The focused button is the selected one, so it keeps its outline and its large image when
        ' the mouse leaves it; any other button loses its outline.
        If DirectCast(sender, System.Windows.Forms.Button).Focused Then
            DirectCast(sender, System.Windows.Forms.Button).FlatAppearance.BorderSize = 1
            PictureBox1.Image = CType(sender.tag, ExamInfo).LargeImage
        Else
            CType(sender, Button).FlatAppearance.BorderSize = 0
        End If
    End Sub

    Private Sub btnSelectExam_MouseHover(sender As Object, e As EventArgs)
        CType(sender, Button).FlatAppearance.BorderSize = 1
        PictureBox1.Image = CType(sender.tag, ExamInfo).LargeImage
    End Sub


    ''' <summary>
    ''' Builds one docked button per exam row, in table order, into column 0 of TableLayoutExams,
    ''' one row per exam.
    ''' </summary>
    Private Sub PopulateCandidateExams()

        Dim intIndex As Integer = 0
        Dim objGetData As New GetSDFData
        Dim tblCandidateExams As DataTable
        tblCandidateExams = objGetData.GetEVVENIXExams
        tblExamsList = tblCandidateExams

        If Not tblCandidateExams Is Nothing Then
            If tblCandidateExams.Rows.Count >= 1 Then
                For Each rowCandidateExam As DataRow In tblCandidateExams.Rows
                    Dim obj As New ExamInfo
                    ' Every exam gets an empty CCTID here; the start button later copies it into
                    ' strGlobalCCTID.
                    obj.ExamID = CType(rowCandidateExam("texi_id"), Integer)
                    obj.CCTID = ""

                    obj.ExamName = IIf(objGlobalCandidate.CAN_Language = Language.Arabic, rowCandidateExam("texi_nameAR").ToString(), rowCandidateExam("texi_nameEN").ToString())
                    ' For a row with 45 in texi_DurationInMinutes this gives the duration key
                    ' text, a line break, then "45" and the minute key text.
                    obj.DurationTime = objGlobalKeys.GetKey("key_exam_duration", EVVENIXLanguage.[Nothing]) + vbCrLf & rowCandidateExam("texi_DurationInMinutes") & " " & objGlobalKeys.GetKey("key_minute", EVVENIXLanguage.[Nothing])
                    obj.SmallImage = GetSmallExamImage(obj.ExamID)
                    obj.LargeImage = SetPictureBoxPicture(obj.ExamID)

                    ' The control name is "btn" plus the exam name with its spaces removed, and
                    ' the Tag holds a boxed copy of obj.
                    Dim btnExam As New Button() With {
                    .Name = "btn" & obj.ExamName.Replace(" ", ""),
                    .Text = vbTab & vbTab & obj.ExamName,
                    .Anchor = (AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right),
                    .Tag = obj, .TextAlign = If(objGlobalCandidate.CAN_Language = Language.Arabic, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
                    }

                    ' Arabic gets Arial 10 bold and right-to-left text; every other language gets
                    ' Times New Roman 9.5 bold.
                    If objGlobalCandidate.CAN_Language = Language.Arabic Then
                        btnExam.Font = New Font("Arial", 10, FontStyle.Bold)
                        btnExam.RightToLeft = Windows.Forms.RightToLeft.Yes
                    Else
                        btnExam.Font = New Font("Times New Roman", 9.5, FontStyle.Bold)
                        btnExam.RightToLeft = Windows.Forms.RightToLeft.No
                    End If
                    btnExam.TextAlign = ContentAlignment.MiddleLeft
                    btnExam.ImageAlign = ContentAlignment.MiddleLeft
                    btnExam.ForeColor = System.Drawing.Color.LightCyan
                    btnExam.Cursor = Cursors.Default
                    btnExam.BackColor = Color.Transparent
                    btnExam.FlatStyle = FlatStyle.Flat
                    ' A flat border of 0 with transparent hover and press colors lets the hover
                    ' and click handlers show state through the border width alone.
                    btnExam.FlatAppearance.BorderSize = 0
                    btnExam.FlatAppearance.MouseDownBackColor = Color.Transparent
                    btnExam.FlatAppearance.MouseOverBackColor = Color.Transparent

                    btnExam.Image = GetSmallExamImage(CType(rowCandidateExam("texi_id"), Integer))
                    btnExam.Dock = DockStyle.Fill
                    btnExam.TextImageRelation = TextImageRelation.ImageBeforeText
                    ' Handlers are attached in code because the buttons are created at run time
                    ' and cannot use Handles clauses.
                    AddHandler btnExam.Click, AddressOf btnSelectExam_Click
                    AddHandler btnExam.MouseHover, AddressOf btnSelectExam_MouseHover

                    AddHandler btnExam.MouseLeave, AddressOf btnSelectExam_MouseLeave
                    Me.TableLayoutExams.Controls.Add(btnExam, 0, intIndex)
                    intIndex = intIndex + 1
                    ' At most eight buttons are added; any rows after the eighth are not shown.
                    If intIndex = 8 Then Exit For
                Next
                tblCandidateExams.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets the border width to 0 on every Button inside TableLayoutExams, ignoring any other
    ''' control type.
    ''' </summary>
    Private Sub ChangeBackColor() ' Impelemnt Changing Color of Exam Buttons when select exam
        For Each ctrl As Control In TableLayoutExams.Controls
            If TypeOf (ctrl) Is Button Then
                DirectCast(ctrl, System.Windows.Forms.Button).FlatAppearance.BorderSize = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' IDs n and n+8 share one picture, so ExamID 10 gives the same excel image as ExamID 2; any ID
    ''' outside 1–16 returns Nothing.
    ''' </summary>
    Private Function SetPictureBoxPicture(ExamID As Integer) As Image
        Dim imgImage As Image = Nothing
        If ExamID = 1 Or ExamID = 9 Then
            imgImage = My.Resources.access2
        ElseIf ExamID = 2 Or ExamID = 10 Then
            imgImage = My.Resources.excel
        ElseIf ExamID = 3 Or ExamID = 11 Then
            imgImage = My.Resources.iedownload
        ElseIf ExamID = 4 Or ExamID = 12 Then
            imgImage = My.Resources.access
        ElseIf ExamID = 5 Or ExamID = 13 Then
            imgImage = My.Resources.powerpoint
        ElseIf ExamID = 6 Or ExamID = 14 Then
            imgImage = My.Resources.word
        ElseIf ExamID = 7 Or ExamID = 15 Then
            imgImage = My.Resources.windows
        ElseIf ExamID = 8 Or ExamID = 16 Then
            imgImage = My.Resources.word
        End If
        Return imgImage
    End Function

    Private Sub Populate()
        Me.BackgroundImage = My.Resources.exam_list_ar
        Me.TableLayoutExams.RightToLeft = Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RightToLeft = Windows.Forms.RightToLeft.Yes
        Me.lblCopyRight.RightToLeft = Windows.Forms.RightToLeft.Yes
        lblCopyRight.Text = objGlobalKeys.GetKey("key_copyrights", EVVENIXLanguage.Arabic).Replace("####", vbCrLf).Replace("[version]", My.Application.Info.Version.ToString)
        lblName.Text = objGlobalKeys.GetKey("key_can_name", EVVENIXLanguage.[Nothing])
        btnStartExam.Text = objGlobalKeys.GetKey("key_start_exam", EVVENIXLanguage.[Nothing])
        Dim myfont As New Font("Tahoma", 8, FontStyle.Regular)
        lblExamDuration.Font = myfont
        ' Fixed Arabic prompt, shown until an exam click replaces it with that exam's duration
        ' text.
        lblExamDuration.Text = "اختر الامتحان"
        btnStartExam.Font = myfont
        lblCopyRight.Font = myfont
    End Sub

    Private Function GetExamName(ByVal intExamID As Integer) As String
        Dim strExamName As String
        If objGlobalCandidate.CAN_Language = Language.Arabic Then
            ' The filter reads, for example, "texi_id = 5", and (0) takes the first match; if no
            ' row matches, indexing the empty result throws.
            strExamName = tblExamsList.Select("texi_id = " & intExamID)(0)("texi_nameAR")
        Else
            strExamName = tblExamsList.Select("texi_id = " & intExamID)(0)("texi_nameEN")
        End If
        Return strExamName
    End Function

    Private Function GetExamDuration(ByVal intExamID As Integer) As Integer
        ' The DataRow value is converted to Integer on return, so a non-numeric duration throws.
        Return tblExamsList.Select("texi_id = " & intExamID)(0)("texi_DurationInMinutes")
    End Function

    ''' <summary>
    ''' IDs are paired the same way as SetPictureBoxPicture; an ID outside 1–16 leaves the button
    ''' without an icon.
    ''' </summary>
    Private Function GetSmallExamImage(ByVal ExamID As Integer) As Image
        Dim img As Image = Nothing
        Select Case ExamID
            Case 1, 9
                img = My.Resources.Access_Icon
            Case 2, 10
                img = My.Resources.Excel_Icon
            Case 3, 11
                img = My.Resources.Internet_Icon
            Case 4, 12
                img = My.Resources.IT_Icon
            Case 5, 13
                img = My.Resources.Powerpoint_Icon
            Case 6, 14
                img = My.Resources.Word_Icon
            Case 7, 15
                img = My.Resources.Windows_Icon
            Case 8, 16
                img = My.Resources.Word_Icon
        End Select
        Return img
    End Function

    ''' <summary>
    ''' Loads the current exam's parts, stops the whole application if they are missing or their
    ''' files fail the check, and otherwise records one history row per part.
    ''' </summary>
    Private Sub PopulateParts()
        Dim objGetData As New GetSDFData()
        Dim tblParts As DataTable = Nothing
        Dim examid As Integer
        examid = objGlobalExam.EXAM_ID

        ' Exam 3 looks up its parts under ID 11, while the history rows below still use EXAM_ID 3.
        If objGlobalExam.EXAM_ID = 3 Then
            examid = 11
        End If

        ' Version 6.1 is Windows 7; any other 6.x version uses the second query, and version 10 or
        ' a Unix platform uses the third.
        If Environment.OSVersion.Version.Major = 6 And Environment.OSVersion.Version.Minor = 1 Then
            If objGlobalExam.EXAM_ID = 6 Or objGlobalExam.EXAM_ID = 14 Then
                ' For exams 6 and 14 this switches the shared candidate language to Arabic for the
                ' rest of the session, not just for this query.
                objGlobalCandidate.CAN_Language = Language.Arabic
            End If
            tblParts = objGetData.GetEVVENIXITWin7ExamParts(objGlobalExam.EXAM_PARTS_NO, examid, objGlobalCandidate.CAN_Language)

        ElseIf Environment.OSVersion.Version.Major = 6 Then
            If objGlobalExam.EXAM_ID = 6 Or objGlobalExam.EXAM_ID = 14 Then
                objGlobalCandidate.CAN_Language = Language.Arabic
            End If
            tblParts = objGetData.GetEVVENIXITWin8_1ExamParts(objGlobalExam.EXAM_PARTS_NO, examid, objGlobalCandidate.CAN_Language)

        ElseIf Environment.OSVersion.Version.Major = 10 Or Environment.OSVersion.Platform = PlatformID.Unix Then
            If objGlobalExam.EXAM_ID = 6 Or objGlobalExam.EXAM_ID = 14 Then
                objGlobalCandidate.CAN_Language = Language.Arabic
            End If
            tblParts = objGetData.GetEVVENIXITWin10ExamParts(objGlobalExam.EXAM_PARTS_NO, examid, objGlobalCandidate.CAN_Language)

        Else
            ' Any other OS version shows message key 46, and End then stops the process at once.
            EVVENIXMessage.Show(objGlobalKeys.GetKey(46, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Error, FormStartPosition.CenterParent, False, "Message")
            End

        End If

        If tblParts IsNot Nothing Then
            For Each rowExamPart As DataRow In tblParts.Rows

                ' For exams 6 and 14, a part at level 1 sets intArabicPartTime to 10, and a part
                ' at any other level sets intEnglishPartTime to 5.
                If CBool(rowExamPart("texp_texi_id_examsInfo") = 6 Or rowExamPart("texp_texi_id_examsInfo") = 14) Then
                    If rowExamPart("texp_aol_id_partLevelId") = 1 Then
                        intArabicPartTime = 10
                    Else
                        intEnglishPartTime = 5
                    End If
                End If
            Next
        End If

        Dim objDB As New GetSDFData
        ' Fewer rows than EXAM_PARTS_NO, including none, shows message key 18 and ends the
        ' application.
        If tblParts.Rows.Count = 0 Or tblParts.Rows.Count < objGlobalExam.EXAM_PARTS_NO Then
            EVVENIXMessage.Show(objGlobalKeys.GetKey(18, EVVENIXLanguage.[Nothing]), MessageBoxButtons.OK, MessageBoxIcon.Error, FormStartPosition.CenterParent, False, "Message")
            End
        End If

        ' Collects the texp_id of every returned row, in table order.
        Dim arrlistGeneratedRandomPartsIDs As New ArrayList

        For Each rowExamPart As DataRow In tblParts.Rows
            arrlistGeneratedRandomPartsIDs.Add(rowExamPart("texp_id"))
        Next

        Dim strTempMessage As String
        If Not GlobalCheckExamFiles(arrlistGeneratedRandomPartsIDs) Then
            strTempMessage = ""
            For Each ID As String In arrlistGeneratedRandomPartsIDs
                strTempMessage = strTempMessage & ID & ", "
            Next
            ' For IDs 4 and 7 the text "4, 7, " loses its last comma and becomes "4, 7 " before
            ' replacing "@@@" in message key 8.
            strTempMessage = strTempMessage.Remove(strTempMessage.Length - 2, 1)
            EVVENIXMessage.Show(objGlobalKeys.GetKey(8, EVVENIXLanguage.[Nothing]).Replace("@@@", strTempMessage), MessageBoxButtons.OK, MessageBoxIcon.Warning, FormStartPosition.CenterScreen, False, "Message")
            End
        End If

        For Each PartID As Integer In arrlistGeneratedRandomPartsIDs
            ' Every part gets its own history row with the same candidate, start time, duration
            ' and exam ID.
            objDB.InsertExamHistory(objGlobalCandidate.CAN_ID, Now, 0.0, objGlobalExam.EXAM_TIME_DURATION, objGlobalExam.EXAM_ID, PartID, False)
        Next

    End Sub

    ''' <summary>
    ''' Adds the texp_id of one randomly chosen row that arrList does not already hold, and does
    ''' nothing for an empty array. It keeps drawing until it finds such a row, so at least one
    ''' row's texp_id must be missing from arrList or the loop never ends.
    ''' </summary>
    Private Sub FillRandomPart(ByVal rowsParts() As DataRow, ByRef arrList As ArrayList)
        If rowsParts.Length > 0 Then
            Dim rndGenerator As New Random
            Dim rowRandomPatr As DataRow
            Dim index As Integer
            Do
                index = rndGenerator.Next(rowsParts.Length)
                rowRandomPatr = rowsParts(index)
            Loop While arrList.Contains(rowRandomPatr("texp_id"))
            arrList.Add(rowRandomPatr("texp_id"))
        End If
    End Sub

End Class

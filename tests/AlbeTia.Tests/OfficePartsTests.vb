Imports System.IO.Compression
Imports System.Text.RegularExpressions

''' <summary>
''' A Word, an Excel and a PowerPoint part started as the exam bar starts them (the exam file unpacked), the
''' candidate's work made from the exam file and opened in the stand-in, then corrected: once done right, once
''' with one fault.
''' </summary>
Public Class OfficePartsTests

    ''' <summary>Starts the part for a new candidate of this language, in an exam of one part.</summary>
    Private Shared Function Start(intPart As Integer, enmLanguage As Language) As PartsBase
        NewCandidateInOnePartExam(enmLanguage)
        Dim objPart As PartsBase = GetType(PartsBase).Assembly.CreateInstance("AlbeTia.Part_" & intPart)
        objPart.StartPart(intPart)
        Return objPart
    End Function

    ''' <summary>Edits one XML part of an Office file in place.</summary>
    Private Shared Sub Edit(strPath As String, strPart As String, fnEdit As Func(Of String, String))
        Using objZip As New ZipArchive(IO.File.Open(strPath, IO.FileMode.Open), ZipArchiveMode.Update)
            Dim objEntry = objZip.GetEntry(strPart), strXml As String
            Using objReader As New IO.StreamReader(objEntry.Open())
                strXml = objReader.ReadToEnd()
            End Using
            objEntry.Delete()
            Using objWriter As New IO.StreamWriter(objZip.CreateEntry(strPart).Open())
                objWriter.Write(fnEdit(strXml))
            End Using
        End Using
    End Sub

    ''' <summary>Corrects the part; checks there is a report row for each of its sub-questions and gives those reported wrong.</summary>
    Private Shared Function Correct(objPart As PartsBase, intPart As Integer, intFirst As Integer, intLast As Integer) As Long()
        objPart.CorrectPart(intPart)
        Dim arrRows = tblGlobalQuestionReport.Rows.Cast(Of DataRow)
        Assert.AreEqual(Enumerable.Range(intFirst, intLast - intFirst + 1), arrRows.Select(Function(r) CInt(r("rep_sub_ques_id"))).OrderBy(Function(i) i))
        Return arrRows.Where(Function(r) Not r("rep_answer")).Select(Function(r) CLng(r("rep_sub_ques_id"))).ToArray()
    End Function

    <Test>
    Public Sub AWordPartMarksTheCandidatesDocument()
        For Each bolFault In {False, True}
            Dim objPart = Start(7, Language.Arabic)
            ' Retitled, a phrase reworded, a paragraph with a reflection (not in the faulty work), today's date
            ' at the end, saved as a template.
            Dim strDoc = strArabicFolderPath & "\تعزيز برامج التعاون المشترك.dotx"
            IO.File.Copy(strArabicFolderPath & "\التعاون المشترك.docx", strDoc)
            Const RUN = "</w:rPr><w:t xml:space=""preserve"">وأثنى"
            Edit(strDoc, "word/document.xml", Function(x) x.Replace(">التعاون المشترك<", ">تعزيز برامج التعاون المشترك<").Replace("الخبرة والتعاون المشترك", "المعرفة والتبادل الثقافي") _
                .Replace(RUN, If(bolFault, "", "<w14:reflection w14:sy=""-100000"" w14:algn=""bl""/>") & RUN) _
                .Replace("</w:p><w:sectPr>", $"</w:p><w:p><w:r><w:t>{Now.Day}/{Now.Month}/{Now.Year}</w:t></w:r></w:p><w:sectPr>"))
            objWordApplication.Documents.Open(strDoc)
            Assert.AreEqual(If(bolFault, {66L}, {}), Correct(objPart, 7, 63, 68))
            Assert.AreEqual(If(bolFault, 84, 100), objGlobalCandidate.Can_Mark)
        Next
    End Sub

    <Test>
    Public Sub AWordPartMarksTheDocumentAsSavedAfterThePartOpenedIt()
        Dim objPart = Start(1, Language.Arabic)
        ' The part opened the exam file; the candidate retitles its heading and saves it in place.
        Edit(strArabicFolderPath & "\اعتماد الشهادة الدولية.docx", "word/document.xml", Function(x) x.Replace(">النجار لتقنية المعلومات<", ">شهادة سامر النجار في مهارات تقنية المعلومات<"))
        Assert.AreEqual({2L, 3L, 4L, 5L, 6L, 7L, 8L}, Correct(objPart, 1, 1, 8))
    End Sub

    ''' <summary>Word as it answers while one of its dialogs is open: it turns the first calls away.</summary>
    Public Class BusyWord
        Public objWord As Object, intRejections As Integer = 1
        Public ReadOnly Property Documents As Object
            Get
                intRejections -= 1
                If intRejections >= 0 Then Throw New Runtime.InteropServices.COMException("Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))")
                Return objWord.Documents
            End Get
        End Property
    End Class

    <Test>
    Public Sub AWordPartWaitsForABusyWordAndReportsEachSubQuestionOnce()
        Dim objPart = Start(1, Language.Arabic)
        Edit(strArabicFolderPath & "\اعتماد الشهادة الدولية.docx", "word/document.xml", Function(x) x.Replace(">النجار لتقنية المعلومات<", ">شهادة سامر النجار في مهارات تقنية المعلومات<"))
        ' The candidate answers the part's message that Word is busy, and the part tries again.
        objWordApplication = New BusyWord With {.objWord = objWordApplication}
        AnswerMessages(DialogResult.OK)
        Assert.AreEqual({2L, 3L, 4L, 5L, 6L, 7L, 8L}, Correct(objPart, 1, 1, 8))
        Assert.AreEqual(1, MessageTexts.Count)
    End Sub

    ''' <summary>PowerPoint as it answers while one of its dialogs is open: it turns away the second call.</summary>
    Public Class BusyPowerPoint
        Public objPowerPoint As Object, intCalls As Integer
        Public ReadOnly Property Presentations As Object
            Get
                intCalls += 1
                If intCalls = 2 Then Throw New Runtime.InteropServices.COMException("Call was rejected by callee. (Exception from HRESULT: 0x80010001 (RPC_E_CALL_REJECTED))")
                Return objPowerPoint.Presentations
            End Get
        End Property
    End Class

    <Test>
    Public Sub APowerPointPartTurnedAwayWhileLookingForThePresentationGradesItAgain()
        Dim objPart = Start(13, Language.Arabic)
        ' The first point of slide 3 moved to the end of slide 2, saved in place.
        Const MOVED = "<a:p><a:pPr algn=""r"" rtl=""1""/><a:r><a:rPr lang=""ar-SA""/><a:t>تسجيل العلامات التجارية</a:t></a:r></a:p>"
        Dim strShow = strArabicFolderPath & "\مؤسسة النخبة للاستشارات.pptx"
        Edit(strShow, "ppt/slides/slide3.xml", Function(x) x.Replace(MOVED, ""))
        Edit(strShow, "ppt/slides/slide2.xml", Function(x) x.Replace("</p:txBody></p:sp></p:spTree>", MOVED & "</p:txBody></p:sp></p:spTree>"))
        objPowerApplication = New BusyPowerPoint With {.objPowerPoint = objPowerApplication}
        AnswerMessages(DialogResult.OK)
        Assert.AreEqual({121L, 122L, 123L, 124L}, Correct(objPart, 13, 120, 124))
        Assert.AreEqual(20, objGlobalCandidate.Can_Mark)
        Assert.AreEqual(1, MessageTexts.Count)
    End Sub

    <Test>
    Public Sub AnExcelPartMarksTheCandidatesWorkbook()
        For Each bolFault In {False, True}
            Dim objPart = Start(91, Language.English)
            ' Titles in A1 and E1 in bold 16, revenue formulas in D3:D8 in Jordanian dinars (the faulty work:
            ' plain numbers), the notes in A9:A10 bold blue, the draft note in A16 cleared, saved under a new name.
            Dim strBook = strEnglishFolderPath & "\planning and innovation skills.xlsx"
            IO.File.Copy(strEnglishFolderPath & "\Innovation Skills.xlsx", strBook)
            Edit(strBook, "xl/styles.xml", Function(x) x.Replace("<fonts", "<numFmts><numFmt numFmtId=""164"" formatCode=""[$JOD] #,##0.00""/></numFmts><fonts") _
                .Replace("</fonts>", "<font><b/><sz val=""16""/></font><font><b/><color indexed=""30""/></font></fonts>") _
                .Replace("</cellXfs>", $"<xf fontId=""3""/><xf fontId=""4""/><xf numFmtId=""{If(bolFault, 4, 164)}""/></cellXfs>"))
            Edit(strBook, "xl/sharedStrings.xml", Function(x) x.Replace(">Training Courses<", ">training courses of 2009<"))
            Edit(strBook, "xl/worksheets/sheet1.xml", Function(x) Regex.Replace(x, "<c r=""C(\d)""><v>\d+</v></c>", "$0<c r=""D$1"" s=""6""><f>B$1*C$1</f></c>") _
                .Replace("<c r=""A1"" t=""s""><v>0</v></c>", "<c r=""A1"" s=""4"" t=""s""><v>0</v></c><c r=""E1"" s=""4"" t=""inlineStr""><is><t>reviewed</t></is></c>") _
                .Replace("r=""A9""", "r=""A9"" s=""5""").Replace("r=""A10""", "r=""A10"" s=""5""").Replace("<c r=""A16"" t=""s""><v>13</v></c>", ""))
            ' Saved under the new name, the workbook is Excel's only one.
            objExcelApplication.Quit()
            objExcelApplication.Workbooks.Open(strBook)
            Assert.AreEqual(If(bolFault, {1140L}, {}), Correct(objPart, 91, 1135, 1144))
            Assert.AreEqual(If(bolFault, 90, 100), objGlobalCandidate.Can_Mark)
        Next
    End Sub

    <Test>
    Public Sub APowerPointPartMarksTheCandidatesPresentation()
        For Each bolFault In {False, True}
            Dim objPart = Start(107, Language.English)
            ' A point moved from slide 3 to slide 2, every slide numbered, slide 4 laid out as a title slide (not
            ' in the faulty work), landscape slides, saved as a show.
            Dim strShow = strEnglishFolderPath & "\intellectual property.ppsx"
            IO.File.Copy(strEnglishFolderPath & "\Contoso Intellectual Proprty.pptx", strShow)
            Const MOVED = "<a:p><a:r><a:rPr lang=""en-US""/><a:t>Registration of trademarks</a:t></a:r></a:p>"
            For intSlide = 1 To 4
                Edit(strShow, "ppt/slides/slide" & intSlide & ".xml", Function(x) x.Replace(MOVED, "").Replace("Patent registration</a:t></a:r></a:p>", "Patent registration</a:t></a:r></a:p>" & MOVED) _
                    .Replace("</p:spTree>", "<p:sp><p:nvSpPr><p:cNvPr id=""9"" name=""Slide Number""/><p:cNvSpPr/><p:nvPr><p:ph type=""sldNum""/></p:nvPr></p:nvSpPr><p:spPr/></p:sp></p:spTree>"))
            Next
            If Not bolFault Then Edit(strShow, "ppt/slides/_rels/slide4.xml.rels", Function(x) x.Replace("slideLayout2", "slideLayout1"))
            Edit(strShow, "ppt/presentation.xml", Function(x) x.Replace("<p:sldSz cx=""6858000"" cy=""9144000""/>", "<p:sldSz cx=""9144000"" cy=""6858000""/>"))
            ' Saved under the new name, the show is PowerPoint's only presentation.
            objPowerApplication.Quit()
            objPowerApplication.Presentations.Open(strShow)
            Assert.AreEqual(If(bolFault, {1329L}, {}), Correct(objPart, 107, 1326, 1330))
            Assert.AreEqual(If(bolFault, 80, 100), objGlobalCandidate.Can_Mark)
        Next
    End Sub

End Class

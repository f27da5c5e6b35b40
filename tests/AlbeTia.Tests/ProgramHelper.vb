Imports System.Reflection

''' <summary>
''' Answers the program's message boxes as a candidate would and keeps their texts, and runs code in
''' a domain where the program itself is the entry assembly (for ObjectFinder and CreateObject).
''' </summary>
Public Module ProgramHelper

    Public MessageAnswer As DialogResult = DialogResult.OK
    Public ReadOnly MessageTexts As New List(Of String)
    Private WithEvents tmrMessages As Timer

    ''' <summary>From now on every message box is answered with enmAnswer; the texts seen so far are cleared.</summary>
    Public Sub AnswerMessages(ByVal enmAnswer As DialogResult)
        MessageAnswer = enmAnswer
        MessageTexts.Clear()
        If tmrMessages Is Nothing Then tmrMessages = New Timer With {.Interval = 100, .Enabled = True}
    End Sub

    Private Sub tmrMessages_Tick(sender As Object, e As EventArgs) Handles tmrMessages.Tick
        For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim fldText As FieldInfo = frmOpen.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If fldText IsNot Nothing AndAlso frmOpen.Visible Then
                MessageTexts.Add(fldText.GetValue(frmOpen))
                frmOpen.DialogResult = MessageAnswer
            End If
        Next
    End Sub

    ''' <summary>Clicks a button of the form (its own field, private ones too) as the candidate does.</summary>
    Public Sub Click(ByVal frm As Form, ByVal strButton As String)
        CType(frm.GetType().GetProperty(strButton, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Button).PerformClick()
    End Sub

    ''' <summary>Shows the File tab of the form's ribbon, where Save As is.</summary>
    Public Sub ShowFileTab(ByVal frm As Form)
        ShowPage(frm.GetType().GetProperty("tabCtrlMainMenu", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), "tabFile")
    End Sub

    ''' <summary>Selects the navigator's page of this name.</summary>
    Public Sub ShowPage(ByVal navPages As ComponentFactory.Krypton.Navigator.KryptonNavigator, ByVal strName As String)
        navPages.SelectedPage = navPages.Pages.Cast(Of ComponentFactory.Krypton.Navigator.KryptonPage).First(Function(p) p.Name = strName)
    End Sub

    ''' <summary>Types strFont in the form's font box and leaves it; gives the box's text then.</summary>
    Public Function LeaveFontBox(ByVal frm As Form, ByVal strFont As String) As String
        Dim ddlFont As Control = frm.GetType().GetProperty("ddlFont", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
        ddlFont.Text = strFont
        ddlFont.GetType().GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ddlFont, {EventArgs.Empty})
        Return ddlFont.Text
    End Function

    ''' <summary>Once the Save As dialog (Mono's file dialog) shows, types strPath as the file name and presses Save.</summary>
    Public Sub SaveAsWhenShown(ByVal strPath As String)
        Dim tmrWait As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler tmrWait.Tick, Sub()
                                     Dim frmDialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm")
                                     If frmDialog Is Nothing Then Exit Sub
                                     tmrWait.Dispose()
                                     Dim dlgSave As FileDialog = frmDialog.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frmDialog)
                                     CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlgSave), ComboBox).Text = strPath
                                     CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlgSave), Button).PerformClick()
                                 End Sub
    End Sub

    ''' <summary>Makes the SQLite file strPath anew from these scripts of src/DB (the exam databases' own scripts).</summary>
    Public Sub MakeDbFromScripts(ByVal strPath As String, ParamArray arrScripts() As String)
        IO.File.Delete(strPath)
        Dim strDir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(strDir, "src", "DB"))
            strDir = IO.Path.GetDirectoryName(strDir.TrimEnd("/"c))
        Loop
        Dim strReads As String = String.Concat(arrScripts.Select(Function(s) " "".read " & IO.Path.Combine(strDir, "src", "DB", s) & """"))
        Dim p = Process.Start(New ProcessStartInfo("sqlite3", "-bail """ & strPath & """" & strReads) With {.UseShellExecute = False})
        p.WaitForExit()
        Assert.AreEqual(0, p.ExitCode)
    End Sub

    ''' <summary>A new candidate of this language in an exam of one part, with an empty question report as frmLogin makes it.</summary>
    Public Sub NewCandidateInOnePartExam(ByVal enmLanguage As Language)
        objGlobalCandidate = New Candidate() With {.CAN_Language = enmLanguage}
        objGlobalExam = New Exam() With {.EXAM_PARTS_NO = 1}
        frmLogin.NewQuestionReport()
    End Sub

    ''' <summary>
    ''' Starts the program (AlbeTia.exe) in its own domain, runs objAction there once the login is up,
    ''' then closes the program. objAction passes its results back with AppDomain.SetData; they are
    ''' returned by name.
    ''' </summary>
    Public Function RunInProgram(ByVal objAction As CrossAppDomainDelegate, ParamArray arrNames() As String) As Object()
        Dim strBase As String = AppDomain.CurrentDomain.BaseDirectory
        Dim domProgram As AppDomain = AppDomain.CreateDomain("program", Nothing, New AppDomainSetup With {.ApplicationBase = strBase, .ConfigurationFile = strBase & "AlbeTia.exe.config"})
        Dim thrProgram As New Threading.Thread(Sub() domProgram.ExecuteAssembly(strBase & "AlbeTia.exe"))
        thrProgram.Start()
        Try
            For intWait As Integer = 1 To 100
                Threading.Thread.Sleep(200)
                domProgram.DoCallBack(AddressOf CountForms)
                If CInt(domProgram.GetData("forms")) > 0 Then Exit For
            Next
            domProgram.DoCallBack(objAction)
            Return arrNames.Select(Function(n) domProgram.GetData(n)).ToArray()
        Finally
            domProgram.DoCallBack(AddressOf QuitProgram)
            thrProgram.Join(10000)
            AppDomain.Unload(domProgram)
        End Try
    End Function

    ''' <summary>Closes the program from its own thread, as its last window would.</summary>
    Private Sub QuitProgram()
        ' The windows the test opened on its own thread are closed there, so the program's thread ends only its own.
        For Each frmTest As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) Not f.InvokeRequired).ToArray()
            frmTest.Close()
        Next
        Application.OpenForms(0).BeginInvoke(New MethodInvoker(AddressOf Application.Exit))
    End Sub

    Private Sub CountForms()
        AppDomain.CurrentDomain.SetData("forms", Application.OpenForms.Count)
    End Sub

End Module

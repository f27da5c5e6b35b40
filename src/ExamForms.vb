' Locks down an exam desktop and lays out its windows. It removes the Close item from the system
' menu of this program's forms, and of any top-level window whose caption contains given text.
' SetLocationsOnScreen is the main path: it stretches the exam form along the bottom of the screen
' and arranges the Office application chosen by objGlobalCurrentExam. It then waits until a window
' with a matching caption exists and hands that caption to DisableMsCloseButton, which finds
' windows through ObtainWindowHandle. The other shared routines enable or disable one command bar
' control, or swap the clipboard for a logo image when Print Screen is reported.
Imports System
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Drawing

Public Class ExamForms


    ''' <summary>
    ''' With MF_BYPOSITION, RemoveMenu reads its position argument as a zero-based index rather than
    ''' a command ID, which lets both close-button routines target the last item by count.
    ''' </summary>
    Const MF_BYPOSITION = &H400
    Const MF_DISABLED = &H2

    ''' <summary>
    ''' The result is nonzero when the key is down now or was pressed since the previous call, and
    ''' both cases count in the key scan below.
    ''' </summary>
    Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Keys) As Integer

    Private Declare Function GetSystemMenu Lib "user32" _
           (ByVal hwnd As Integer, _
            ByVal revert As Integer) As Integer

    Private Declare Function GetMenuItemCount Lib "user32" _
           (ByVal menu As Integer) As Integer

    Private Declare Function RemoveMenu Lib "user32" _
           (ByVal menu As Integer, _
            ByVal position As Integer, _
            ByVal flags As Integer) As Integer

    Private Declare Function DrawMenuBar Lib "user32" _
           (ByVal hwnd As Integer) As Integer

    Private Declare Function FormatMessageA Lib "kernel32" _
           (ByVal flags As Integer, _
            ByRef sourceObject As Object, _
            ByVal messageID As Integer, _
            ByVal languageID As Integer, _
            ByVal buffer As String, _
            ByVal size As Integer, ByRef Arguments As Integer) As Integer

    Declare Function GetForegroundWindow Lib "user32" () As Integer

    Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hWnd As Integer, ByVal lpString As String, ByVal nMaxCount As Integer) As Integer

    Declare Function GetWindow Lib "user32" (ByVal hWnd As Integer, ByVal uCmd As Integer) As Integer

    Declare Function SetWindowPos Lib "user32.dll" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer


    ''' <summary>
    ''' Removes the last system menu item of the form, the Close entry on a standard window menu,
    ''' and redraws the title bar so the change shows at once.
    ''' </summary>
    Public Shared Sub DisableCloseButton(form As Form)

        Dim hSysMenu As Integer 'handle to system menu
        Try
            hSysMenu = GetSystemMenu(form.Handle.ToInt32, 0)
        Catch ex As EntryPointNotFoundException
            Exit Sub ' user32 has no system menu here (Mono): the close button stays
        End Try

        Dim cnt As Integer
        cnt = GetMenuItemCount(hSysMenu) 'get number of system menu items
        ' RemoveMenu returns zero on failure, which VB reads as False, so the title bar is redrawn
        ' only after an item was really removed.
        If RemoveMenu(hSysMenu, cnt - 1, MF_DISABLED Or MF_BYPOSITION) Then 'remove last menu item, i.e the close item, and reregister system menu
            Call DrawMenuBar(form.Handle.ToInt32)
        End If

    End Sub

    ''' <summary>
    ''' Applies the same last-item removal to each window that ObtainWindowHandle finds with strName
    ''' in its caption.
    ''' </summary>
    Public Shared Sub DisableMsCloseButton(Optional ByVal strName As String = "Microsoft")

        Dim lngOwnerHandle As Integer
        Dim arrOwnerHandles As ArrayList

        Dim hSysMenu As Integer 'handle to system menu
        Dim cnt As Integer


        arrOwnerHandles = ObtainWindowHandle(strName)

        For Each lngOwnerHandle In arrOwnerHandles
            hSysMenu = GetSystemMenu(lngOwnerHandle, 0)
            cnt = GetMenuItemCount(hSysMenu) 'get number of system menu items
            If RemoveMenu(hSysMenu, cnt - 1, MF_DISABLED Or MF_BYPOSITION) Then 'remove last menu item, i.e the close item, and reregister system menu
                Call DrawMenuBar(lngOwnerHandle)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills a 999-character buffer with the system text for the error code, strips carriage
    ''' returns and line feeds, and keeps only the text before the first null character.
    ''' </summary>
    Private Shared Function FormatMessage(ByVal [error] As Integer) As String

        Dim message As String
        Const FORMAT_MESSAGE_FROM_SYSTEM = &H1000

        message = Space(999)

        Call FormatMessageA(FORMAT_MESSAGE_FROM_SYSTEM, 0, [error], 0, message, 999, 0)

        FormatMessage = Replace(Replace(message, vbCr, ""), vbLf, "")
        FormatMessage = FormatMessage.Substring(0, FormatMessage.IndexOf(ChrW(0)))
    End Function

    ''' <summary>
    ''' Starts at the foreground window and follows GW_NEXT (2) down the z-order, collecting each
    ''' handle whose caption contains lpstrCaption; windows above the foreground one are not
    ''' visited. For example, a caption "Book1 - Excel" searched for "Excel" gives InStr 9, so that
    ''' handle is added.
    ''' </summary>
    Private Shared Function ObtainWindowHandle(ByVal lpstrCaption As String) As ArrayList

        Dim lngTempCurrentWindow As Integer
        Const conGW_NEXT = 2
        Const conNAME_LENGTH = 255
        Dim intNameLen As Integer
        Dim strTempWindowText As String
        Dim arrWindowHandles As New ArrayList

        lngTempCurrentWindow = GetForegroundWindow()

        Do While lngTempCurrentWindow <> 0 'continue till last window is obtained
            strTempWindowText = Space(conNAME_LENGTH)
            intNameLen = GetWindowText(lngTempCurrentWindow, strTempWindowText, conNAME_LENGTH)
            ' A blank buffer, or one whose first trimmed character is null, means the window has
            ' no caption, so it is skipped before the substring test.
            If Len(Trim(strTempWindowText)) <> 0 AndAlso _
               Asc(Trim(strTempWindowText)) <> 0 Then
                'ignore the application windows that has empty captions
                If InStr(Left(strTempWindowText, intNameLen), lpstrCaption) <> 0 Then
                    'add the handle of the specified window to the array
                    arrWindowHandles.Add(lngTempCurrentWindow)
                End If
            End If
            lngTempCurrentWindow = GetWindow(lngTempCurrentWindow, conGW_NEXT) 'get handle of next window
        Loop
        ObtainWindowHandle = arrWindowHandles
    End Function
    ''' <summary>
    ''' Places the exam form full width with its top at screen height minus form height minus 30. On
    ''' a 1920x1080 screen with a 100-pixel form, that top is 950. Internet and IT exams stop after
    ''' this step.
    ''' </summary>
    Public Shared Sub SetLocationsOnScreen(objForm As Form, Optional objMicrosoftWindow As Object = Nothing)

        Const cwxlMaximized = -4143
        Const SWNORMAL = 0
        Const SWMAXIMIZE = 1

        Dim intScreenWidth As Integer
        Dim intScreenHeight As Integer
        Dim intExamTitleHeight As Integer


        intScreenWidth = My.Computer.Screen.Bounds.Width
        intScreenHeight = My.Computer.Screen.Bounds.Height
        intExamTitleHeight = objForm.Height
        objForm.Width = (intScreenWidth)
        objForm.Location = New Point(0, intScreenHeight - (objForm.Height + 30))
        Dim strApp As String = ""
        Dim strAppStatus As String = ""

        If Not objMicrosoftWindow Is Nothing Then
            Select Case objGlobalCurrentExam
                Case EVVENIXExams.Internet, EVVENIXExams.IT
                    Exit Sub
                Case EVVENIXExams.Access
                    ' Access is moved with SetWindowPos to the origin, full width and high enough
                    ' to end above the exam bar, e.g. 1080 - 130 = 950.
                    SetWindowPos(objMicrosoftWindow.hWndAccessApp, 0, 0, 0, intScreenWidth, intScreenHeight - (intExamTitleHeight + 30), 0)
                    strApp = "Access"
                    strAppStatus = "قواعد بيانات"
                Case EVVENIXExams.Excel
                    objExcelApplication.ActiveWorkbook.Windows(1).WindowState = cwxlMaximized
                    strApp = "Excel"
                    strAppStatus = "أوراق العمل"
                Case EVVENIXExams.PowerPoint
                    objMicrosoftWindow.WindowState = SWMAXIMIZE
                    strApp = "PowerPoint"
                    strAppStatus = "عروض تقديمية"
                Case EVVENIXExams.Word
                    objMicrosoftWindow.WindowState = SWNORMAL
                    strApp = "Word"
                    strAppStatus = "معالج النصوص"
                Case Else
                    Exit Sub
            End Select
            ' Every case that reaches this point sets strApp, so the caption search runs for each
            ' Office exam.
            If strApp <> "" Or strAppStatus = "" Then
                Dim arrOwnerOfficeHandles As ArrayList
                Dim arrOwnerAppHandles As ArrayList

                arrOwnerOfficeHandles = ObtainWindowHandle(strApp)
                arrOwnerAppHandles = ObtainWindowHandle(strAppStatus)

                ' Polls without delay or limit until a window with either caption exists, so the
                ' calling thread blocks until the Office window shows up.
                While (arrOwnerOfficeHandles.Count + arrOwnerAppHandles.Count = 0)
                    arrOwnerOfficeHandles = ObtainWindowHandle(strApp)
                    arrOwnerAppHandles = ObtainWindowHandle(strAppStatus)
                End While
                ' The Close item is removed from windows matching either caption, covering both
                ' the localized caption and the application name.
                DisableMsCloseButton(strAppStatus)
                DisableMsCloseButton(strApp)
            End If
            ' Access has already been sized by SetWindowPos. Other applications get 75% of the
            ' area above the exam bar, e.g. (1080 - 130) * 0.75 = 712.5 high and 1920 * 0.75 =
            ' 1440 wide.
            If objGlobalCurrentExam <> EVVENIXExams.Access Then
                objMicrosoftWindow.Left = 0
                objMicrosoftWindow.Top = 0
                objMicrosoftWindow.Height = (intScreenHeight - (intExamTitleHeight + 30)) * 0.75
                objMicrosoftWindow.Width = (intScreenWidth) * 0.75
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picks command bar 2 by default, 1 for Excel and 41 for Word, then disables the control with
    ''' Id 752 among the children of that bar's first control. On Error Resume Next lets a missing
    ''' bar or control end the routine silently.
    ''' </summary>
    Private Shared Sub DeactivateCmdBar(objApp As Object, Optional AppType As String = "")
        On Error Resume Next

        Dim cbrBarID As Integer = 2
        Dim objCmdBar As Object
        If objGlobalCurrentExam = EVVENIXExams.Excel Then
            cbrBarID = 1
        End If

        If objGlobalCurrentExam = EVVENIXExams.Word Then
            cbrBarID = 41
        End If

        objCmdBar = objApp.CommandBars(cbrBarID)
        Dim ctrControl As Microsoft.Office.Core.CommandBarControl

        For Each ctrControl In objCmdBar.controls(1).controls
            If ctrControl.Id = 752 Then
                ctrControl.Enabled = False
                Exit For
            End If
        Next ctrControl
    End Sub

    ''' <summary>
    ''' Mirrors DeactivateCmdBar, using the same bar index choice, and re-enables control 752
    ''' instead of disabling it.
    ''' </summary>
    Shared Sub ActivateCmdBar(objApp As Object, Optional AppType As String = "")
        On Error Resume Next

        Dim cbrBarID As Integer = 2
        Dim objCmdBar As Object
        If objGlobalCurrentExam = EVVENIXExams.Excel Then
            cbrBarID = 1
        End If

        If objGlobalCurrentExam = EVVENIXExams.Word Then
            cbrBarID = 41
        End If

        objCmdBar = objApp.CommandBars(cbrBarID)
        Dim ctrControl As Microsoft.Office.Core.CommandBarControl

        For Each ctrControl In objCmdBar.Controls(1).controls
            Dim strCaption As String
            strCaption = ctrControl.Caption
            If ctrControl.Id = 752 Then
                ctrControl.Enabled = True
                'to avoid ActivateCmdBar being activated after deactivation
                System.Threading.Thread.Sleep(2000)
                Exit For
            End If
        Next ctrControl

    End Sub

    ''' <summary>
    ''' Scans virtual-key codes 32 to 255 once per call and stops at the first key reported. The
    ''' logo replaces the clipboard only if that first key is 44, Print Screen, so a lower code such
    ''' as 32 (space) held at the same moment ends the scan first.
    ''' </summary>
    Shared Sub DisablePrintScreenAndInternetExplorer()

        On Error Resume Next
        Dim i As Integer

        For i = 32 To 255
            If GetAsyncKeyState(i) <> 0 Then
                If i = 44 Then '  For the screen shots when pressing Print Screen keyboard
                    Dim objLogo As Bitmap

                    ' The logo is loaded from images\logo.jpg under the application base directory
                    ' and placed on the clipboard with copy set to True, so the data stays after
                    ' this program exits.
                    objLogo = Bitmap.FromFile(System.AppDomain.CurrentDomain.BaseDirectory & "images\logo.jpg", True)
                    Clipboard.SetDataObject(objLogo, True)
                    objLogo.Dispose()

                End If
                Exit For
            End If
        Next

    End Sub


End Class

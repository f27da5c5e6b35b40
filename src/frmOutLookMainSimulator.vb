' Simulates the main window of a mail client. On load the form sizes itself to the screen above
' frmExams, loads folders, fills the message list for folder 4 and collapses the tools pane. On
' the File tab, four check buttons act as a radio group: each handler unchecks the others, builds
' a fresh user control and puts it in tlpMainPage after clearing the children past index 0. Alt+F4
' is intercepted to show a localized message. Handlers catch their own exceptions and pass the
' text to the shared objEx.
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.ToolKit
Imports ComponentFactory.Krypton.Docking

Partial Public Class frmOutLookMainSimulator
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents tlpMainPage As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tabFile As ComponentFactory.Krypton.Navigator.KryptonPage
    Private WithEvents btnInfo As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnOpen As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Private WithEvents btnHelp As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents cmsViewLayoutReadingPane As ContextMenuStrip
    Friend WithEvents SplitContainerTools As SplitContainer
    Friend WithEvents SplitContainerToolsInboxMessage As SplitContainer
    Friend WithEvents lstViewMessages As ListView
    Friend WithEvents colPriority As ColumnHeader
    Friend WithEvents colFrom As ColumnHeader
    Friend WithEvents colSubject As ColumnHeader
    Private WithEvents kryptonPageMail As ComponentFactory.Krypton.Navigator.KryptonPage
    Private WithEvents tabCtrlMainMenu As ComponentFactory.Krypton.Docking.KryptonDockableNavigator
    Private WithEvents btnPrint As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents kryptonNavigatorMain As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents txtSearchPeopleTask As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel38 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnHighImportanceTask As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents btnLowImportanceTask As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Private WithEvents btnContactTask As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tsMailEmptyItems As ToolStripMenuItem
    Friend WithEvents txtContactFolderName As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Shared exception sink; every logging handler passes its numbered message here rather than
    ''' letting the error escape the event.
    ''' </summary>
    Dim objEx As New UnhandledExceptionRegister.cls_Exception
    ''' <summary>
    ''' Filled once during Load from OutlookDB.getTip.
    ''' </summary>
    Dim tblTip As DataTable
    ''' <summary>
    ''' Win32 list-view message id sent through SendMessage in Load to change the list view's
    ''' extended style bits.
    ''' </summary>
    Friend Const LVM_SETEXTENDEDLISTVIEWSTYLE As Integer = 4150

    ''' <summary>
    ''' Each handler tags its error text with its own number ("1:" to "11:") so a logged message
    ''' shows which handler failed.
    ''' </summary>
    Private Sub frmOutLookMainSimulator_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            ' Keys.Alt alone never equals the Alt+F4 combination tested in ProcessCmdKey, so this
            ' call goes straight to the base implementation.
            ProcessCmdKey(Nothing, Keys.Alt)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("1:" & ex.Message)
        End Try
    End Sub

    Private Sub frmOutLookMainSimulator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens the ribbon on tab index 1 and the Mail page so the form starts on the mail
            ' view rather than on File.
            tabCtrlMainMenu.SelectedIndex = 1
            kryptonNavigatorMain.SelectedPage = kryptonPageMail

            Dim strExamLocalization As String = AppDomain.CurrentDomain.BaseDirectory & "Localization\Exam_Localization.xml"

            ' Sizing runs first so the layout work that follows happens at the final form size.
            SetSizeOfMe()
            Application.EnableVisualStyles()
            LoadFolders(False)
            lstViewMessages.Columns.Clear()
            ' Re-adding the columns in this order shows From, Subject, Priority, whatever the
            ' declared order of the headers.
            lstViewMessages.Columns.AddRange({colFrom, colSubject, colPriority})
            tblTip = OutlookDB.getTip
            ' The mask (wParam) and the value (lParam) are both 2, so only that one extended style
            ' bit is set and the others stay as they are.
            SendMessage(lstViewMessages.Handle, LVM_SETEXTENDEDLISTVIEWSTYLE, 2, 2)
            ' Folder 4 is stored in intMessageFolder and the same value is passed to FillMessages,
            ' so both agree on which folder the list shows.
            intMessageFolder = 4
            FillMessages(intMessageFolder, 0)

            checkToOpen()

            Me.CreateToolsCalendarEmailsButtons()

            ' The tools pane starts hidden, leaving the space to the inbox and message panes.
            SplitContainerTools.Panel2Collapsed = True

        Catch ex As Exception
            objEx.DoMyExceptionEvent("2:" & ex.Message)
        End Try

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            ' Only the exact Alt+F4 combination matches; Alt with any other key, or F4 alone,
            ' reaches the base handler.
            If keyData = (Keys.F4 Or Keys.Alt) Then
                ' Text key 35 is localized, and each "###" in it becomes a carriage return so one
                ' stored string can span several lines.
                EVVENIXMessage.Show(objGlobalKeys.GetKey(35, EVVENIXLanguage.Nothing).Replace("###", vbCr), MessageBoxButtons.OK, MessageBoxIcon.None, FormStartPosition.CenterParent, False, "Message")
                ' Returning True marks the key as handled, so the base class never sees Alt+F4 and
                ' the form does not close by that key.
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        Catch ex As Exception
            ' After an exception the function ends without a Return, so VB gives it the default
            ' value False and the key is reported as not handled.
            objEx.DoMyExceptionEvent("3:" & ex.Message)
        End Try
    End Function

    Private Sub tabCtrlMainMenu_Selected(sender As Object, e As KryptonPageEventArgs)
        Try
            Dim tabCtrl As KryptonDockableNavigator = CType(sender, KryptonDockableNavigator)
            ' The page is matched by its Name string, so renaming the tabFile page in the designer
            ' would stop this branch from running.
            If DirectCast(tabCtrl, KryptonNavigator).SelectedPage.Name = "tabFile" Then
                ' The File page almost fills the form, e.g. a 850-pixel form gives a 810-pixel
                ' navigator; every other tab shrinks back to a fixed 116-pixel ribbon strip.
                tabCtrl.Height = Me.Height - 40
                btnOpen.Checked = False
                btnPrint.Checked = False
                btnHelp.Checked = False
                ' Opening File always shows the Info panel; the other three buttons were unchecked
                ' just above so only Info can end up checked.
                btnInfo_Click(sender, e)
            Else
                tabCtrl.Height = 116
            End If

            tabCtrl.Refresh()
        Catch ex As Exception
            objEx.DoMyExceptionEvent("4:" & ex.Message)
        End Try

    End Sub

    Private Sub SetSizeOfMe()
        Try
            Me.Location = New Point(0, 0)
            Me.Width = My.Computer.Screen.Bounds.Width
            ' Leaves room for frmExams below, e.g. screen height 1080 and frmExams height 200 give
            ' 1080 - 200 - 30 = 850.
            Me.Height = My.Computer.Screen.Bounds.Height - frmExams.Height - 30
        Catch ex As Exception
            objEx.DoMyExceptionEvent("5:" & ex.Message)
        End Try
    End Sub

    Private Sub btnSaveAs_Click(sender As Object, e As EventArgs)
        Try
            ' Saving needs exactly one selected message; zero or several selections do nothing.
            If lstViewMessages.SelectedItems.Count = 1 Then
                ' Each list item's Tag holds the database id of its message.
                Dim msgId As Integer = lstViewMessages.SelectedItems(0).Tag

                Dim myStream As System.IO.Stream
                Dim saveFileDialog1 As New SaveFileDialog()
                saveFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
                saveFileDialog1.FilterIndex = 1
                saveFileDialog1.RestoreDirectory = True
                If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    OutlookDB.PrintMsg(msgId)
                    ' OpenFile creates or truncates the chosen file; the stream is closed at once
                    ' so WriteAllText can then open the same path.
                    myStream = saveFileDialog1.OpenFile()
                    If (myStream IsNot Nothing) Then
                        myStream.Close()
                        ' Concatenating with "" turns the msgBody field into a string. Rows(0)
                        ' needs at least one row; an empty result throws and is logged with "11:".
                        My.Computer.FileSystem.WriteAllText(saveFileDialog1.FileName, "" & OutlookDB.GetOneMessage(msgId).Rows(0)("msgBody"), False)
                    End If
                End If
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("11:" & ex.Message)
        End Try
    End Sub

    Private Sub btnInfo_Click(sender As Object, e As EventArgs)
        Try
            ' Clicking an already checked button unchecks its siblings; clicking an unchecked one
            ' checks it, so one File button stays checked either way.
            If btnInfo.Checked = True Then
                btnOpen.Checked = False
                btnPrint.Checked = False
                btnHelp.Checked = False
            Else
                btnInfo.Checked = True
            End If

            Dim uCtlInfo = New UserControlInfo

            ' Child 0 of tlpMainPage is left in place; the loop removes and disposes children from
            ' index 1 onward before the new panel is added.
            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim ctlMainPageControl As New Control
                    ctlMainPageControl = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(ctlMainPageControl)
                    ctlMainPageControl.Dispose()
                Next
            End If

            tlpMainPage.Controls.Add(uCtlInfo)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("6:" & ex.Message)
        End Try
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs)
        Try
            If btnOpen.Checked = True Then
                btnInfo.Checked = False
                btnPrint.Checked = False
                btnHelp.Checked = False
            Else
                btnOpen.Checked = True
            End If

            Dim uCtlOpen = New UserControlOpen

            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim ctlMainPageControl As New Control
                    ctlMainPageControl = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(ctlMainPageControl)
                    ctlMainPageControl.Dispose()
                Next
            End If

            tlpMainPage.Controls.Add(uCtlOpen)
        Catch ex As Exception
            objEx.DoMyExceptionEvent("7:" & ex.Message)
        End Try
    End Sub

    Private Sub btnOptions_Click(sender As Object, e As EventArgs)
        Try
            ' Options opens as a modal dialog rather than a panel, so all four File buttons are
            ' cleared first. Unlike the other handlers, this one passes no exceptions to objEx.
            btnInfo.Checked = False
            btnOpen.Checked = False
            btnPrint.Checked = False
            btnHelp.Checked = False

            frmOutlookOptions.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs)
        Try
            If btnPrint.Checked = True Then
                btnInfo.Checked = False
                btnOpen.Checked = False
                btnHelp.Checked = False
            Else
                btnPrint.Checked = True
            End If

            Dim uCtlPrint = New UserControlPrint

            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim ctlMainPageControl As New Control
                    ctlMainPageControl = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(ctlMainPageControl)
                    ctlMainPageControl.Dispose()
                Next
            End If

            tlpMainPage.Controls.Add(uCtlPrint)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("8:" & ex.Message)
        End Try
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs)
        Try
            If btnHelp.Checked = True Then
                btnInfo.Checked = False
                btnOpen.Checked = False
                btnPrint.Checked = False
            Else
                btnHelp.Checked = True
            End If

            Dim uCtlHelp = New UserControlInstructions

            If tlpMainPage.Controls.Count > 1 Then
                For i As Integer = 1 To tlpMainPage.Controls.Count - 1
                    Dim ctlMainPageControl As New Control
                    ctlMainPageControl = tlpMainPage.Controls(i)
                    tlpMainPage.Controls.Remove(ctlMainPageControl)
                    ctlMainPageControl.Dispose()
                Next
            End If

            tlpMainPage.Controls.Add(uCtlHelp)

        Catch ex As Exception
            objEx.DoMyExceptionEvent("9:" & ex.Message)
        End Try
    End Sub

    Private Sub cmsViewLayoutReadingPane_Click(sender As Object, e As EventArgs)
        Try
            ' The chosen layout comes from which menu item is in the Selected state: item 0 sets
            ' the reading pane beside the list, item 1 sets it below, item 2 hides it.
            If cmsViewLayoutReadingPane.Items(0).Selected = True Then
                SplitContainerToolsInboxMessage.Panel2Collapsed = False
                SplitContainerToolsInboxMessage.Orientation = Orientation.Vertical
            ElseIf cmsViewLayoutReadingPane.Items(1).Selected = True Then
                SplitContainerToolsInboxMessage.Panel2Collapsed = False
                SplitContainerToolsInboxMessage.Orientation = Orientation.Horizontal
            ElseIf cmsViewLayoutReadingPane.Items(2).Selected = True Then
                SplitContainerToolsInboxMessage.Panel2Collapsed = True
            End If
        Catch ex As Exception
            objEx.DoMyExceptionEvent("10:" & ex.Message)
        End Try
    End Sub

End Class
